/*
 * Stand-in for the monitoring board's driver MTDLL.DLL (not the real driver).
 * The board is a text file named by the environment variable MTDLL_BOARD, with key=value lines
 * (see board.txt beside this file). Reads come from it, and what a program sets is written back
 * into it, so other programs on the same board see it. Window messages are posted the way Mono's
 * X11 Windows Forms driver receives PostMessage: an X11 ClientMessage "_SWF_PostMessageAtom".
 * Failing calls return 0 with errno set, which Mono hands on as the last Win32 error.
 */
#include <errno.h>
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/file.h>
#include <time.h>
#include <unistd.h>
#include <X11/Xlib.h>

#define NOVALUE ((int32_t)0x80000000)
#define MAXH 64
#define MAXL 128

typedef struct { uint8_t ucCPU, ucMB; } TEMPVAL;
typedef struct { uint16_t usFan1, usFan2; } FANSPEED;
typedef struct { int32_t v[8]; } VOLTAGE;
typedef struct { int32_t v[12]; } VOLTAGEEX; /* the reserved tail is left as the caller gave it */
typedef struct { uint8_t ucSLED, ucL1, ucL2; } LEDSTATUS;
typedef struct { int32_t lSW; } SWITCHSTATUS;
typedef struct { int16_t nTherm1, nTherm2, nTherm3, nErrCode; } THERMTEMPVAL;
typedef struct { uint8_t ucTimeOut, pad[3]; int32_t dwTickCount; } WDTVAL;
typedef struct {
    int32_t bSmart; TEMPVAL temp; FANSPEED fan; int32_t dwStatus;
    uint16_t systime[8]; int32_t hMonitorThread, dwScanCount, bRTCInit, hEV;
} MTSTATUS;
typedef struct {
    uint8_t ucCPUth1, ucCPUth2, ucMBth1, ucMBth2; uint16_t usFan1th, usFan2th;
    void *hEvent; int64_t hWnd; uint32_t uiMess, uiMessStatus;
    int32_t lScanIntervalHWM, lScanIntervalSMART; void *hMonitorStop;
    int32_t lSIOMutexWait, bEventLog;
} MONITORPARAM;
typedef struct {
    int32_t bThermEnable, bDcinEnable; uint8_t cUTh[3], cLTh[3]; int16_t nUThVlt, nLThVlt;
    int32_t hWnd; uint32_t uiEvtMsg; int32_t bEventLog, hEvt;
} EVTPARAM;

/* ---- the board file ---- */
typedef struct { int n; char line[MAXL][256]; } BOARD;
static pthread_mutex_t board_lock = PTHREAD_MUTEX_INITIALIZER;

static const char *board_path(void) { return getenv("MTDLL_BOARD"); }

/* Reads the open board file's lines into b. */
static void board_lines(BOARD *b, FILE *f)
{
    for (b->n = 0; b->n < MAXL && fgets(b->line[b->n], 256, f); b->n++)
        b->line[b->n][strcspn(b->line[b->n], "\r\n")] = 0;
}

/* Reads the board; returns 0 with errno set when it can't be read. */
static int board_read(BOARD *b)
{
    const char *p = board_path();
    FILE *f;
    if (!p) { errno = ENOENT; return 0; }
    if (!(f = fopen(p, "r"))) return 0;
    flock(fileno(f), LOCK_SH);
    board_lines(b, f);
    fclose(f);
    return 1;
}

static char *board_find(BOARD *b, const char *key)
{
    size_t k = strlen(key);
    for (int i = 0; i < b->n; i++)
        if (!strncmp(b->line[i], key, k) && b->line[i][k] == '=') return b->line[i] + k + 1;
    return NULL;
}

static long board_get(BOARD *b, const char *key, long dflt)
{
    char *v = board_find(b, key);
    return v && *v ? strtol(v, NULL, 0) : dflt;
}

