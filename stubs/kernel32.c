/*
 * Stand-in for the Windows kernel32.dll entry the program declares for its alerter
 * (clsGlobal.aBeep: a speaker beep of a frequency and duration). Built as libkernel32.so
 * beside Pnp.exe; App.config maps kernel32.dll to it. There is no speaker here: each call is
 * recorded instead, one line "aBeep <freq> <duration>" appended to the file named by the
 * environment variable PNP_KERNEL32_LOG (nothing is recorded when it is unset).
 */
#include <stdio.h>
#include <stdlib.h>

int aBeep(int freq, int duration)
{
    const char *name = getenv("PNP_KERNEL32_LOG");
    if (name && *name) {
        FILE *f = fopen(name, "a");
        if (f) {
            fprintf(f, "aBeep %d %d\n", freq, duration);
            fclose(f);
        }
    }
    return 1;
}
