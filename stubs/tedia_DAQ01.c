/*
 * Stand-in for the tedia_DAQ01 driver library of the DAQ card, which can't be had here; it is not
 * part of either program. It simulates a card whose analog inputs hold fixed levels and whose
 * counters count at fixed rates, set by environment variables read at each Td_Init_Driver:
 *   TEDIA_DAQ01_CARDS  names given to cards, comma-separated (e.g. EXAM_ANALOG,EXAM_COUNTER)
 *   TEDIA_DAQ01_AIN    raw levels on analog inputs 0 to 7, comma-separated; a missing one is 0
 *   TEDIA_DAQ01_CNT    pulses a second on counters 0 to 2; a negative rate counts down
 * Only the functions that the programs call are here. Results: 0 is success, else an error code.
 * Build: gcc -shared -fPIC -o libtedia_DAQ01.so tedia_DAQ01.c -lm
 */
#include <math.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>

#define MAX_CARDS 16
#define INPUTS 8
#define COUNTERS 3
#define SCAN_MAX 64
#define SOURCE_COUNTER 256
#define SET_CNT_range 10
#define EMPTY_BUFFER_ROOM 500

enum { ERR_NO_CARD = 1, ERR_HANDLE, ERR_PARAMETER, ERR_NOT_STARTED, ERR_BUFFER, ERR_COUNT };

static const char *messages[ERR_COUNT] = {
    "", "no card of that name", "handle not open", "parameter out of range",
    "acquisition not configured or not started in this mode", "buffer too small",
};
static const char *failed_in[ERR_COUNT];

struct counter {
    double rate, start;
    long long load;
    int range, pending_range, running, marked, load_pending, pending_load, latched;
};

struct card {
    int open, ain[INPUTS];
    int scan[SCAN_MAX], entries, scan_counter[COUNTERS];
    int mode;
    double frequency, started;
    long long records_read;
    struct counter cnt[COUNTERS];
};

static struct card cards[MAX_CARDS];

static int fail(int code, const char *function)
{
    failed_in[code] = function;
    return code;
}

static double now(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return t.tv_sec + t.tv_nsec / 1e9;
}

/* The card behind a handle, or NULL when it is not open. */
static struct card *card_of(int handle)
{
    if (handle < 1 || handle > MAX_CARDS || !cards[handle - 1].open)
        return NULL;
    return &cards[handle - 1];
}

#define CARD(function) \
    struct card *c = card_of(handle); \
    if (!c) return fail(ERR_HANDLE, function)

/* Fills values[0..n-1] from a comma-separated list; missing entries stay 0. */
static void read_list(const char *variable, double *values, int n)
{
    const char *s = getenv(variable);
    for (int i = 0; i < n; i++) {
        values[i] = 0;
        if (s && *s) {
            values[i] = atof(s);
            s = strchr(s, ',');
            s = s ? s + 1 : NULL;
        }
    }
}

static long long count_at(const struct counter *k, double t)
{
    long long v = k->load;
    if (k->running)
        v += (long long)floor(k->rate * (t - k->start));
    if (k->range > 0)
        v = (v % k->range + k->range) % k->range;
    return v;
}

/* Counter k, or NULL when k is not 0 to 2. */
static struct counter *counter_of(struct card *c, int k)
{
    return k >= 0 && k < COUNTERS ? &c->cnt[k] : NULL;
}

/* Counting goes on from value, as of time t. */
static void load(struct counter *k, long long value, double t)
{
    k->load = value;
    k->start = t;
}

static int source_value(struct card *c, int source, double t)
{
    if (source < INPUTS)
        return c->ain[source];
    return (int)count_at(&c->cnt[source - SOURCE_COUNTER], t);
}

/* A buffer passed in non-empty (VB's pre-filled strings) has exactly that room: the text is cut
   to it and the rest is filled with spaces. An empty one has EMPTY_BUFFER_ROOM characters. */
static void write_text(char *buffer, const char *text)
{
    size_t room = strlen(buffer), length = strlen(text);
    if (room == 0) {
        length = length < EMPTY_BUFFER_ROOM - 1 ? length : EMPTY_BUFFER_ROOM - 1;
        memcpy(buffer, text, length);
        buffer[length] = 0;
        return;
    }
    length = length < room ? length : room;
    memcpy(buffer, text, length);
    memset(buffer + length, ' ', room - length);
}

int Td_Init_Driver(int *handle, char *name)
{
    const char *list = getenv("TEDIA_DAQ01_CARDS");
    size_t length = strlen(name);
    for (int index = 0; list && *list && index < MAX_CARDS; index++) {
        const char *end = strchr(list, ',');
        size_t size = end ? (size_t)(end - list) : strlen(list);
        if (size == length && strncmp(list, name, size) == 0) {
            struct card *c = &cards[index];
            double levels[INPUTS], rates[COUNTERS];
            memset(c, 0, sizeof *c);
            read_list("TEDIA_DAQ01_AIN", levels, INPUTS);
            read_list("TEDIA_DAQ01_CNT", rates, COUNTERS);
            for (int i = 0; i < INPUTS; i++)
                c->ain[i] = (int)levels[i];
            for (int k = 0; k < COUNTERS; k++)
                c->cnt[k].rate = rates[k];
            c->open = 1;
            *handle = index + 1;
            return 0;
        }
        list = end ? end + 1 : "";
    }
    return fail(ERR_NO_CARD, __func__);
}

int Td_Close_Driver(int handle)
{
    CARD(__func__);
    c->open = 0;
    return 0;
}

