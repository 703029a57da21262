/*
 * STAND-IN for the Norrabex driver DLL dio_tc.dll: the boards and their driver cannot be had here.
 * Built as libdio_tc.so, it answers the calls the project's programs make, keeping each board's
 * state in memory. It is not the real driver.
 *
 * Settings (read when asked, so they can change while a program runs):
 *   DIO_TC_BOARDS=PCI215,PCI230+,PC30AT  the boards; card number = position, '+' = hardware version 1
 *   DIO_TC_INPUTS=0=0xA500,8=0x12        external pattern on the lines of a PPI chip (chip=pattern)
 *   DIO_TC_ADC=3=16384,4=-8192           counts of the ADC channels (channel=count), others read 0
 *   DIO_TC_TRACE=1                       one line per call to standard error (a path: appended there)
 *
 * The library's data buffers (allocate, copy to and from, free) are plain memory here.
 */
#include <pthread.h>
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <time.h>
#include <unistd.h>

#define OK 0
#define ERRSUPPORT -1
#define ERRHANDLE -4
#define ERRCHAN -5
#define ERRDATA -6
#define ERRRANGE -7
#define ERRMEMORY -8

#define MAXCARDS 256
#define MAXHANDLES 64
#define NOCHIP 0
#define PPI 1
#define CTC 2

typedef void (*callback_t)(short h, void *wParam, uint32_t data);
typedef void (*bcallback_t)(short h, void *wParam, uint32_t size, int32_t *buffer);

/* Card type (ADIO_IOCTL's numbers), model, bus and the chips at offsets 0, 4, ... 20. */
static const struct model {
    const char *name; short model; char pci; char chips[6]; char adc;
} models[] = {
    {"PC218E", 218, 0, {CTC, CTC, CTC, CTC, CTC, CTC}, 0},
    {"PC212E", 212, 0, {PPI, 0, 0, 0, CTC, CTC}, 0},
    {"PC215E", 215, 0, {PPI, 0, PPI, 0, CTC, CTC}, 0},
    {"PC214E", 214, 0, {PPI, 0, 0, 0, CTC, 0}, 0},
    {"PC272E", 272, 0, {PPI, 0, PPI, 0, PPI, 0}, 0},
    {"PC36AT", 36, 0, {PPI, 0, 0, 0, CTC, CTC}, 0},
    {"PC263", 263, 0, {PPI, 0, 0, 0, 0, 0}, 0},
    {"PC24E", 24, 0, {CTC, 0, 0, 0, 0, 0}, 0},
    {"PC27E", 27, 0, {CTC, 0, 0, 0, 0, 0}, 0},
    {"PC30AT", 30, 0, {0, CTC, PPI, 0, 0, 0}, 0},
    {"PC26AT", 26, 0, {CTC, 0, 0, 0, 0, 0}, 0},
    {"PCI230", 230, 1, {PPI, 0, 0, 0, 0, CTC}, 1},
    {"PCI260", 260, 1, {0, 0, 0, 0, 0, CTC}, 1},
    {"PCI224", 224, 1, {0, 0, 0, 0, 0, CTC}, 0},
    {"PCI234", 234, 1, {0, 0, 0, 0, 0, CTC}, 0},
    {"PCI236", 36, 1, {PPI, 0, 0, 0, CTC, CTC}, 0},
    {"PCI215", 215, 1, {PPI, 0, PPI, 0, CTC, CTC}, 0},
    {"PCI272", 272, 1, {PPI, 0, PPI, 0, PPI, 0}, 0},
    {"PCI263", 263, 1, {PPI, 0, 0, 0, 0, 0}, 0},
    {"USB215", 215, 0, {PPI, 0, PPI, 0, CTC, CTC}, 0},
    {"PCIe236", 36, 1, {PPI, 0, 0, 0, CTC, CTC}, 0},
    {"PCIe215", 215, 1, {PPI, 0, PPI, 0, CTC, CTC}, 0},
    {"PCIe272", 272, 1, {PPI, 0, PPI, 0, PPI, 0}, 0},
    {"PCIe296", 296, 1, {PPI, PPI, PPI, PPI, CTC, CTC}, 0},
};
#define NMODELS ((int)(sizeof models / sizeof models[0]))
/* Alternative model numbers that only BoardTypeMatchesModel knows. */
static const short alt[][2] = {{236, 15}, {3236, 20}, {3215, 21}, {3272, 22}};

