/* A stand-in for Windows' MCI waveaudio device, the part of winmm.dll that src/Sound.vb calls:
 * Mono loads this library, built as libwinmm.so beside the program, for Lib "winmm.dll".
 * It exports mciSendStringA alone and answers the commands that Sound sends, one device at a time:
 *   open new Type waveaudio Alias A, record A, save A PATH, close A
 * A word in double quotes, such as a PATH with spaces, may hold spaces.
 * There is no microphone: save writes a PCM WAV file at PATH (mono, 8-bit, 11025 Hz) holding
 * silence for the time between record and save. An alias that is not open, or a command it does
 * not know, returns a nonzero MCI error code and writes nothing. */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define RATE 11025
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_FILE_NOT_SAVED 276
#define MCIERR_DUPLICATE_ALIAS 289

static char alias[1024]; /* the open device's alias; empty while none is open */
static int recording;
static struct timespec started;

static void le32(unsigned char *p, unsigned v)
{
    p[0] = v; p[1] = v >> 8; p[2] = v >> 16; p[3] = v >> 24;
}

static unsigned save(const char *path)
{
    unsigned n = 0, i;
    unsigned char h[44];
    FILE *f;
    if (recording) {
        struct timespec now;
        clock_gettime(CLOCK_MONOTONIC, &now);
        n = (unsigned)(((now.tv_sec - started.tv_sec) + (now.tv_nsec - started.tv_nsec) / 1e9) * RATE);
    }
    memcpy(h, "RIFF", 4);
    le32(h + 4, 36 + n + (n & 1));
    memcpy(h + 8, "WAVEfmt ", 8);
    le32(h + 16, 16);
    le32(h + 20, 1 | 1 << 16); /* PCM, one channel */
    le32(h + 24, RATE);        /* samples a second */
    le32(h + 28, RATE);        /* bytes a second */
    le32(h + 32, 1 | 8 << 16); /* one byte a sample, 8 bits */
    memcpy(h + 36, "data", 4);
    le32(h + 40, n);
    if (!(f = fopen(path, "wb")))
        return MCIERR_FILE_NOT_SAVED;
    fwrite(h, 1, sizeof h, f);
    for (i = 0; i < n + (n & 1); i++)
        fputc(i < n ? 0x80 : 0, f); /* 8-bit silence, then the pad byte of an odd chunk */
    return fclose(f) ? MCIERR_FILE_NOT_SAVED : 0;
}

/* Splits c into at most six words of at most 1023 characters, and gives how many it found. */
static int split(const char *c, char w[6][1024])
{
    int n = 0;
    while (n < 6) {
        size_t k = 0;
        int quoted;
        while (*c == ' ')
            c++;
        if (!*c)
            break;
        if ((quoted = *c == '"'))
            c++;
        while (*c && *c != (quoted ? '"' : ' ') && k < 1023)
            w[n][k++] = *c++;
        if (quoted && *c == '"')
            c++;
        w[n++][k] = 0;
    }
    return n;
}

unsigned mciSendStringA(const char *command, char *ret, unsigned len, int callback)
{
    char w[6][1024];
    int n = split(command, w);
    (void)ret; (void)len; (void)callback;
    if (n == 6 && !strcasecmp(w[0], "open") && !strcasecmp(w[1], "new") && !strcasecmp(w[2], "type")
        && !strcasecmp(w[3], "waveaudio") && !strcasecmp(w[4], "alias")) {
        if (*alias)
            return MCIERR_DUPLICATE_ALIAS;
        strcpy(alias, w[5]);
        recording = 0;
        return 0;
    }
    if (n < 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    if (!*alias || strcasecmp(w[1], alias))
        return MCIERR_INVALID_DEVICE_NAME;
    if (n == 2 && !strcasecmp(w[0], "record")) {
        clock_gettime(CLOCK_MONOTONIC, &started);
        recording = 1;
        return 0;
    }
    if (n == 3 && !strcasecmp(w[0], "save"))
        return save(w[2]);
    if (n == 2 && !strcasecmp(w[0], "close")) {
        *alias = 0;
        return 0;
    }
    return MCIERR_UNRECOGNIZED_COMMAND;
}
