/*
 * Stand-in for the sound card PSK modem DLL (pskcoreLib in the program). There is no sound card
 * or modem here: this keeps what it is told (RX frequency, squelch and mode per channel, TX
 * frequency, CW ID, COM port), and from fnStartSoundCard on a thread posts to the given window:
 *   MSG_DATARDY (2024) every 50 ms;
 *   MSG_PSKCHARRDY (2025) with each queued TX character and lParam -1 (the TX echo) while sending;
 *   MSG_STATUSCHANGE (2026) 1 when TX starts and 0 when it ends: after fnStopTX once the queue
 *   has stayed empty for a short postamble, at once on fnAbortTX;
 *   MSG_IMDRDY (2027) every second with the IMD and channel of each channel whose signal level
 *   reaches its squelch threshold.
 * The FFT is silence except a peak at the TX frequency while sending; a channel's signal level
 * (0 to 100) is that spectrum at its RX frequency. Messages go through the
 * user32 stand-in's PostMessageA (libuser32.so beside this library).
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <pthread.h>
#include <string.h>
#include <unistd.h>

#define MSG_DATARDY 2024
#define MSG_PSKCHARRDY 2025
#define MSG_STATUSCHANGE 2026
#define MSG_IMDRDY 2027
#define QSIZE 8192
#define POSTAMBLE_TICKS 6
#define IMD_TICKS 20
#define FLOOR 8
#define PEAK 250
/* The tone is clean: its intermodulation products lie in the floor, 8 against 250 is -30 dB. */
#define TONE_IMD -30

static int (*post)(int, int, int, int);
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static pthread_t worker;
static volatile int running, hwnd;
static int rxfreq[9], squelch[9], rxmode[9], enabled[9], afclimit[9], txfreq = 1500, txmode;
static int transmitting, stopping, idle_ticks, comport, comlines, fftave, fftmax, fftclip;
static char cwid[256];
static unsigned char queue[QSIZE];
static int qhead, qtail;

static void post_msg(int msg, int wparam, int lparam)
{
    if (post && hwnd)
        post(hwnd, msg, wparam, lparam);
}

/* The FFT bin of the TX tone while sending, else -2 (no bin). */
static int tx_bin(void)
{
    int bin = -2;
    pthread_mutex_lock(&lock);
    if (transmitting)
        bin = (int)(txfreq / 3.90625);
    pthread_mutex_unlock(&lock);
    return bin;
}

static int spectrum(int i, int peak)
{
    return (i >= peak - 1 && i <= peak + 1) ? PEAK : FLOOR;
}

int fnGetSignalLevel(int ch)
{
    if (ch < 0 || ch >= 9)
        return 0;
    return spectrum((int)(rxfreq[ch] / 3.90625), tx_bin()) * 100 / 255;
}

static void load_user32(void)
{
    Dl_info info;
    char path[4096];
    if (post || !dladdr((void *)load_user32, &info))
        return;
    strncpy(path, info.dli_fname, sizeof(path) - 20);
    path[sizeof(path) - 20] = 0;
    char *slash = strrchr(path, '/');
    strcpy(slash ? slash + 1 : path, "libuser32.so");
    void *lib = dlopen(path, RTLD_NOW);
    if (lib)
        post = (int (*)(int, int, int, int))dlsym(lib, "PostMessageA");
}

static void *run(void *arg)
{
    int ticks = 0, x;
    (void)arg;
    while (running) {
        int ch = -1, ended = 0;
        pthread_mutex_lock(&lock);
        if (transmitting) {
            if (qhead != qtail) {
                ch = queue[qhead];
                qhead = (qhead + 1) % QSIZE;
                idle_ticks = 0;
            } else if (stopping && ++idle_ticks >= POSTAMBLE_TICKS) {
                transmitting = stopping = 0;
                ended = 1;
            }
        }
        pthread_mutex_unlock(&lock);
        if (ch >= 0)
            post_msg(MSG_PSKCHARRDY, ch, -1);
        if (ended)
            post_msg(MSG_STATUSCHANGE, 0, 0);
        post_msg(MSG_DATARDY, 0, 0);
        if (++ticks % IMD_TICKS == 0)
            for (x = 0; x < 9; x++)
                if (fnGetSignalLevel(x) >= squelch[x])
                    post_msg(MSG_IMDRDY, TONE_IMD, x);
        usleep(50000);
    }
    return 0;
}

