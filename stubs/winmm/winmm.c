/*
 * Stand-in for Windows' winmm.dll, built as libwinmm.so beside Res.exe, where Mono finds it for
 * Lib "winmm.dll". This machine has no sound device, so PlaySound plays nothing: it opens the
 * file, checks that it is a RIFF/WAVE file, reports "PlaySound: <file>" on stderr and returns
 * TRUE, or FALSE when the file is missing or is no WAV.
 */
#include <stdio.h>
#include <string.h>

int PlaySound(const char *sound, void *hmod, unsigned int flags)
{
    unsigned char head[12];
    size_t got = 0;
    FILE *f;

    (void)hmod;
    (void)flags;
    if (sound == NULL || (f = fopen(sound, "rb")) == NULL)
        return 0;
    got = fread(head, 1, sizeof head, f);
    fclose(f);
    if (got < sizeof head || memcmp(head, "RIFF", 4) != 0 || memcmp(head + 8, "WAVE", 4) != 0)
        return 0;
    fprintf(stderr, "PlaySound: %s\n", sound);
    return 1;
}