/* Sets keys in the board file: pairs of key and value, ending in NULL. */
static int board_set(const char *key, ...)
{
    BOARD b;
    const char *p = board_path();
    FILE *f;
    __builtin_va_list ap;
    if (!p) { errno = ENOENT; return 0; }
    pthread_mutex_lock(&board_lock);
    if (!(f = fopen(p, "r+"))) { int e = errno; pthread_mutex_unlock(&board_lock); errno = e; return 0; }
    flock(fileno(f), LOCK_EX);
    board_lines(&b, f);
    __builtin_va_start(ap, key);
    for (const char *k = key; k; k = __builtin_va_arg(ap, const char *)) {
        const char *v = __builtin_va_arg(ap, const char *);
        char *old = board_find(&b, k);
        int i = old ? (int)(old - b.line[0]) / 256 : b.n < MAXL ? b.n++ : MAXL - 1;
        snprintf(b.line[i], 256, "%s=%s", k, v);
    }
    __builtin_va_end(ap);
    rewind(f);
    if (ftruncate(fileno(f), 0) == 0)
        for (int i = 0; i < b.n; i++) fprintf(f, "%s\n", b.line[i]);
    fclose(f);
    pthread_mutex_unlock(&board_lock);
    return 1;
}

static int board_set_num(const char *key, const char *fmt, long val)
{
    char s[32];
    snprintf(s, sizeof s, fmt, val);
    return board_set(key, s, NULL);
}

/* One line in the event log beside the board (<board>.log). */
static void event_log(const char *what, long val)
{
    char path[512];
    time_t t = time(NULL);
    FILE *f;
    snprintf(path, sizeof path, "%s.log", board_path());
    if ((f = fopen(path, "a"))) {
        char ts[32];
        strftime(ts, sizeof ts, "%Y-%m-%d %H:%M:%S", localtime(&t));
        fprintf(f, "%s %s 0x%lX\n", ts, what, val);
        fclose(f);
    }
}

/* ---- window messages ---- */
static void post_message(Display *d, long hwnd, long msg, long wparam, long lparam)
{
    XEvent ev;
    if (!d || !hwnd || !msg) return;
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.display = d;
    ev.xclient.window = (Window)hwnd;
    ev.xclient.message_type = XInternAtom(d, "_SWF_PostMessageAtom", False);
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = hwnd;
    ev.xclient.data.l[1] = msg;
    ev.xclient.data.l[2] = wparam;
    ev.xclient.data.l[3] = lparam;
    XSendEvent(d, (Window)hwnd, False, 0, &ev);
    XFlush(d);
}

/* ---- handles ---- */
typedef struct {
    int open;
    pthread_t mon; volatile int mon_run; MONITORPARAM mp;
} HANDLE;
static HANDLE handles[MAXH];

static HANDLE *handle(int h)
{
    if (h < 1 || h >= MAXH || !handles[h].open) { errno = EBADF; return NULL; }
    return &handles[h];
}

static void sleep_ms(long ms)
{
    struct timespec ts = { ms / 1000, (ms % 1000) * 1000000L };
    nanosleep(&ts, NULL);
}

static long now_ms(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return ts.tv_sec * 1000L + ts.tv_nsec / 1000000L;
}

/* Temperatures as read and monitored: the simulated ones while an alarm is simulated. */
static void read_temp(BOARD *b, TEMPVAL *t)
{
    int sim = board_get(b, "SIM_ALARM", 0);
    t->ucCPU = (uint8_t)board_get(b, sim ? "SIM_CPU" : "CPU", 0);
    t->ucMB = (uint8_t)board_get(b, sim ? "SIM_MB" : "MB", 0);
}

int MT_Open(void *pv)
{
    BOARD b;
    (void)pv;
    if (!board_read(&b)) return 0;
    for (int h = 1; h < MAXH; h++)
        if (!handles[h].open) { memset(&handles[h], 0, sizeof handles[h]); handles[h].open = 1; return h; }
    errno = EMFILE;
    return 0;
}

int MT_StopMonitoring(int h);

int MT_Close(int h)
{
    HANDLE *p = handle(h);
    if (!p) return 0;
    if (p->mon_run) MT_StopMonitoring(h);
    p->open = 0;
    return 1;
}

int MT_GetTemp(int h, TEMPVAL *t)
{
    BOARD b;
    if (!handle(h) || !board_read(&b)) return 0;
    read_temp(&b, t);
    return 1;
}

int MT_GetFanSpeed(int h, FANSPEED *f)
{
    BOARD b;
    if (!handle(h) || !board_read(&b)) return 0;
    f->usFan1 = (uint16_t)board_get(&b, "FAN1", 0);
    f->usFan2 = (uint16_t)board_get(&b, "FAN2", 0);
    return 1;
}

