#!/bin/bash
# Builds DoUcha with its stand-ins and sample data, then runs every test under mono in a virtual display.
set -euo pipefail
cd "$(dirname "$0")/.."
dotnet build tests/DoUcha.Tests.vbproj -nologo -v q
runner="${NUGET_PACKAGES:-$HOME/.nuget/packages}/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe"
PATH="$PWD/src/bin/Debug/net48:$PATH" MONO_IOMAP=all timeout 900 xvfb-run -a mono "$runner" src/bin/Debug/net48/DoUcha.Tests.dll -noshadow -parallel none -appdomains denied "$@"
