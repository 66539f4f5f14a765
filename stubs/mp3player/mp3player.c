/*
 * Stand-in for mp3player.dll, the Windows MP3 library DoUcha calls (not the original).
 * Built as libmp3player.so, which mono loads for "mp3player.dll".
 *
 *   int PlayMP3(const char *src)       - only prints what it would play (no sound card here)
 *   int StopMP3(void)                  - only prints that it stops
 *   int ConvertMP3ToWAV(const char *src, const char *dsc)
 *                                      - decodes an MP3 (.tbr) with libmpg123 into a
 *                                        16-bit PCM WAV at dsc (overwritten)
 *   int ConcatenateWAVFiles(const char *src, const char *dsc)
 *                                      - appends src's samples to dsc; creates dsc if missing
 *
 * All return 1 on success and 0 on failure. Paths come in Windows form, so every '\'
 * is turned into '/' before a file is opened.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <mpg123.h>

/* A copy of a Windows-style path with '\' turned into '/'; free() it. */
static char *unix_path(const char *path)
{
    char *p = strdup(path ? path : "");
    for (char *c = p; p && *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

static void put16(unsigned char *b, unsigned v) { b[0] = v; b[1] = v >> 8; }
static void put32(unsigned char *b, unsigned long v) { put16(b, v & 0xffff); put16(b + 2, v >> 16); }
static unsigned get16(const unsigned char *b) { return b[0] | b[1] << 8; }
static unsigned long get32(const unsigned char *b) { return get16(b) | (unsigned long)get16(b + 2) << 16; }

/* The format of a WAV file and where its sample data lie. */
struct wav {
    unsigned char fmt[16];      /* first 16 bytes of the "fmt " chunk (PCM fields) */
    long data_pos;              /* file offset of the sample data */
    unsigned long data_size;    /* bytes of sample data */
};

/* Writes the plain 44-byte RIFF/WAVE header: "fmt " chunk of 16 bytes, then "data". */
static int write_header(FILE *f, const unsigned char fmt[16], unsigned long data_size)
{
    unsigned char h[44];
    memcpy(h, "RIFF", 4);
    put32(h + 4, 36 + data_size);
    memcpy(h + 8, "WAVEfmt ", 8);
    put32(h + 16, 16);
    memcpy(h + 20, fmt, 16);
    memcpy(h + 36, "data", 4);
    put32(h + 40, data_size);
    return fseek(f, 0, SEEK_SET) == 0 && fwrite(h, 1, 44, f) == 44;
}

/* The 16 PCM bytes of a "fmt " chunk. */
static void make_fmt(unsigned char fmt[16], long rate, int channels, int bits)
{
    put16(fmt, 1);                                  /* PCM */
    put16(fmt + 2, channels);
    put32(fmt + 4, rate);
    put32(fmt + 8, rate * channels * bits / 8);     /* bytes per second */
    put16(fmt + 12, channels * bits / 8);           /* block align */
    put16(fmt + 14, bits);
}

/* Walks the RIFF chunks of an open WAV file to find "fmt " and "data". */
static int read_wav(FILE *f, struct wav *w)
{
    unsigned char h[12], c[8];
    int have_fmt = 0;
    long end;

    if (fseek(f, 0, SEEK_END) != 0 || (end = ftell(f)) < 0 || fseek(f, 0, SEEK_SET) != 0)
        return 0;
    if (fread(h, 1, 12, f) != 12 || memcmp(h, "RIFF", 4) || memcmp(h + 8, "WAVE", 4))
        return 0;
    while (fread(c, 1, 8, f) == 8) {
        unsigned long size = get32(c + 4);
        long pos = ftell(f);
        if (!memcmp(c, "fmt ", 4)) {
            if (size < 16 || fread(w->fmt, 1, 16, f) != 16)
                return 0;
            have_fmt = 1;
        } else if (!memcmp(c, "data", 4)) {
            w->data_pos = pos;
            /* a size past the end of the file (e.g. an unfinished stream) is cut short */
            w->data_size = size > (unsigned long)(end - pos) ? (unsigned long)(end - pos) : size;
            return have_fmt;
        }
        if (fseek(f, pos + size + (size & 1), SEEK_SET) != 0)   /* chunks are padded to even size */
            return 0;
    }
    return 0;
}

/* Copies n bytes from the current position of in to the current position of out. */
static int copy_bytes(FILE *in, FILE *out, unsigned long n)
{
    char buf[65536];
    while (n > 0) {
        size_t want = n < sizeof buf ? n : sizeof buf;
        size_t got = fread(buf, 1, want, in);
        if (got == 0 || fwrite(buf, 1, got, out) != got)
            return 0;
        n -= got;
    }
    return 1;
}

int PlayMP3(const char *src)
{
    printf("mp3player stand-in: PlayMP3 %s\n", src ? src : "(null)");
    fflush(stdout);
    return 1;
}

int StopMP3(void)
{
    printf("mp3player stand-in: StopMP3\n");
    fflush(stdout);
    return 1;
}

int ConvertMP3ToWAV(const char *src, const char *dsc)
{
    char *in = unix_path(src), *out = unix_path(dsc);
    mpg123_handle *mh = NULL;
    FILE *f = NULL;
    unsigned char fmt[16], buf[16384];
    unsigned long total = 0;
    long rate;
    int channels, encoding, err, ok = 0;

    mpg123_init();      /* needed by old libmpg123, harmless on new ones */
    if (!in || !out || !(mh = mpg123_new(NULL, &err)))
        goto done;
    if (mpg123_open(mh, in) != MPG123_OK || mpg123_getformat(mh, &rate, &channels, &encoding) != MPG123_OK)
        goto done;
    /* keep the stream's rate and channels, but always get 16-bit signed samples */
    mpg123_format_none(mh);
    if (mpg123_format(mh, rate, channels, MPG123_ENC_SIGNED_16) != MPG123_OK)
        goto done;
    make_fmt(fmt, rate, channels, 16);

    if (!(f = fopen(out, "wb")) || !write_header(f, fmt, 0))
        goto done;
    for (;;) {
        size_t got = 0;
        err = mpg123_read(mh, buf, sizeof buf, &got);
        if (got > 0 && fwrite(buf, 1, got, f) != got)
            goto done;
        total += got;
        if (err == MPG123_DONE)
            break;
        if (err != MPG123_OK && err != MPG123_NEW_FORMAT)
            goto done;
    }
    ok = write_header(f, fmt, total);
done:
    if (f && fclose(f) != 0)
        ok = 0;
    if (mh) {
        mpg123_close(mh);
        mpg123_delete(mh);
    }
    free(in);
    free(out);
    return ok;
}

int ConcatenateWAVFiles(const char *src, const char *dsc)
{
    char *in = unix_path(src), *out = unix_path(dsc);
    FILE *s = NULL, *d = NULL;
    struct wav sw, dw;
    int ok = 0;

    if (!in || !out || !(s = fopen(in, "rb")) || !read_wav(s, &sw))
        goto done;

    if ((d = fopen(out, "r+b")) != NULL) {
        /* dsc exists: its data chunk must be the last one (always so for files made here) */
        if (!read_wav(d, &dw))
            goto done;
        if (memcmp(dw.fmt, sw.fmt, 16) != 0) {
            fprintf(stderr, "mp3player stand-in: %s and %s differ in format\n", in, out);
            goto done;
        }
    } else {
        /* dsc is new: a plain 44-byte header with src's format, then the data */
        if (!(d = fopen(out, "w+b")))
            goto done;
        memcpy(dw.fmt, sw.fmt, 16);
        dw.data_pos = 44;
        dw.data_size = 0;
        if (!write_header(d, dw.fmt, 0))
            goto done;
    }

    if (fseek(s, sw.data_pos, SEEK_SET) != 0 || fseek(d, dw.data_pos + dw.data_size, SEEK_SET) != 0)
        goto done;
    if (!copy_bytes(s, d, sw.data_size))
        goto done;
    dw.data_size += sw.data_size;

    /* fix the RIFF size and the data chunk size */
    {
        unsigned char b[4];
        put32(b, dw.data_pos + dw.data_size - 8);
        if (fseek(d, 4, SEEK_SET) != 0 || fwrite(b, 1, 4, d) != 4)
            goto done;
        put32(b, dw.data_size);
        if (fseek(d, dw.data_pos - 4, SEEK_SET) != 0 || fwrite(b, 1, 4, d) != 4)
            goto done;
    }
    ok = 1;
done:
    if (s)
        fclose(s);
    if (d && fclose(d) != 0)
        ok = 0;
    free(in);
    free(out);
    return ok;
}