static const char *rails[12] = { "VCORE", "V33", "V5", "V12", "VM12", "VM5", "V5SB", "VBAT",
                                 "V1_5", "V1_8", "V1_05", "V3VSB" };

static int get_rails(int h, int32_t *v, int n)
{
    BOARD b;
    if (!handle(h) || !board_read(&b)) return 0;
    for (int i = 0; i < n; i++) v[i] = (int32_t)board_get(&b, rails[i], NOVALUE);
    return 1;
}

int MT_GetVoltage(int h, VOLTAGE *v) { return get_rails(h, v->v, 8); }
int MT_GetVoltageEx(int h, VOLTAGEEX *v, void *pv) { (void)pv; return get_rails(h, v->v, 12); }

int MT_GetLEDStatus(int h, LEDSTATUS *l, void *pv)
{
    BOARD b;
    (void)pv;
    if (!handle(h) || !board_read(&b)) return 0;
    l->ucSLED = (uint8_t)board_get(&b, "SLED", 0);
    l->ucL1 = (uint8_t)board_get(&b, "L1", 0);
    l->ucL2 = (uint8_t)board_get(&b, "L2", 0);
    return 1;
}

int MT_SetLEDStatus(int h, LEDSTATUS *l, void *pv)
{
    char s[3][8];
    (void)pv;
    if (!handle(h)) return 0;
    snprintf(s[0], 8, "%d", l->ucSLED);
    snprintf(s[1], 8, "%d", l->ucL1);
    snprintf(s[2], 8, "%d", l->ucL2);
    return board_set("SLED", s[0], "L1", s[1], "L2", s[2], NULL);
}

/* h is -1 for a call that takes no handle. */
static int get_byte(int h, const char *key, uint8_t *out)
{
    BOARD b;
    if ((h != -1 && !handle(h)) || !board_read(&b)) return 0;
    *out = (uint8_t)board_get(&b, key, 0);
    return 1;
}

static int set_byte(int h, const char *key, uint8_t val)
{
    return handle(h) ? board_set_num(key, "0x%02lX", val) : 0;
}

int MT_GetDio(int h, uint8_t *di) { return get_byte(h, "DI", di); }
int MT_SetDio(int h, uint8_t dout) { return set_byte(h, "DO", dout); }
int MT_GetDIODirection(int h, uint8_t *dir, void *pv) { (void)pv; return get_byte(h, "DIO_DIR", dir); }
int MT_SetDIODirection(int h, uint8_t dir, void *pv) { (void)pv; return set_byte(h, "DIO_DIR", dir); }
int MT_CtrlRS485(int h, uint8_t ctrl) { return set_byte(h, "RS485_CTRL", ctrl); }

int MT_GetRS485Info(int h, uint8_t *mode, uint8_t *ctrl, void *pv)
{
    (void)pv;
    return get_byte(h, "RS485_MODE", mode) && get_byte(h, "RS485_CTRL", ctrl);
}

int MT_GetSwitchStatus(int h, SWITCHSTATUS *s, void *pv)
{
    BOARD b;
    (void)pv;
    if (!handle(h) || !board_read(&b)) return 0;
    s->lSW = (int32_t)board_get(&b, "SW", 0);
    return 1;
}

int MT_GetThermTemp(THERMTEMPVAL *t)
{
    BOARD b;
    if (!board_read(&b)) return 0;
    t->nTherm1 = (int16_t)board_get(&b, "THERM1", 0);
    t->nTherm2 = (int16_t)board_get(&b, "THERM2", 0);
    t->nTherm3 = (int16_t)board_get(&b, "THERM3", 0);
    t->nErrCode = 0;
    return 1;
}

int MT_GetDCInputVoltage(int16_t *mv)
{
    BOARD b;
    if (!board_read(&b)) return 0;
    *mv = (int16_t)board_get(&b, "DCIN", 0);
    return 1;
}

int MT_GetSysErrFlg(uint8_t *flg) { return get_byte(-1, "SYSERR", flg); }

/* EEPLOG holds the log as hex bytes; at most *size of them are copied, and *size is set. */
int MT_GetEEPLog(uint8_t *buf, uint8_t *size)
{
    BOARD b;
    char *s, *end;
    int n = 0;
    if (!board_read(&b)) return 0;
    for (s = board_find(&b, "EEPLOG"); s && n < *size; s = end) {
        long v = strtol(s, &end, 16);
        if (end == s) break;
        buf[n++] = (uint8_t)v;
    }
    *size = (uint8_t)n;
    return 1;
}