struct counter { short mode, clock, gate, status, no_count; int32_t count; float freq; };
struct card {
    int type, hw;                    /* type -1: not set up */
    uint32_t latch[6]; char input[6][4]; short width[6];
    struct counter ct[6][3];
    short outcfg[6][32][2];
    int irq_on;
    uint32_t gain, diff; short unipolar, mux; int32_t adc;
};
struct handle { int used, card; };
#define MAXBUF 256
struct userint {
    int used, h, chip, isr, ppi;
    callback_t cb; bcallback_t bcb; void *wParam;
    uint32_t size, pos, need, ready; double next; int32_t buf[MAXBUF];
};
struct evcount { int used, h, chip, chan, rate; double start; };
struct pwm { int used, h, chip, chan, gate, run_pulse, run_train; double duty, freq; };

static struct card cards[MAXCARDS];
static struct handle handles[MAXHANDLES];
static struct userint ints[MAXHANDLES];
static struct evcount evs[MAXHANDLES];
static struct pwm pwms[MAXHANDLES];
static short reset_on_register = 1;
static pthread_mutex_t mu = PTHREAD_MUTEX_INITIALIZER;
static pthread_cond_t cv = PTHREAD_COND_INITIALIZER;
static int irq_thread_started;

static double now(void) {
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

static short trace(short result, const char *fmt, ...) {
    const char *s = getenv("DIO_TC_TRACE");
    if (!s || !*s || !strcmp(s, "0")) return result;
    FILE *f = strcmp(s, "1") ? fopen(s, "a") : stderr;
    if (!f) return result;
    va_list ap;
    va_start(ap, fmt);
    fprintf(f, "dio_tc: ");
    vfprintf(f, fmt, ap);
    fprintf(f, " = %d\n", result);
    va_end(ap);
    if (f == stderr) fflush(f); else fclose(f);
    return result;
}

/* Type of board number n in DIO_TC_BOARDS, -1 if none; *hw gets 1 for a trailing '+'. */
static int board_type(int n, int *hw) {
    const char *s = getenv("DIO_TC_BOARDS");
    if (!s || n < 0) return -1;
    for (int i = 0; *s; i++) {
        size_t len = strcspn(s, ",");
        if (i == n) {
            *hw = len > 0 && s[len - 1] == '+';
            for (int t = 0; t < NMODELS; t++)
                if (strlen(models[t].name) == len - *hw && !strncasecmp(models[t].name, s, len - *hw)) return t;
            return -1;
        }
        s += len;
        if (*s) s++;
    }
    return -1;
}

/* Value for key in a "key=value,key=value" setting. */
static long setting(const char *name, long key) {
    const char *s = getenv(name);
    while (s && *s) {
        char *end;
        long k = strtol(s, &end, 0);
        if (*end == '=' && k == key) return strtol(end + 1, NULL, 0);
        s = strchr(s, ',');
        if (s) s++;
    }
    return 0;
}

static void reset_card(struct card *c, int type, int hw) {
    memset(c, 0, sizeof *c);
    c->type = type;
    c->hw = hw;
    for (int g = 0; g < 6; g++) {
        c->width[g] = 1;
        memset(c->input[g], 1, 4);
        for (int ch = 0; ch < 3; ch++) c->ct[g][ch] = (struct counter){.status = 0x70, .no_count = 1};
    }
}

static struct card *card_of(short h) {
    if (h < 0 || h >= MAXHANDLES || !handles[h].used) return NULL;
    return &cards[handles[h].card];
}

/* Chip check for handle h: the card, or NULL with *err set. */
static struct card *chip_of(short h, short chip, int kind, short *err) {
    struct card *c = card_of(h);
    *err = ERRHANDLE;
    if (!c) return NULL;
    *err = ERRSUPPORT;
    if (chip < 0 || chip > 20 || chip % 4 || models[c->type].chips[chip / 4] != kind) return NULL;
    *err = OK;
    return c;
}

static uint32_t ppi_read(struct card *c, int g) {
    uint32_t in = (uint32_t)setting("DIO_TC_INPUTS", g * 4), v = 0;
    for (int bit = 0; bit < 24; bit++) {
        int grp = bit < 8 ? 0 : bit < 16 ? 1 : bit < 20 ? 2 : 3;
        uint32_t src = c->input[g][grp] ? in : c->latch[g];
        v |= src & (1u << bit);
    }
    return v;
}

/* ---- boards ---- */

short DIO_TC_dllVersion(void) { return trace((6 << 8) + 13, "DIO_TC_dllVersion()"); }

short registerBoardEx(short cardNo) {
    int hw, type = board_type(cardNo, &hw);
    short h = ERRHANDLE;
    pthread_mutex_lock(&mu);
    if (type >= 0 && cardNo < MAXCARDS) {
        for (h = 0; h < MAXHANDLES && handles[h].used; h++) {}
        if (h == MAXHANDLES) h = ERRHANDLE;
        else {
            handles[h].used = 1;
            handles[h].card = cardNo;
            if (reset_on_register || cards[cardNo].type != type || cards[cardNo].hw != hw)
                reset_card(&cards[cardNo], type, hw);
        }
    }
    pthread_mutex_unlock(&mu);
    return trace(h, "registerBoardEx(%d)", cardNo);
}

short FreeBoard(short h) {
    short r = ERRHANDLE;
    pthread_mutex_lock(&mu);
    if (card_of(h)) {
        card_of(h)->irq_on = 0;
        for (int i = 0; i < MAXHANDLES; i++) {
            if (ints[i].h == h) ints[i].used = 0;
            if (evs[i].h == h) evs[i].used = 0;
            if (pwms[i].h == h) pwms[i].used = 0;
        }
        handles[h].used = 0;
        pthread_cond_broadcast(&cv);
        r = OK;
    }
    pthread_mutex_unlock(&mu);
    return trace(r, "FreeBoard(%d)", h);
}

short GetBoardModel(short h) {
    struct card *c = card_of(h);
    return trace(c ? models[c->type].model : ERRHANDLE, "GetBoardModel(%d)", h);
}

short GetBoardType(short h) {
    struct card *c = card_of(h);
    return trace(c ? c->type : ERRHANDLE, "GetBoardType(%d)", h);
}

short GetBoardBase(short h) {
    struct card *c = card_of(h);
    short r = !c ? ERRHANDLE : models[c->type].pci ? 0x1000 + 0x40 * handles[h].card : 0x300 + 0x20 * handles[h].card;
    return trace(r, "GetBoardBase(%d)", h);
}

short GetBoardIRQ(short h) {
    struct card *c = card_of(h);
    return trace(c ? (models[c->type].pci ? 16 : 5) + handles[h].card : ERRHANDLE, "GetBoardIRQ(%d)", h);
}

short GetBoardPciPosition(short h, short *bus, short *slot) {
    struct card *c = card_of(h);
    short r = !c ? ERRHANDLE : models[c->type].pci ? OK : ERRSUPPORT;
    if (r == OK) { *bus = 2; *slot = 4 + handles[h].card; }
    return trace(r, "GetBoardPciPosition(%d)", h);
}

short DIO_TC_driverVersion(short h, uint32_t *version) {
    if (card_of(h)) *version = (uint32_t)((6 << 8) + 13) << 16 | 1;
    return trace(card_of(h) ? OK : ERRHANDLE, "DIO_TC_driverVersion(%d)", h);
}

short DIO_TC_hardwareVersion(short h, uint32_t *version) {
    if (card_of(h)) *version = card_of(h)->hw;
    return trace(card_of(h) ? OK : ERRHANDLE, "DIO_TC_hardwareVersion(%d)", h);
}

short DIO_TC_realHardwareVersion(short h, uint32_t *version) {
    if (card_of(h)) *version = card_of(h)->hw;
    return trace(card_of(h) ? OK : ERRHANDLE, "DIO_TC_realHardwareVersion(%d)", h);
}

short DIO_TC_GetResetOnRegister(void) { return trace(reset_on_register, "DIO_TC_GetResetOnRegister()"); }

void DIO_TC_SetResetOnRegister(short fROR) {
    reset_on_register = fROR;
    trace(OK, "DIO_TC_SetResetOnRegister(%d)", fROR);
}

short BoardTypeMatchesModel(short boardtype, short model) {
    short r = boardtype >= 0 && boardtype < NMODELS && models[boardtype].model == model;
    for (int i = 0; i < 4; i++) r |= alt[i][0] == model && alt[i][1] == boardtype;
    return trace(r, "BoardTypeMatchesModel(%d, %d)", boardtype, model);
}

/* ---- digital I/O ---- */

short DIOisAvailable(short h, short chip) {
    short err;
    return trace(chip_of(h, chip, PPI, &err) ? 1 : err == ERRHANDLE ? ERRHANDLE : 0, "DIOisAvailable(%d, %d)", h, chip);
}

short DIOsetChanWidth(short h, short chip, short numBits) {
    short r;
    struct card *c = chip_of(h, chip, PPI, &r);
    if (c) r = numBits < 1 || numBits > 24 ? ERRDATA : OK;
    if (r == OK) c->width[chip / 4] = numBits;
    return trace(r, "DIOsetChanWidth(%d, %d, %d)", h, chip, numBits);
}

short DIOsetMode(short h, short chip, short port, short isInput) {
    short r;
    struct card *c = chip_of(h, chip, PPI, &r);
    if (c) r = port < 0 || port > 3 ? ERRCHAN : OK;
    if (r == OK) c->input[chip / 4][port] = isInput != 0;
    return trace(r, "DIOsetMode(%d, %d, %d, %d)", h, chip, port, isInput);
}

/* Lines chan*width .. chan*width+width-1 of a PPI chip; ERRCHAN past line 23. */
static short dio_lines(struct card *c, short chip, short chan, uint32_t *mask, int *first) {
    int w = c->width[chip / 4];
    *first = chan * w;
    if (chan < 0 || *first + w > 24) return ERRCHAN;
    *mask = (w == 32 ? 0xFFFFFFFFu : (1u << w) - 1) << *first;
    return OK;
}

short DIOsetData(short h, short chip, short chan, int32_t data) {
    short r;
    uint32_t mask = 0;
    int first = 0;
    pthread_mutex_lock(&mu);
    struct card *c = chip_of(h, chip, PPI, &r);
    if (c) r = dio_lines(c, chip, chan, &mask, &first);
    if (r == OK) c->latch[chip / 4] = (c->latch[chip / 4] & ~mask) | (((uint32_t)data << first) & mask);
    pthread_mutex_unlock(&mu);
    return trace(r, "DIOsetData(%d, %d, %d, %d)", h, chip, chan, data);
}

short DIOgetData(short h, short chip, short chan, int32_t *data) {
    short r;
    uint32_t mask = 0;
    int first = 0;
    pthread_mutex_lock(&mu);
    struct card *c = chip_of(h, chip, PPI, &r);
    if (c) r = dio_lines(c, chip, chan, &mask, &first);
    if (r == OK) *data = (int32_t)((ppi_read(c, chip / 4) & mask) >> first);
    pthread_mutex_unlock(&mu);
    return trace(r, "DIOgetData(%d, %d, %d) -> %d", h, chip, chan, r == OK ? *data : 0);
}

short DIOsetOutputConfig(short h, short chip, short signal, short invert, short source) {
    struct card *c = card_of(h);
    short r = !c ? ERRHANDLE : chip < 0 || chip > 20 || chip % 4 || !models[c->type].chips[chip / 4] ? ERRSUPPORT
            : signal < 0 || signal > 31 ? ERRCHAN : OK;
    if (r == OK) { c->outcfg[chip / 4][signal][0] = invert; c->outcfg[chip / 4][signal][1] = source; }
    return trace(r, "DIOsetOutputConfig(%d, %d, %d, %d, %d)", h, chip, signal, invert, source);
}

/* ---- counter/timers ---- */

static struct counter *counter_of(short h, short chip, short chan, short *err) {
    struct card *c = chip_of(h, chip, CTC, err);
    if (!c) return NULL;
    *err = ERRCHAN;
    if (chan < 0 || chan > 2) return NULL;
    *err = OK;
    return &c->ct[chip / 4][chan];
}

short TCisAvailable(short h, short chip, short chan) {
    short err;
    return trace(counter_of(h, chip, chan, &err) ? 1 : err == ERRHANDLE ? ERRHANDLE : 0, "TCisAvailable(%d, %d, %d)", h, chip, chan);
}

short TCsetClock(short h, short chip, short chan, short clk) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) t->clock = clk;
    return trace(r, "TCsetClock(%d, %d, %d, %d)", h, chip, chan, clk);
}