int Td_Get_ErrorMessage(int code, char *function, char *message)
{
    int known = code > 0 && code < ERR_COUNT && failed_in[code];
    write_text(function, known ? failed_in[code] : "");
    write_text(message, known ? messages[code] : "unknown error");
    return 0;
}

int Td_Config_Acquisition(int handle, int source, int range, int position, int count)
{
    CARD(__func__);
    if (!(source >= 0 && source < INPUTS) && !counter_of(c, source - SOURCE_COUNTER))
        return fail(ERR_PARAMETER, __func__);
    if (position < 0 || position >= count || count > SCAN_MAX)
        return fail(ERR_PARAMETER, __func__);
    c->entries = count;
    c->scan[position] = source;
    return 0;
}

int Td_Config_ScanCounter(int handle, int mode, int counter)
{
    CARD(__func__);
    if (!counter_of(c, counter))
        return fail(ERR_PARAMETER, __func__);
    c->scan_counter[counter] = mode;
    return 0;
}

int Td_Config_Timing_Acquisition(int handle, double *frequency, double *period)
{
    CARD(__func__);
    if (!(*frequency > 0))
        return fail(ERR_PARAMETER, __func__);
    c->frequency = *frequency;
    *period = 1 / *frequency;
    return 0;
}

int Td_Start_Acquisition(int handle, int mode)
{
    CARD(__func__);
    if (c->entries == 0 || (mode != 1 && mode != 2) || (mode == 2 && c->frequency <= 0))
        return fail(ERR_NOT_STARTED, __func__);
    c->mode = mode;
    c->started = now();
    c->records_read = 0;
    for (int k = 0; k < COUNTERS; k++)
        if (c->scan_counter[k]) {
            load(&c->cnt[k], 0, c->started);
            c->cnt[k].running = 1;
        }
    return 0;
}

int Td_Get_SingleAcquisition(int handle, int *buffer, int size)
{
    CARD(__func__);
    if (c->mode != 1)
        return fail(ERR_NOT_STARTED, __func__);
    if (size < c->entries)
        return fail(ERR_BUFFER, __func__);
    double t = now();
    for (int i = 0; i < c->entries; i++)
        buffer[i] = source_value(c, c->scan[i], t);
    return 0;
}

int Td_Get_Buffer_Data(int handle, int *buffer, int size, int *written)
{
    CARD(__func__);
    if (c->mode != 2)
        return fail(ERR_NOT_STARTED, __func__);
    long long taken = (long long)((now() - c->started) * c->frequency);
    long long records = taken - c->records_read, room = size / c->entries;
    if (records > room)
        records = room;
    for (long long r = 0; r < records; r++) {
        double t = c->started + (c->records_read + r) / c->frequency;
        for (int i = 0; i < c->entries; i++)
            buffer[r * c->entries + i] = source_value(c, c->scan[i], t);
    }
    c->records_read += records;
    *written = (int)(records * c->entries);
    return 0;
}

int Td_Stop_Acquisition(int handle)
{
    CARD(__func__);
    c->mode = 0;
    return 0;
}

int Td_Set_Counter_Parameters(int handle, int counter, int name, int value)
{
    CARD(__func__);
    struct counter *k = counter_of(c, counter);
    if (!k)
        return fail(ERR_PARAMETER, __func__);
    if (name == SET_CNT_range)
        k->pending_range = value;
    return 0;
}

int Td_Save_Counter_Parameters(int handle)
{
    CARD(__func__);
    for (int i = 0; i < COUNTERS; i++)
        c->cnt[i].range = c->cnt[i].pending_range;
    return 0;
}

int Td_Start_Counter(int handle, int counter)
{
    CARD(__func__);
    struct counter *k = counter_of(c, counter);
    if (!k)
        return fail(ERR_PARAMETER, __func__);
    k->marked = 1;
    return 0;
}

int Td_Save_StartStop_Counter(int handle)
{
    CARD(__func__);
    double t = now();
    for (int i = 0; i < COUNTERS; i++) {
        struct counter *k = &c->cnt[i];
        if (k->marked && !k->running) {
            load(k, k->load, t);
            k->running = 1;
        }
    }
    return 0;
}

int Td_Set_Counter(int handle, int counter, int *values, int n)
{
    CARD(__func__);
    if (!counter_of(c, counter) || n < 1 || !counter_of(c, counter + n - 1))
        return fail(ERR_PARAMETER, __func__);
    for (int i = 0; i < n; i++) {
        c->cnt[counter + i].pending_load = values[i];
        c->cnt[counter + i].load_pending = 1;
    }
    return 0;
}

int Td_Save_Counter(int handle)
{
    CARD(__func__);
    double t = now();
    for (int i = 0; i < COUNTERS; i++) {
        struct counter *k = &c->cnt[i];
        if (k->load_pending)
            load(k, k->pending_load, t);
        k->load_pending = 0;
    }
    return 0;
}

int Td_Load_Counter(int handle, int source)
{
    CARD(__func__);
    double t = now();
    for (int i = 0; i < COUNTERS; i++)
        c->cnt[i].latched = (int)count_at(&c->cnt[i], t);
    return 0;
}

int Td_Get_Counter(int handle, int counter, int *buffer, int n, int source)
{
    CARD(__func__);
    if (!counter_of(c, counter) || n < 1 || !counter_of(c, counter + n - 1))
        return fail(ERR_PARAMETER, __func__);
    for (int i = 0; i < n; i++)
        buffer[i] = c->cnt[counter + i].latched;
    return 0;
}
