/*
 * Stand-in for winmm.dll, the Windows multimedia library DoUcha calls (not the original).
 * Built as libwinmm.so, which mono loads for "winmm.dll". There is no sound card or
 * microphone here, so:
 *
 *   int PlaySoundA(const char *name, void *hmod, unsigned int flags)
 *       prints what it would play; returns 1 (TRUE).
 *   unsigned int mciSendStringA(const char *cmd, char *ret, unsigned int retlen, void *hwnd)
 *       prints each MCI command; returns 0 (no error). It never writes into ret, which
 *       may be a null pointer. "save <alias> <file>" writes a short silent WAV to <file>
 *       (0.5 s, 8-bit unsigned mono 11025 Hz), as if nothing had been recorded.
 *
 * Handles are pointer-sized and flags and lengths 32-bit, as the VB Declares pass them.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

int PlaySoundA(const char *name, void *hmod, unsigned int flags)
{
    printf("winmm stand-in: PlaySound %s\n", name ? name : "(nothing)");
    fflush(stdout);
    return 1;
}

/*
 * The file name of an MCI "save". The program saves to "c:\sound.wav" and then reads the
 * length of "C:\sound.wav"; mono does no backslash mapping for drive-letter paths, so that
 * is a plain file literally named "C:\sound.wav" in the current directory. Drive letters
 * are case-insensitive on Windows, so a name beginning with a letter and ':' gets that
 * letter upper-cased and is otherwise kept exactly as given. Any other name has every '\'
 * turned into '/'. Surrounding double quotes are dropped. free() the result.
 */
static char *save_path(const char *name)
{
    size_t n = strlen(name);
    char *p;

    if (n >= 2 && name[0] == '"' && name[n - 1] == '"') {
        name++;
        n -= 2;
    }
    if (!(p = malloc(n + 1)))
        return NULL;
    memcpy(p, name, n);
    p[n] = '\0';
    if (isalpha((unsigned char)p[0]) && p[1] == ':')
        p[0] = toupper((unsigned char)p[0]);
    else
        for (char *c = p; *c; c++)
            if (*c == '\\')
                *c = '/';
    return p;
}

static void put32(unsigned char *b, unsigned long v)
{
    b[0] = v; b[1] = v >> 8; b[2] = v >> 16; b[3] = v >> 24;
}

/* Writes 0.5 s of silence: 8-bit unsigned mono PCM at 11025 Hz, plain 44-byte header. */
static int write_silence(const char *path)
{
    enum { RATE = 11025, SAMPLES = RATE / 2 };
    unsigned char h[44], data[SAMPLES];
    FILE *f = fopen(path, "wb");
    int ok;

    if (!f)
        return 0;
    memcpy(h, "RIFF", 4);
    put32(h + 4, 36 + SAMPLES);
    memcpy(h + 8, "WAVEfmt ", 8);
    put32(h + 16, 16);
    h[20] = 1; h[21] = 0;               /* PCM */
    h[22] = 1; h[23] = 0;               /* mono */
    put32(h + 24, RATE);                /* samples per second */
    put32(h + 28, RATE);                /* bytes per second */
    h[32] = 1; h[33] = 0;               /* block align */
    h[34] = 8; h[35] = 0;               /* bits per sample */
    memcpy(h + 36, "data", 4);
    put32(h + 40, SAMPLES);
    memset(data, 0x80, sizeof data);    /* the 8-bit silence level */
    ok = fwrite(h, 1, 44, f) == 44 && fwrite(data, 1, SAMPLES, f) == SAMPLES;
    return fclose(f) == 0 && ok;
}

unsigned int mciSendStringA(const char *cmd, char *ret, unsigned int retlen, void *hwnd)
{
    char word[16];
    int alias_end = 0;

    printf("winmm stand-in: mciSendString %s\n", cmd ? cmd : "(null)");
    fflush(stdout);
    /* "save <alias> <file>": the file name is the rest of the line after the alias */
    if (cmd && sscanf(cmd, " %15s %*s %n", word, &alias_end) == 1 && alias_end > 0
        && strcasecmp(word, "save") == 0) {
        char *path = save_path(cmd + alias_end);
        if (path && *path && !write_silence(path))
            fprintf(stderr, "winmm stand-in: cannot write %s\n", path);
        free(path);
    }
    return 0;
}