short TCgetClock(short h, short chip, short chan, short *clk) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) *clk = t->clock;
    return trace(r, "TCgetClock(%d, %d, %d)", h, chip, chan);
}

short TCsetGate(short h, short chip, short chan, short gate) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) t->gate = gate;
    return trace(r, "TCsetGate(%d, %d, %d, %d)", h, chip, chan, gate);
}

/* Status byte: 128 = OUT, 64 = NULL COUNT, 48 = low/high byte access, mode in bits 1-3. A mode
 * leaves NULL COUNT set until a count is written; a count is taken by the first read after it. */
short TCsetMode(short h, short chip, short chan, short mode) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t && (mode < 0 || mode > 5)) r = ERRDATA;
    if (r == OK) { t->mode = mode; t->no_count = 1; t->status = (mode ? 128 : 0) | 64 | 48 | mode << 1; }
    return trace(r, "TCsetMode(%d, %d, %d, %d)", h, chip, chan, mode);
}

short TCsetCount(short h, short chip, short chan, int32_t count) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) { t->count = count; t->no_count = 0; t->status |= 64; }
    return trace(r, "TCsetCount(%d, %d, %d, %d)", h, chip, chan, count);
}

short TCgetCount(short h, short chip, short chan, int32_t *count) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) *count = t->count;
    if (t && !t->no_count) t->status &= ~64;
    return trace(r, "TCgetCount(%d, %d, %d) -> %d", h, chip, chan, t ? *count : 0);
}