int fnStartSoundCard(int h, int cardin, int cardout, int channels)
{
    (void)cardin; (void)cardout; (void)channels;
    load_user32();
    hwnd = h;
    /* The first buffer is ready at once, posted from the caller's thread (so the user32 stand-in
     * knows the caller's application domain before this library's thread posts). */
    post_msg(MSG_DATARDY, 0, 0);
    if (!running) {
        running = 1;
        pthread_create(&worker, 0, run, 0);
    }
    return 0;
}

void fnStopSoundCard(void)
{
    if (running) {
        running = 0;
        pthread_join(worker, 0);
    }
    hwnd = 0;
}

int fnGetDLLVersion(void) { return 100; }

int fnGetFFTData(int *data, int start, int end)
{
    int i, peak = tx_bin();
    for (i = start; i <= end; i++)
        data[i - start] = spectrum(i, peak);
    return 0;
}

int fnGetRXFrequency(int ch) { return (ch >= 0 && ch < 9) ? rxfreq[ch] : 0; }

void fnSetRXFrequency(int freq, int range, int ch)
{
    (void)range;
    if (ch >= 0 && ch < 9)
        rxfreq[ch] = freq;
}

void fnSetTXFrequency(int freq) { txfreq = freq; }
void fnSetRXPSKMode(int mode, int ch) { if (ch >= 0 && ch < 9) rxmode[ch] = mode; }
void fnEnableRXChannel(int ch, int enable) { if (ch >= 0 && ch < 9) enabled[ch] = enable; }
void fnSetSquelchThreshold(int thresh, int speed, int ch) { (void)speed; if (ch >= 0 && ch < 9) squelch[ch] = thresh; }
void fnSetAFCLimit(int limit, int ch) { if (ch >= 0 && ch < 9) afclimit[ch] = limit; }
void fnSetFFTMode(int ave, int maxscale, int clip) { fftave = ave; fftmax = maxscale; fftclip = clip; }
void fnSetCWIDString(const char *id) { strncpy(cwid, id ? id : "", sizeof(cwid) - 1); }
void fnSetComPort(int port, int mode) { comport = port; comlines = mode; }

void fnStartTX(int mode)
{
    int started = 0;
    pthread_mutex_lock(&lock);
    txmode = mode;
    stopping = 0;
    idle_ticks = 0;
    if (!transmitting)
        transmitting = started = 1;
    pthread_mutex_unlock(&lock);
    if (started)
        post_msg(MSG_STATUSCHANGE, 1, 0);
}

void fnStopTX(void)
{
    pthread_mutex_lock(&lock);
    if (transmitting)
        stopping = 1;
    pthread_mutex_unlock(&lock);
}

void fnAbortTX(void)
{
    int ended = 0;
    pthread_mutex_lock(&lock);
    qhead = qtail = 0;
    if (transmitting) {
        transmitting = stopping = 0;
        ended = 1;
    }
    pthread_mutex_unlock(&lock);
    if (ended)
        post_msg(MSG_STATUSCHANGE, 0, 0);
}

/* cntrl 0 queues a character; cntrl 1 with 2 is the CW ID, sent as Morse, not echoed. */
void fnSendTXCharacter(int ch, int cntrl)
{
    if (cntrl != 0)
        return;
    pthread_mutex_lock(&lock);
    if ((qtail + 1) % QSIZE != qhead) {
        queue[qtail] = (unsigned char)ch;
        qtail = (qtail + 1) % QSIZE;
    }
    pthread_mutex_unlock(&lock);
}

void fnSendTXString(const char *s)
{
    while (s && *s)
        fnSendTXCharacter((unsigned char)*s++, 0);
}

int fnGetTXCharsRemaining(void)
{
    int n;
    pthread_mutex_lock(&lock);
    n = (qtail - qhead + QSIZE) % QSIZE;
    pthread_mutex_unlock(&lock);
    return n;
}