int MT_SimulateAlarm(int h, MTSTATUS *st, int alarm)
{
    char c[8], m[8], s[16];
    if (!handle(h)) return 0;
    if (!alarm) return board_set("SIM_ALARM", "0", NULL);
    snprintf(c, 8, "%d", st->temp.ucCPU);
    snprintf(m, 8, "%d", st->temp.ucMB);
    snprintf(s, 16, "0x%X", st->dwStatus);
    return board_set("SIM_ALARM", "1", "SIM_CPU", c, "SIM_MB", m, "SIM_STATUS", s, NULL);
}

/* ---- monitoring ---- */
static void *monitor(void *arg)
{
    HANDLE *p = arg;
    Display *d = XOpenDisplay(NULL);
    while (p->mon_run) {
        MONITORPARAM *mp = &p->mp;
        BOARD b;
        if (board_read(&b)) {
            TEMPVAL t;
            long f1 = board_get(&b, "FAN1", 0), f2 = board_get(&b, "FAN2", 0), bits = 0;
            long smart = board_get(&b, "SIM_ALARM", 0) ? board_get(&b, "SIM_STATUS", 0) : 0;
            read_temp(&b, &t);
            post_message(d, mp->hWnd, mp->uiMessStatus, t.ucCPU + 256L * t.ucMB, f1 + 65536L * f2);
            if (t.ucCPU > mp->ucCPUth1) bits |= 0x01;
            if (t.ucCPU > mp->ucCPUth2) bits |= 0x02;
            if (t.ucMB > mp->ucMBth1) bits |= 0x04;
            if (t.ucMB > mp->ucMBth2) bits |= 0x08;
            if (mp->usFan1th && f1 < mp->usFan1th) bits |= 0x10;
            if (mp->usFan2th && f2 < mp->usFan2th) bits |= 0x20;
            if (smart) bits |= 0x40 | smart;
            if (bits) {
                post_message(d, mp->hWnd, mp->uiMess, bits, 0);
                if (mp->bEventLog) event_log("monitoring alarm", bits);
            }
        }
        for (long end = now_ms() + (mp->lScanIntervalHWM > 0 ? mp->lScanIntervalHWM : 1000);
             p->mon_run && now_ms() < end;)
            sleep_ms(10);
    }
    if (d) XCloseDisplay(d);
    return NULL;
}

int MT_StartMonitoringEx(int h, MONITORPARAM *mp, void *pv)
{
    HANDLE *p = handle(h);
    (void)pv;
    if (!p) return 0;
    if (p->mon_run) { errno = EBUSY; return 0; }
    p->mp = *mp;
    p->mon_run = 1;
    if (pthread_create(&p->mon, NULL, monitor, p)) { p->mon_run = 0; return 0; }
    return 1;
}

int MT_StartMonitoring(int h, MONITORPARAM mp) { return MT_StartMonitoringEx(h, &mp, NULL); }

int MT_StopMonitoring(int h)
{
    HANDLE *p = handle(h);
    if (!p) return 0;
    if (!p->mon_run) { errno = ESRCH; return 0; }
    p->mon_run = 0;
    pthread_join(p->mon, NULL);
    return 1;
}

/* ---- device events ---- */
static EVTPARAM evt;
static int evt_state[2];
static pthread_t evt_thread;
static volatile int evt_run;
static pthread_mutex_t evt_lock = PTHREAD_MUTEX_INITIALIZER;

/* Posts an event when a source newly crosses a threshold: 0 thermistor, 1 DC input. */
static void evt_check(Display *d)
{
    BOARD b;
    int now[2] = { 0, 0 };
    if (!board_read(&b)) return;
    pthread_mutex_lock(&evt_lock);
    if (evt.bThermEnable)
        for (int i = 0; i < 3; i++) {
            char key[8];
            long t;
            snprintf(key, sizeof key, "THERM%d", i + 1);
            t = board_get(&b, key, 0);
            if (t > evt.cUTh[i] * 100L) now[0] = 0x80;
            else if (t < evt.cLTh[i] * 100L && !now[0]) now[0] = 1;
        }
    if (evt.bDcinEnable) {
        long v = board_get(&b, "DCIN", 0);
        now[1] = v > evt.nUThVlt ? 0x80 : v < evt.nLThVlt ? 1 : 0;
    }
    for (int i = 0; i < 2; i++) {
        if (now[i] && now[i] != evt_state[i]) {
            post_message(d, evt.hWnd, evt.uiEvtMsg, i, now[i] & 0x80);
            if (evt.bEventLog) event_log(i ? "DC input event" : "thermistor event", now[i] & 0x80);
        }
        evt_state[i] = now[i];
    }
    pthread_mutex_unlock(&evt_lock);
}