short TCgetStatus(short h, short chip, short chan) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    return trace(t ? t->status : r, "TCgetStatus(%d, %d, %d)", h, chip, chan);
}

short TCgenerateFreq(short h, short chip, short chan, float freq) {
    short r;
    struct counter *t = counter_of(h, chip, chan, &r);
    if (t) t->freq = freq;
    return trace(r, "TCgenerateFreq(%d, %d, %d, %g)", h, chip, chan, freq);
}

/* ---- event counters ---- */

static const int clock_rate[12] = {0, 10000000, 1000000, 100000, 10000, 1000, 0, 0, 0, 0, 0, 20000000};

/* A free entry of a table of handles, whose structs start with their 'used' flag; -1 if none. */
static int new_slot(const void *table, size_t stride) {
    for (int i = 0; i < MAXHANDLES; i++)
        if (!*(const int *)((const char *)table + i * stride)) return i;
    return -1;
}

short TCsetEventCounter(short h, short chip, short chan, short evck) {
    short r;
    pthread_mutex_lock(&mu);
    if (counter_of(h, chip, chan, &r)) {
        for (int i = 0; i < MAXHANDLES; i++)  /* a channel counts for one event counter at a time */
            if (evs[i].used && evs[i].chip == chip && evs[i].chan == chan && handles[evs[i].h].card == handles[h].card)
                r = ERRCHAN;
        if (r == OK) r = new_slot(evs, sizeof evs[0]);
        if (r >= 0) evs[r] = (struct evcount){1, h, chip, chan, evck >= 0 && evck < 12 ? clock_rate[evck] : 0, now()};
    }
    pthread_mutex_unlock(&mu);
    return trace(r, "TCsetEventCounter(%d, %d, %d, %d)", h, chip, chan, evck);
}

