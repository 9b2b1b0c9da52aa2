/*
 * Stand-in for the Windows Mobile phone's system libraries (coredll, aygshell, BthUtil, cellcore).
 * There is no phone here: each call the program makes is answered by keeping the phone's state in
 * a plain text file of key=value lines, at $DEVICE_STATE or else ./device.state, so that a run or
 * a test can read what the program did. Every read returns what a write stored.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

#define MAX_ENTRIES 256
#define MAX_KEY 256
#define MAX_VALUE 600

static char keys[MAX_ENTRIES][MAX_KEY];
static char values[MAX_ENTRIES][MAX_VALUE];
static int count;

static const char *state_path(void)
{
    const char *p = getenv("DEVICE_STATE");
    return p && *p ? p : "device.state";
}

static void load(void)
{
    char line[MAX_KEY + MAX_VALUE + 2];
    FILE *f = fopen(state_path(), "r");
    count = 0;
    if (!f)
        return;
    while (count < MAX_ENTRIES && fgets(line, sizeof line, f)) {
        char *eq = strchr(line, '=');
        if (!eq)
            continue;
        *eq = 0;
        line[strcspn(line, "\r\n")] = 0;
        eq[1 + strcspn(eq + 1, "\r\n")] = 0;
        snprintf(keys[count], MAX_KEY, "%s", line);
        snprintf(values[count], MAX_VALUE, "%s", eq + 1);
        count++;
    }
    fclose(f);
}

/* Returns 0 when the state can't be kept. */
static int save(void)
{
    FILE *f = fopen(state_path(), "w");
    if (!f)
        return 0;
    for (int i = 0; i < count; i++)
        fprintf(f, "%s=%s\n", keys[i], values[i]);
    return fclose(f) == 0;
}

static int find(const char *key)
{
    for (int i = 0; i < count; i++)
        if (strcmp(keys[i], key) == 0)
            return i;
    return -1;
}

static const char *get(const char *key)
{
    int i = find(key);
    return i < 0 ? NULL : values[i];
}

static void set(const char *key, const char *value)
{
    int i = find(key);
    if (i < 0) {
        if (count == MAX_ENTRIES)
            return;
        i = count++;
        snprintf(keys[i], MAX_KEY, "%s", key);
    }
    snprintf(values[i], MAX_VALUE, "%s", value ? value : "");
}

static void delete(const char *key)
{
    int i = find(key);
    if (i < 0)
        return;
    for (count--; i < count; i++) {
        memcpy(keys[i], keys[i + 1], MAX_KEY);
        memcpy(values[i], values[i + 1], MAX_VALUE);
    }
}

static void set_number(const char *key, const char *format, long value)
{
    char text[32];
    snprintf(text, sizeof text, format, value);
    set(key, text);
}

/* ---- coredll: sound, power, scheduling, reset ---- */

int waveOutSetVolume(void *device, uint32_t volume)
{
    load();
    set_number("volume", "%08lX", volume);
    save();
    return 0;
}

