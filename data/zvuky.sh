#!/bin/bash
# Makes the sample sounds beside the program: zvuky.sh OUTDIR
# Run after OUTDIR/DoUcha.mdb (SQLite, from data/DoUcha.sql) exists. Re-running overwrites.
#
#   OUTDIR/lekce/<cislekce>/<sound id>.tbr  each word, spoken by espeak-ng, as MP3 (lame)
#   OUTDIR/mez/pauza05.wav ... pauza5.wav    silence of 0.5 ... 5 s
#   OUTDIR/lekce/000/<cislekce> <name>.wav   spoken lesson titles (ASCII file names)
#   OUTDIR/lekce/000/zacatek.wav, konec.wav  spoken "začátek" and "konec"
#
# Every WAV has the format the mp3player stand-in gives when it decodes these MP3s:
# 16-bit signed PCM, 22050 Hz, mono (espeak-ng speaks at 22050 Hz mono, lame keeps it).
set -e -o pipefail

for tool in sqlite3 espeak-ng lame sox; do
    command -v "$tool" >/dev/null || { echo "zvuky.sh: $tool is missing" >&2; exit 1; }
done

out=${1:?usage: zvuky.sh OUTDIR}
db=$out/DoUcha.mdb
[ -f "$db" ] || { echo "zvuky.sh: $db does not exist" >&2; exit 1; }

tmp=$(mktemp -d)
trap 'rm -rf "$tmp"' EXIT

# speak VOICE TEXT FILE.wav: speech in the common WAV format
speak() {
    printf '%s' "$2" | espeak-ng -v "$1" --stdin -w "$tmp/s.wav"
    sox -D "$tmp/s.wav" -r 22050 -c 1 -b 16 -e signed-integer "$3"
}

# tbr VOICE TEXT FILE.tbr: speech as a small MP3, 22050 Hz mono
tbr() {
    printf '%s' "$2" | espeak-ng -v "$1" --stdin -w "$tmp/s.wav"
    lame --quiet -b 32 -m m --resample 22.05 "$tmp/s.wav" "$3"
}

# the words
sqlite3 -separator '|' "$db" \
    "SELECT cislekce, ang, zvukang, ces, zvukces, pl, zvukpl, svk, zvuksvk FROM slovicka
     WHERE cislekce IS NOT NULL AND ang <> 'blank';" |
while IFS='|' read -r lekce ang zang ces zces pl zpl svk zsvk; do
    mkdir -p "$out/lekce/$lekce"
    [ -z "$zang" ] || tbr en "$ang" "$out/lekce/$lekce/$zang.tbr"
    [ -z "$zces" ] || tbr cs "$ces" "$out/lekce/$lekce/$zces.tbr"
    [ -z "$zpl" ]  || tbr pl "$pl"  "$out/lekce/$lekce/$zpl.tbr"
    [ -z "$zsvk" ] || tbr sk "$svk" "$out/lekce/$lekce/$zsvk.tbr"
done

# the pauses between words
mkdir -p "$out/mez"
for p in 05:0.5 1:1 15:1.5 2:2 25:2.5 3:3 35:3.5 4:4 45:4.5 5:5; do
    sox -D -n -r 22050 -c 1 -b 16 -e signed-integer "$out/mez/pauza${p%%:*}.wav" trim 0 "${p#*:}"
done

# the lesson titles and the start and end of a track; the program only needs a title's
# name to begin with the 3-character lesson number
mkdir -p "$out/lekce/000"
sqlite3 -separator '|' "$db" "SELECT cislekce, nazevces FROM lekce WHERE cislekce IS NOT NULL;" |
while IFS='|' read -r lekce nazev; do
    jmeno=$(printf '%s' "$nazev" | LC_ALL=C.UTF-8 iconv -f UTF-8 -t ASCII//TRANSLIT | LC_ALL=C tr -c 'A-Za-z0-9 _-' '_')
    case $lekce in
        *[!0-9]* | '') cislo=$lekce ;;
        *) cislo=$((10#$lekce)) ;;      # "001" is spoken as 1
    esac
    rm -f "$out/lekce/000/$lekce "*.wav  # a title renamed since the last run
    speak cs "Lekce $cislo, $nazev" "$out/lekce/000/$lekce $jmeno.wav"
done
speak cs "začátek" "$out/lekce/000/zacatek.wav"
speak cs "konec" "$out/lekce/000/konec.wav"