static struct evcount *ev_of(short h, short hE) {
    return card_of(h) && hE >= 0 && hE < MAXHANDLES && evs[hE].used && evs[hE].h == h ? &evs[hE] : NULL;
}

short TCresetEventCounter(short h, short hE) {
    struct evcount *e = ev_of(h, hE);
    if (e) e->start = now();
    return trace(e ? OK : ERRHANDLE, "TCresetEventCounter(%d, %d)", h, hE);
}

/* OK, or 1 once the 32-bit count has wrapped since the last start. */
short TCgetEventCount(short h, short hE, uint32_t *data) {
    struct evcount *e = ev_of(h, hE);
    short r = ERRHANDLE;
    if (e) {
        uint64_t n = (uint64_t)((now() - e->start) * e->rate);
        *data = (uint32_t)n;
        r = n >> 32 ? 1 : OK;
    }
    return trace(r, "TCgetEventCount(%d, %d) -> %u", h, hE, e ? *data : 0);
}

short TCfreeEventCounter(short h, short hE) {
    struct evcount *e = ev_of(h, hE);
    if (e) e->used = 0;
    return trace(e ? OK : ERRHANDLE, "TCfreeEventCounter(%d, %d)", h, hE);
}

/* ---- PWM trains ---- */

short TCsetPWMTrain(short h, short chip, short chan, short pulseClock, short trainClock, short gate, double duty, double freq) {
    short r;
    if (counter_of(h, chip, chan, &r)) {
        r = new_slot(pwms, sizeof pwms[0]);
        if (r >= 0) pwms[r] = (struct pwm){1, h, chip, chan, gate, 1, 1, duty, freq};
    }
    return trace(r, "TCsetPWMTrain(%d, %d, %d, %d, %d, %d, %g, %g)", h, chip, chan, pulseClock, trainClock, gate, duty, freq);
}

static struct pwm *pwm_of(short h, short hP) {
    return card_of(h) && hP >= 0 && hP < MAXHANDLES && pwms[hP].used && pwms[hP].h == h ? &pwms[hP] : NULL;
}

short TCcontrolPWMTrain(short h, short hP, short runPulse, short runTrain) {
    struct pwm *p = pwm_of(h, hP);
    if (p) { p->run_pulse = runPulse; p->run_train = runTrain; }
    return trace(p ? OK : ERRHANDLE, "TCcontrolPWMTrain(%d, %d, %d, %d)", h, hP, runPulse, runTrain);
}

short TCchangePWMTrainGate(short h, short hP, short gate) {
    struct pwm *p = pwm_of(h, hP);
    if (p) p->gate = gate;
    return trace(p ? OK : ERRHANDLE, "TCchangePWMTrainGate(%d, %d, %d)", h, hP, gate);
}

short TCchangePWMTrainFreq(short h, short hP, double freq) {
    struct pwm *p = pwm_of(h, hP);
    if (p) p->freq = freq;
    return trace(p ? OK : ERRHANDLE, "TCchangePWMTrainFreq(%d, %d, %g)", h, hP, freq);
}

short TCchangePWMTrainDutyCycle(short h, short hP, double duty) {
    struct pwm *p = pwm_of(h, hP);
    if (p) p->duty = duty;
    return trace(p ? OK : ERRHANDLE, "TCchangePWMTrainDutyCycle(%d, %d, %g)", h, hP, duty);
}

