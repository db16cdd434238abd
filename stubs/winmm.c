/* Stand-in for the Windows sound recorder device that winmm.dll's MCI drives; these machines
 * have neither. Built as libwinmm.so, which Mono loads for Lib "winmm.dll" through
 * LD_LIBRARY_PATH. It handles the command strings Record.vb sends, in any case:
 *   open new type waveaudio alias A, record A, pause A, save A PATH, close A
 * and returns 0 on success or an MCI error code. With no microphone here, save writes a PCM WAV
 * file (11025 Hz, 8-bit, mono: a new waveaudio device's defaults) of silence, as long as the
 * time spent recording. */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <time.h>

#define RATE 11025
#define MCIERR_UNRECOGNIZED_COMMAND 261
#define MCIERR_INVALID_DEVICE_NAME 263
#define MCIERR_OUT_OF_MEMORY 264
#define MCIERR_FILE_NOT_SAVED 286
#define MCIERR_DUPLICATE_ALIAS 289
#define DEVICES 8

struct device { char alias[64]; int open, recording; double seconds, since; };
static struct device devices[DEVICES];

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static struct device *find(const char *alias)
{
    for (int i = 0; i < DEVICES; i++)
        if (devices[i].open && strcasecmp(devices[i].alias, alias) == 0)
            return &devices[i];
    return NULL;
}

static void put(FILE *f, unsigned value, int bytes)
{
    for (int i = 0; i < bytes; i++)
        fputc(value >> (8 * i) & 0xff, f);
}

static int save(struct device *d, char *path)
{
    size_t len = strlen(path);
    while (len > 0 && (path[len - 1] == ' ' || path[len - 1] == '"'))
        path[--len] = 0;
    if (*path == '"')
        path++;
    double seconds = d->seconds + (d->recording ? now() - d->since : 0);
    unsigned samples = (unsigned)(seconds * RATE), pad = samples & 1;
    FILE *f = fopen(path, "wb");
    if (!f)
        return MCIERR_FILE_NOT_SAVED;
    fwrite("RIFF", 1, 4, f);
    put(f, 36 + samples + pad, 4);
    fwrite("WAVEfmt ", 1, 8, f);
    put(f, 16, 4);        /* format chunk size */
    put(f, 1, 2);         /* PCM */
    put(f, 1, 2);         /* mono */
    put(f, RATE, 4);      /* samples a second */
    put(f, RATE, 4);      /* bytes a second */
    put(f, 1, 2);         /* bytes a sample */
    put(f, 8, 2);         /* bits a sample */
    fwrite("data", 1, 4, f);
    put(f, samples, 4);
    for (unsigned i = 0; i < samples + pad; i++)
        fputc(0x80, f);   /* silence in unsigned 8-bit PCM */
    int failed = ferror(f);
    return fclose(f) != 0 || failed ? MCIERR_FILE_NOT_SAVED : 0;
}

int mciSendStringA(const char *command, char *returned, unsigned size, int callback)
{
    char verb[16], name[64], rest[1024], w[4][64];
    int n = 0;
    if (returned && size)
        returned[0] = 0;
    if (sscanf(command, "%15s %63s %n", verb, name, &n) < 2)
        return MCIERR_UNRECOGNIZED_COMMAND;
    snprintf(rest, sizeof rest, "%s", command + n);

    if (strcasecmp(verb, "open") == 0) {
        if (strcasecmp(name, "new") != 0 || sscanf(rest, "%63s %63s %63s %63s", w[0], w[1], w[2], w[3]) != 4
            || strcasecmp(w[0], "type") != 0 || strcasecmp(w[1], "waveaudio") != 0 || strcasecmp(w[2], "alias") != 0)
            return MCIERR_UNRECOGNIZED_COMMAND;
        if (find(w[3]))
            return MCIERR_DUPLICATE_ALIAS;
        for (int i = 0; i < DEVICES; i++)
            if (!devices[i].open) {
                struct device fresh = { .open = 1 };
                devices[i] = fresh;
                snprintf(devices[i].alias, sizeof devices[i].alias, "%s", w[3]);
                return 0;
            }
        return MCIERR_OUT_OF_MEMORY;
    }

    struct device *d = find(name);
    if (!d)
        return MCIERR_INVALID_DEVICE_NAME;
    if (strcasecmp(verb, "record") == 0) {
        if (!d->recording)
            d->since = now();
        d->recording = 1;
    } else if (strcasecmp(verb, "pause") == 0) {
        if (d->recording)
            d->seconds += now() - d->since;
        d->recording = 0;
    } else if (strcasecmp(verb, "save") == 0) {
        return save(d, rest);
    } else if (strcasecmp(verb, "close") == 0) {
        d->open = 0;
    } else {
        return MCIERR_UNRECOGNIZED_COMMAND;
    }
    return 0;
}