static void *evt_loop(void *arg)
{
    Display *d = XOpenDisplay(NULL);
    (void)arg;
    while (evt_run) {
        for (long end = now_ms() + 1000; evt_run && now_ms() < end;) sleep_ms(10);
        if (evt_run) evt_check(d);
    }
    if (d) XCloseDisplay(d);
    return NULL;
}

int MT_SetDevEvent(EVTPARAM *e)
{
    BOARD b;
    Display *d;
    if (!board_read(&b)) return 0;
    if (evt_run) { evt_run = 0; pthread_join(evt_thread, NULL); }
    pthread_mutex_lock(&evt_lock);
    evt = *e;
    evt_state[0] = evt_state[1] = 0;
    pthread_mutex_unlock(&evt_lock);
    if (!e->bThermEnable && !e->bDcinEnable) return 1;
    d = XOpenDisplay(NULL);
    evt_check(d);
    if (d) XCloseDisplay(d);
    evt_run = 1;
    pthread_create(&evt_thread, NULL, evt_loop, NULL);
    return 1;
}

/* ---- watchdog ---- */
static struct {
    int timeout, limit, remaining, mode, running, thread;
    long deadline;
} wdt = { 0, 0, 0, 0xFF, 0, 0, 0 };
static pthread_mutex_t wdt_lock = PTHREAD_MUTEX_INITIALIZER;

/* Where the real board resets the machine, the stand-in records that the watchdog fired. */
static void *wdt_loop(void *arg)
{
    (void)arg;
    for (;;) {
        sleep_ms(50);
        pthread_mutex_lock(&wdt_lock);
        if (wdt.running && now_ms() >= wdt.deadline) {
            char mode[8];
            wdt.running = 0;
            snprintf(mode, sizeof mode, "0x%02X", wdt.mode);
            board_set("WDT", "fired", "WDT_MODE", mode, NULL);
        }
        pthread_mutex_unlock(&wdt_lock);
    }
    return NULL;
}

int MT_SetWDT(int h, WDTVAL *w)
{
    if (!handle(h)) return 0;
    pthread_mutex_lock(&wdt_lock);
    wdt.timeout = w->ucTimeOut;
    wdt.limit = w->dwTickCount;
    pthread_mutex_unlock(&wdt_lock);
    return 1;
}

int MT_SetWDTMode(int h, uint8_t mode)
{
    if (!handle(h)) return 0;
    wdt.mode = mode;
    return board_set_num("WDT_MODE", "0x%02lX", mode);
}

int MT_StartWDT(int h, WDTVAL *w)
{
    pthread_t t;
    (void)w;
    if (!handle(h)) return 0;
    pthread_mutex_lock(&wdt_lock);
    wdt.remaining = wdt.limit;
    wdt.deadline = now_ms() + wdt.timeout * 1000L;
    wdt.running = 1;
    if (!wdt.thread) wdt.thread = !pthread_create(&t, NULL, wdt_loop, NULL);
    pthread_mutex_unlock(&wdt_lock);
    return board_set("WDT", "running", NULL);
}

int MT_TickWDT(int h, WDTVAL *w)
{
    if (!handle(h)) return 0;
    pthread_mutex_lock(&wdt_lock);
    if (wdt.running && (wdt.limit == 0 || wdt.remaining > 0)) {
        wdt.deadline = now_ms() + wdt.timeout * 1000L;
        if (wdt.limit) w->dwTickCount = --wdt.remaining;
    }
    pthread_mutex_unlock(&wdt_lock);
    return 1;
}

int MT_StopWDT(int h)
{
    if (!handle(h)) return 0;
    pthread_mutex_lock(&wdt_lock);
    wdt.running = 0;
    pthread_mutex_unlock(&wdt_lock);
    return board_set("WDT", "stopped", NULL);
}