short TCfreePWMTrain(short h, short hP) {
    struct pwm *p = pwm_of(h, hP);
    if (p) p->used = 0;
    return trace(p ? OK : ERRHANDLE, "TCfreePWMTrain(%d, %d)", h, hP);
}

/* ---- analogue input (ADC group 0 of PCI230/PCI260) ---- */

static struct card *adc_of(short h, short group, short *err) {
    struct card *c = card_of(h);
    *err = !c ? ERRHANDLE : !models[c->type].adc || group != 0 ? ERRSUPPORT : OK;
    return *err == OK ? c : NULL;
}

short AIOsetHWADCchanGain(short h, short group, uint32_t mask, uint32_t gainBits) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c) c->gain = (c->gain & ~mask) | (gainBits & mask);
    return trace(r, "AIOsetHWADCchanGain(%d, %d, 0x%X, 0x%X)", h, group, mask, gainBits);
}

short AIOsetHWADCchanDiff(short h, short group, uint32_t diffVal) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c) c->diff = diffVal;
    return trace(r, "AIOsetHWADCchanDiff(%d, %d, 0x%X)", h, group, diffVal);
}

short AIOsetAllADCchanMode(short h, short group, short modeVal) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c) c->unipolar = modeVal != 0;
    return trace(r, "AIOsetAllADCchanMode(%d, %d, %d)", h, group, modeVal);
}

short AIOsetADCmultiplexer(short h, short group, short chan) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c && (chan < 0 || chan > 15)) r = ERRCHAN;
    if (r == OK) c->mux = chan;
    return trace(r, "AIOsetADCmultiplexer(%d, %d, %d)", h, group, chan);
}

/* The selected channel's count; in differential mode an even channel less its odd partner. */
short AIOstartADCconversion(short h, short group) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c) {
        c->adc = (int32_t)setting("DIO_TC_ADC", c->mux);
        if (c->diff >> c->mux & 1 && c->mux % 2 == 0) c->adc -= (int32_t)setting("DIO_TC_ADC", c->mux + 1);
    }
    return trace(r, "AIOstartADCconversion(%d, %d)", h, group);
}

short AIOgetADCdata(short h, short group, int32_t *data) {
    short r;
    struct card *c = adc_of(h, group, &r);
    if (c) *data = c->adc;
    return trace(r, "AIOgetADCdata(%d, %d) -> %d", h, group, c ? *data : 0);
}

/* ---- interrupts ---- */

short enableInterrupts(short h) {
    pthread_mutex_lock(&mu);
    struct card *c = card_of(h);
    if (c) c->irq_on = 1;
    for (int i = 0; c && i < MAXHANDLES; i++)
        if (ints[i].used && ints[i].h == h) ints[i].next = now();
    pthread_mutex_unlock(&mu);
    return trace(c ? OK : ERRHANDLE, "enableInterrupts(%d)", h);
}

short disableInterrupts(short h) {
    struct card *c = card_of(h);
    if (c) c->irq_on = 0;
    return trace(c ? OK : ERRHANDLE, "disableInterrupts(%d)", h);
}

/* One interrupt of u, called with the lock held; a callback to make is returned in *cb. */
static void fire(struct userint *u, struct card *c, int *call, uint32_t *data) {
    int g = u->ppi / 4;
    *call = 0;
    if (u->isr == 34) {                               /* ISR_WRITE_PPIABC */
        if (u->need && u->bcb) { *call = 2; return; }  /* ask for the buffer first */
        if (u->need) return;                           /* non-callback: wait to be driven */
        c->latch[g] = (uint32_t)u->buf[u->pos++] & 0xFFFFFF;
        if (u->pos >= u->size) {
            u->need = 1;
            if (!u->bcb) { u->ready = 1; pthread_cond_broadcast(&cv); }
        }
    } else if (u->isr == 5) {                         /* ISR_READ_PPIABC */
        *data = ppi_read(c, g);
        if (u->cb) { *call = 1; return; }
        if (u->pos < u->size) u->buf[u->pos++] = (int32_t)*data;
        if (u->pos >= u->size) { u->ready = 1; pthread_cond_broadcast(&cv); }
    }
}