int PlaySound(const char *sound, void *module, int flags)
{
    char path[MAX_VALUE];
    if (!sound)
        return 0;
    snprintf(path, sizeof path, "%s", sound);
    for (char *c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    if (access(path, R_OK) != 0)
        return 0;
    load();
    set("sound", path);
    set_number("sound_flags", "%lX", flags);
    save();
    return 1;
}

typedef struct {
    uint16_t wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds;
} SYSTEMTIME;

int CeRunAppAtTime(const char *app, const SYSTEMTIME *time)
{
    static const SYSTEMTIME zero;
    char text[64];
    if (!app)
        return 0;
    load();
    if (!time || memcmp(time, &zero, sizeof zero) == 0) {
        delete("run_app");
        delete("run_at");
    } else {
        snprintf(text, sizeof text, "%04u-%02u-%02u %02u:%02u:%02u", time->wYear, time->wMonth,
                 time->wDay, time->wHour, time->wMinute, time->wSecond);
        set("run_app", app);
        set("run_at", text);
    }
    save();
    return 1;
}

int SetSystemPowerState(const char *state, int flags, int options)
{
    load();
    set("power_state", state);
    set_number("power_flags", "%lX", flags);
    save();
    return 0;
}

int SetDevicePower(const char *device, int flags, int state)
{
    char key[MAX_KEY], value[8];
    if (!device || !*device || state < 0 || state > 4)
        return 87; /* ERROR_INVALID_PARAMETER */
    snprintf(key, sizeof key, "power.%s", device);
    snprintf(value, sizeof value, "D%d", state);
    load();
    set(key, value);
    save();
    return 0;
}

int DevicePowerNotify(const char *device, int state, int flags)
{
    return SetDevicePower(device, flags, state);
}

void SetCleanRebootFlag(void)
{
    load();
    set("clean_reboot", "1");
    save();
}

int KernelIoControl(int code, void *in, int in_size, void *out, int out_size, int *returned)
{
    if (code != 0x101003C) /* IOCTL_HAL_REBOOT */
        return 0;
    load();
    set("reset", get("clean_reboot") ? "clean" : "soft");
    delete("clean_reboot");
    save();
    return 1;
}

/* ---- aygshell: the ringer ---- */

typedef struct {
    char szPathName[260];
    char szDisplayName[260];
    int32_t sstType;
} SNDFILEINFO;

#define E_FAIL 0x80004005

int SndSetSound(int event, const SNDFILEINFO *info, int suppress_ui)
{
    char path[261];
    if (!info || info->sstType < 0 || info->sstType > 3)
        return E_FAIL;
    /* The file counts only for the File type; otherwise the buffer holds nothing meaningful. */
    snprintf(path, sizeof path, "%.260s", info->sstType == 1 ? info->szPathName : "");
    load();
    set_number("ringer_type", "%ld", info->sstType);
    set("ringer_file", path);
    return save() ? 0 : E_FAIL;
}

int SndGetSound(int event, SNDFILEINFO *info)
{
    const char *type, *file;
    load();
    type = get("ringer_type");
    file = get("ringer_file");
    if (!info || !type)
        return E_FAIL;
    memset(info, 0, sizeof *info);
    snprintf(info->szPathName, sizeof info->szPathName, "%s", file ? file : "");
    info->sstType = atoi(type);
    return 0;
}

/* ---- BthUtil: the Bluetooth radio ---- */

int BthGetMode(int *mode)
{
    const char *value;
    load();
    value = get("bt_mode");
    if (!mode || !value)
        return 1;
    *mode = atoi(value);
    return 0;
}

int BthSetMode(int mode)
{
    if (mode < 0 || mode > 2)
        return 87;
    load();
    set_number("bt_mode", "%ld", mode);
    save();
    return 0;
}

/* ---- RAS: the data connections, kept as ras.<handle>=<entry name> ---- */

typedef struct {
    int32_t dwSize;
    void *hrasconn;
    char szEntryName[21];
} RASCONN;

unsigned RasEnumConnections(RASCONN *connections, int *size, int *found)
{
    int n = 0, stride;
    if (!connections || !size || !found)
        return 87;
    stride = connections->dwSize;
    if (stride != sizeof(RASCONN))
        return 632; /* ERROR_INVALID_SIZE */
    load();
    for (int i = 0; i < count; i++)
        n += strncmp(keys[i], "ras.", 4) == 0;
    *found = n;
    if (*size < n * stride) {
        *size = n * stride;
        return 603; /* ERROR_BUFFER_TOO_SMALL */
    }
    *size = n * stride;
    for (int i = 0, j = 0; i < count; i++) {
        RASCONN *c;
        if (strncmp(keys[i], "ras.", 4) != 0)
            continue;
        c = (RASCONN *)((char *)connections + stride * j++);
        c->dwSize = stride;
        c->hrasconn = (void *)strtoul(keys[i] + 4, NULL, 10);
        snprintf(c->szEntryName, sizeof c->szEntryName, "%s", values[i]);
    }
    return 0;
}

unsigned RasHangUp(void *connection)
{
    char key[32];
    snprintf(key, sizeof key, "ras.%lu", (unsigned long)(uintptr_t)connection);
    load();
    if (find(key) < 0)
        return 668; /* ERROR_NO_CONNECTION */
    delete(key);
    save();
    return 0;
}

/* ---- TAPI on coredll and cellcore: the cellular radio, on its one line (device 0) ---- */

#define LINEERR_BADDEVICEID 0x80000002
#define LINEERR_INVALAPPHANDLE 0x80000015
#define LINEERR_INVALLINEHANDLE 0x8000002B
#define LINEERR_INVALPOINTER 0x80000035
#define LINEERR_INVALPARAM 0x80000032

static int app_open, line_open;

int lineInitializeEx(void **app, void *instance, void *callback, const char *name, uint32_t *devices,
                     uint32_t *version, void *params)
{
    if (!app || !devices || !version || !params)
        return LINEERR_INVALPOINTER;
    app_open = 1;
    *app = (void *)1;
    *devices = 1;
    return 0;
}

int lineOpen(void *app, uint32_t device, void **line, uint32_t version, uint32_t ext_version,
             void *callback_instance, uint32_t privileges, uint32_t media_modes, void *call_params)
{
    if (!app_open || app != (void *)1)
        return LINEERR_INVALAPPHANDLE;
    if (device != 0)
        return LINEERR_BADDEVICEID;
    if (!line)
        return LINEERR_INVALPOINTER;
    line_open = 1;
    *line = (void *)1;
    return 0;
}

int lineSetEquipmentState(void *line, uint32_t state)
{
    static const char *names[] = {"", "minimum", "rxonly", "txonly", "notxrx", "full"};
    if (!line_open || line != (void *)1)
        return LINEERR_INVALLINEHANDLE;
    if (state < 1 || state > 5)
        return LINEERR_INVALPARAM;
    load();
    set("radio", names[state]);
    save();
    return 0;
}

int lineClose(void *line)
{
    if (!line_open || line != (void *)1)
        return LINEERR_INVALLINEHANDLE;
    line_open = 0;
    return 0;
}

int lineShutdown(void *app)
{
    if (!app_open || app != (void *)1)
        return LINEERR_INVALAPPHANDLE;
    app_open = 0;
    return 0;
}
