/*
 * Stand-in for the Windows kernel32.dll entries the program declares in clsGlobal:
 * GetSystemTime and SetSystemTime (the time test, in UTC) and Beep (the alerter's speaker beep).
 * Built as libkernel32.so beside Pnp.exe; App.config maps kernel32.dll to it.
 * GetSystemTime reads this machine's real clock. SetSystemTime never sets the clock: the
 * requested time is recorded instead, as Beep records the beep, one line per call
 * ("SetSystemTime YYYY-MM-DD HH:MM:SS.mmm", "Beep <freq> <duration>") appended to the file named
 * by the environment variable PNP_KERNEL32_LOG (nothing is recorded when it is unset).
 */
#include <stdio.h>
#include <stdlib.h>
#include <time.h>

/* Win32 SYSTEMTIME: eight 16-bit fields, as clsGlobal.SYSTEMTIME. */
typedef struct {
    short wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds;
} SYSTEMTIME;

static void record(const char *fmt, int a, int b, int c, int d, int e, int f, int g)
{
    const char *name = getenv("PNP_KERNEL32_LOG");
    if (name && *name) {
        FILE *fp = fopen(name, "a");
        if (fp) {
            fprintf(fp, fmt, a, b, c, d, e, f, g);
            fclose(fp);
        }
    }
}

int GetSystemTime(SYSTEMTIME *st)
{
    struct timespec ts;
    struct tm tm;
    clock_gettime(CLOCK_REALTIME, &ts);
    gmtime_r(&ts.tv_sec, &tm);
    st->wYear = tm.tm_year + 1900;
    st->wMonth = tm.tm_mon + 1;
    st->wDayOfWeek = tm.tm_wday;
    st->wDay = tm.tm_mday;
    st->wHour = tm.tm_hour;
    st->wMinute = tm.tm_min;
    st->wSecond = tm.tm_sec;
    st->wMilliseconds = ts.tv_nsec / 1000000;
    return 1;
}

int SetSystemTime(const SYSTEMTIME *st)
{
    record("SetSystemTime %04d-%02d-%02d %02d:%02d:%02d.%03d\n", st->wYear, st->wMonth, st->wDay,
           st->wHour, st->wMinute, st->wSecond, st->wMilliseconds);
    return 1;
}

int Beep(int freq, int duration)
{
    record("Beep %d %d\n", freq, duration, 0, 0, 0, 0, 0);
    return 1;
}