/* Raises the user interrupts while any is set; it ends with the last, so a program can exit. */
static void *irq_thread(void *arg) {
    (void)arg;
    for (;;) {
        usleep(1000);
        pthread_mutex_lock(&mu);
        int any = 0;
        for (int i = 0; i < MAXHANDLES; i++) any |= ints[i].used;
        if (!any) irq_thread_started = 0;
        pthread_mutex_unlock(&mu);
        if (!any) return NULL;
        for (int i = 0; i < MAXHANDLES; i++) {
            pthread_mutex_lock(&mu);
            struct userint *u = &ints[i];
            struct card *c = u->used ? card_of(u->h) : NULL;
            float f = 0;
            for (int ch = 0; c && ch < 3; ch++) if (c->ct[u->chip / 4][ch].freq > f) f = c->ct[u->chip / 4][ch].freq;
            int call = 0;
            uint32_t data = 0;
            short h = u->h;
            callback_t cb = u->cb;
            bcallback_t bcb = u->bcb;
            void *wp = u->wParam;
            if (c && c->irq_on && f > 0 && now() >= u->next) {
                u->next = now() - u->next > 0.1 ? now() + 1 / f : u->next + 1 / f;
                fire(u, c, &call, &data);
            }
            pthread_mutex_unlock(&mu);
            /* Callbacks run without the lock, so no call waits for one to finish. */
            if (call == 1) cb(h, wp, data);
            if (call == 2) {
                bcb(h, wp, u->size, u->buf);
                pthread_mutex_lock(&mu);
                u->need = 0;
                u->pos = 0;
                pthread_mutex_unlock(&mu);
            }
        }
    }
    return NULL;
}

static short set_userint(short h, callback_t cb, bcallback_t bcb, void *wParam, short chip, uint32_t size,
                         short isr, short ppi) {
    short r;
    pthread_mutex_lock(&mu);
    struct card *c = chip_of(h, chip, CTC, &r);
    if (c && (isr != 5 && isr != 34)) r = ERRSUPPORT;
    if (c && r == OK && (ppi < 0 || ppi > 20 || ppi % 4 || models[c->type].chips[ppi / 4] != PPI)) r = ERRCHAN;
    if (c && r == OK && (size < 1 || size > MAXBUF)) r = ERRDATA;
    if (c && r == OK && (r = new_slot(ints, sizeof ints[0])) >= 0) {
        /* A write interrupt wants its first buffer at once; a read one gathers size entries. */
        ints[r] = (struct userint){.used = 1, .h = h, .chip = chip, .isr = isr, .ppi = ppi, .cb = cb, .bcb = bcb,
                                   .wParam = wParam, .size = size, .need = 1, .ready = !cb && !bcb && isr == 34};
        if (!irq_thread_started) {
            pthread_t t;
            irq_thread_started = !pthread_create(&t, NULL, irq_thread, NULL);
            pthread_detach(t);
        }
    }
    pthread_mutex_unlock(&mu);
    return r;
}

short TCsetUserInterrupt(short h, callback_t pfn, void *wParam, short chip, short isr, short chip1, short chan1,
                         short chip2, short chan2) {
    short r = set_userint(h, pfn, NULL, wParam, chip, 1, isr, chip1);
    return trace(r, "TCsetUserInterrupt(%d, chip %d, isr %d, %d, %d, %d, %d)", h, chip, isr, chip1, chan1, chip2, chan2);
}

short TCsetBufferUserInterrupt(short h, bcallback_t pfn, void *wParam, short chip, uint32_t size, short continuous,
                               short isr, short chip1, short chan1, short chip2, short chan2) {
    short r = set_userint(h, NULL, pfn, wParam, chip, size, isr, chip1);
    return trace(r, "TCsetBufferUserInterrupt(%d, chip %d, size %u, %d, isr %d, %d, %d, %d, %d)", h, chip, size,
                 continuous, isr, chip1, chan1, chip2, chan2);
}

short TCsetNCBufferUserInterrupt(short h, short chip, uint32_t size, short continuous, short isr, short chip1,
                                 short chan1, short chip2, short chan2) {
    short r = set_userint(h, NULL, NULL, NULL, chip, size, isr, chip1);
    return trace(r, "TCsetNCBufferUserInterrupt(%d, chip %d, size %u, %d, isr %d, %d, %d, %d, %d)", h, chip, size,
                 continuous, isr, chip1, chan1, chip2, chan2);
}

static struct userint *int_of(short h, short hI) {
    return card_of(h) && hI >= 0 && hI < MAXHANDLES && ints[hI].used && ints[hI].h == h
           ? &ints[hI] : NULL;
}

/* OK when a buffer is ready, 1 on timeout, ERRHANDLE once the handle or the board is freed. */
short TCwaitNCBufferReady(short h, short hI, uint32_t timeout) {
    struct timespec until;
    clock_gettime(CLOCK_REALTIME, &until);
    until.tv_sec += timeout / 1000;
    until.tv_nsec += (long)(timeout % 1000) * 1000000;
    if (until.tv_nsec >= 1000000000) { until.tv_sec++; until.tv_nsec -= 1000000000; }
    short r = 1;
    pthread_mutex_lock(&mu);
    for (;;) {
        struct userint *u = int_of(h, hI);
        if (!u) { r = ERRHANDLE; break; }
        if (u->ready) { r = OK; break; }
        if (pthread_cond_timedwait(&cv, &mu, &until)) break;
    }
    pthread_mutex_unlock(&mu);
    return trace(r, "TCwaitNCBufferReady(%d, %d, %u)", h, hI, timeout);
}

/* Write interrupts take the caller's buffer; read interrupts hand over what they gathered. */
short TCdriveNCBufferUserInterrupt(short h, short hI, int32_t *buffer, uint32_t *length) {
    short r = ERRHANDLE;
    pthread_mutex_lock(&mu);
    struct userint *u = int_of(h, hI);
    if (u) {
        if (u->isr == 34) memcpy(u->buf, buffer, u->size * sizeof(int32_t));
        else memcpy(buffer, u->buf, u->pos * sizeof(int32_t));
        *length = u->isr == 34 ? u->size : u->pos;
        u->pos = 0;
        u->need = 0;
        u->ready = 0;
        r = OK;
    }
    pthread_mutex_unlock(&mu);
    return trace(r, "TCdriveNCBufferUserInterrupt(%d, %d) -> %u", h, hI, r == OK ? *length : 0);
}

short TCfreeUserInterrupt(short h, short hI) {
    pthread_mutex_lock(&mu);
    struct userint *u = int_of(h, hI);
    if (u) { u->used = 0; pthread_cond_broadcast(&cv); }
    pthread_mutex_unlock(&mu);
    return trace(u ? OK : ERRHANDLE, "TCfreeUserInterrupt(%d, %d)", h, hI);
}

/* ---- data buffers: 16-bit "integer" and 32-bit "long" elements ---- */

struct databuf { int used, width, nItems; char *data; };
static struct databuf bufs[MAXHANDLES];

static struct databuf *buf_of(short hB, int width) {
    return hB >= 0 && hB < MAXHANDLES && bufs[hB].used && bufs[hB].width == width ? &bufs[hB] : NULL;
}

static short alloc_buf(int nItems, int width) {
    pthread_mutex_lock(&mu);
    short r = nItems < 1 ? ERRDATA : new_slot(bufs, sizeof bufs[0]);
    if (r >= 0) bufs[r] = (struct databuf){1, width, nItems, calloc(nItems, width)};
    if (r >= 0 && !bufs[r].data) { bufs[r].used = 0; r = ERRMEMORY; }
    pthread_mutex_unlock(&mu);
    return r;
}

static short free_buf(short hB, int width) {
    pthread_mutex_lock(&mu);
    struct databuf *b = buf_of(hB, width);
    if (b) { free(b->data); b->used = 0; }
    pthread_mutex_unlock(&mu);
    return b ? OK : ERRHANDLE;
}

/* nItems elements from element start, into the buffer (toBuf) or out of it into mem. */
static short copy_buf(short hB, int width, int start, int nItems, void *mem, int toBuf) {
    pthread_mutex_lock(&mu);
    struct databuf *b = buf_of(hB, width);
    short r = !b ? ERRHANDLE : start < 0 || nItems < 0 || start + nItems > b->nItems ? ERRRANGE : OK;
    if (r == OK) {
        char *p = b->data + (size_t)start * width;
        memcpy(toBuf ? p : mem, toBuf ? mem : p, (size_t)nItems * width);
    }
    pthread_mutex_unlock(&mu);
    return r;
}

short allocateIntegerBuf(int nItems) { return trace(alloc_buf(nItems, 2), "allocateIntegerBuf(%d)", nItems); }
short allocateLongBuf(int nItems) { return trace(alloc_buf(nItems, 4), "allocateLongBuf(%d)", nItems); }
short freeIntegerBuf(short hiB) { return trace(free_buf(hiB, 2), "freeIntegerBuf(%d)", hiB); }
short freeLongBuf(short hiB) { return trace(free_buf(hiB, 4), "freeLongBuf(%d)", hiB); }

short copyToIntegerBuf(short hiB, int start, int nItems, int16_t *src) {
    return trace(copy_buf(hiB, 2, start, nItems, src, 1), "copyToIntegerBuf(%d, %d, %d)", hiB, start, nItems);
}

short copyToLongBuf(short hiB, int start, int nItems, int32_t *src) {
    return trace(copy_buf(hiB, 4, start, nItems, src, 1), "copyToLongBuf(%d, %d, %d)", hiB, start, nItems);
}

short copyFromIntegerBuf(short hiB, int start, int nItems, int16_t *dest) {
    return trace(copy_buf(hiB, 2, start, nItems, dest, 0), "copyFromIntegerBuf(%d, %d, %d)", hiB, start, nItems);
}

short copyFromLongBuf(short hiB, int start, int nItems, int32_t *dest) {
    return trace(copy_buf(hiB, 4, start, nItems, dest, 0), "copyFromLongBuf(%d, %d, %d)", hiB, start, nItems);
}
