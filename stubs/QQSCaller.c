/*
 * Stand-in for the vendor library QQSCaller.dll, its serial line and the queue callers and LED
 * displays on it, which can't be had here. Built into libQQSCaller.so, which Mono loads for
 * "QQSCaller.dll". Only the calls that the two demo programs make are here.
 *
 * The caller's side: the text file named by QQSCALLER_EVENTS stands for the serial line. Each
 * line is one request, "STATE key=value ..." with the keys staff, password, group, ticket, eval
 * and counter. Each QscGetState after a QscScan hands over the next unread line, or state 0
 * when none is waiting; lines added while a program runs are read too.
 *
 * The devices' side: what would reach them is written, one line a call, to the file named by
 * QQSCALLER_LOG, else to standard output.
 */
#include <stdarg.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>

enum { RET_SUCCESS, RET_ERROR_UNKNOW, RET_PARAM_WRONG, RET_SERIAL_PORT_INITED, RET_SERIAL_PORT_ERROR, RET_HWND_ERROR };

#define FIELD_SIZE 16 /* the programs' StringBuilder(16) buffers */

static int32_t open_hwnd, last_hwnd;
static char events_name[4096]; /* the events file that events_read belongs to */
static long events_read;        /* offset of the first unread request */
static int scanned;             /* a QscScan came since the last QscGetState */
static char last_scan[128];

static void log_line(const char *format, ...)
{
    const char *path = getenv("QQSCALLER_LOG");
    FILE *out = path && *path ? fopen(path, "a") : stdout;
    va_list args;

    if (!out)
        return;
    va_start(args, format);
    vfprintf(out, format, args);
    va_end(args);
    fputc('\n', out);
    if (out == stdout)
        fflush(out);
    else
        fclose(out);
}

static const char *events_path(void)
{
    const char *path = getenv("QQSCALLER_EVENTS");
    return path ? path : "";
}

static int bad_hwnd(int32_t hwnd)
{
    return !open_hwnd || hwnd != open_hwnd;
}

/* Cuts a text field to the programs' buffers, keeping whole UTF-8 characters. */
static void copy_field(char *field, const char *value)
{
    size_t n = strlen(value);

    if (n > FIELD_SIZE - 1) {
        n = FIELD_SIZE - 1;
        while (n > 0 && (value[n] & 0xC0) == 0x80)
            n--;
    }
    memcpy(field, value, n);
    field[n] = '\0';
}

/* UTF-16, as the Unicode declarations pass it, to UTF-8 for the log. */
static void to_utf8(const uint16_t *in, char *out, size_t size)
{
    size_t n = 0;

    for (; in && *in && n + 4 < size; in++) {
        uint32_t c = *in;
        if (c >= 0xD800 && c < 0xDC00 && in[1] >= 0xDC00 && in[1] < 0xE000) {
            c = 0x10000 + ((c - 0xD800) << 10) + (in[1] - 0xDC00);
            in++;
        }
        if (c < 0x80) {
            out[n++] = (char)c;
        } else if (c < 0x800) {
            out[n++] = (char)(0xC0 | c >> 6);
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else if (c < 0x10000) {
            out[n++] = (char)(0xE0 | c >> 12);
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        } else {
            out[n++] = (char)(0xF0 | c >> 18);
            out[n++] = (char)(0x80 | (c >> 12 & 0x3F));
            out[n++] = (char)(0x80 | (c >> 6 & 0x3F));
            out[n++] = (char)(0x80 | (c & 0x3F));
        }
    }
    out[n] = '\0';
}

int QscInit(const char *com, uint32_t baudrate, int32_t *hwnd)
{
    FILE *events;

    if (!com || !*com || !hwnd)
        return RET_PARAM_WRONG;
    if (open_hwnd)
        return RET_SERIAL_PORT_INITED;
    events = fopen(events_path(), "r");
    if (!events)
        return RET_SERIAL_PORT_ERROR;
    fclose(events);
    if (strcmp(events_name, events_path()) != 0) {
        snprintf(events_name, sizeof events_name, "%s", events_path());
        events_read = 0;
    }
    *hwnd = open_hwnd = ++last_hwnd;
    last_scan[0] = '\0';
    scanned = 0;
    log_line("init port=%s baud=%u", com, baudrate);
    return RET_SUCCESS;
}

int QscUnInit(int32_t hwnd)
{
    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    open_hwnd = 0;
    log_line("uninit");
    return RET_SUCCESS;
}

int QscScan(int32_t hwnd, uint16_t address, uint16_t waiting, int32_t need_login, int32_t logged, int32_t paused,
            uint16_t timeout, uint32_t reserved)
{
    char line[sizeof last_scan];

    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    if (access(events_path(), R_OK) != 0)
        return RET_SERIAL_PORT_ERROR; /* the line is cut */
    snprintf(line, sizeof line, "scan address=%u waiting=%u login=%d logged=%d paused=%d timeout=%u", address,
             waiting, !!need_login, !!logged, !!paused, timeout);
    if (strcmp(line, last_scan) != 0) {
        strcpy(last_scan, line);
        log_line("%s", line);
    }
    scanned = 1;
    return RET_SUCCESS;
}

int QscGetState(int32_t hwnd, uint8_t *state, char *staff, char *password, char *group, char *ticket, uint8_t *eval,
                uint16_t *counter, uint32_t reserved)
{
    static const char *keys[] = { "staff", "password", "group", "ticket", "eval", "counter" };
    char *fields[] = { staff, password, group, ticket };
    char line[512], *word;
    FILE *events;
    size_t i;

    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    *state = 0;
    *eval = 0;
    *counter = 0;
    for (i = 0; i < 4; i++)
        fields[i][0] = '\0';
    if (!scanned)
        return RET_SUCCESS;
    scanned = 0;
    events = fopen(events_path(), "r");
    if (!events)
        return RET_SERIAL_PORT_ERROR;
    /* A file emptied since is read from its start again. Only a whole line is a request; a line
       still being written waits for the next pass. */
    if (fseek(events, 0, SEEK_END) == 0 && ftell(events) < events_read)
        events_read = 0;
    if (fseek(events, events_read, SEEK_SET) == 0 && fgets(line, sizeof line, events) && strchr(line, '\n')) {
        events_read = ftell(events);
        word = strtok(line, " \t\r\n");
        if (word)
            *state = (uint8_t)strtoul(word, NULL, 10);
        while ((word = strtok(NULL, " \t\r\n"))) {
            char *value = strchr(word, '=');
            if (!value)
                continue;
            *value++ = '\0';
            for (i = 0; i < 6 && strcmp(word, keys[i]) != 0; i++)
                ;
            if (i < 4)
                copy_field(fields[i], value);
            else if (i == 4)
                *eval = (uint8_t)strtoul(value, NULL, 10);
            else if (i == 5)
                *counter = (uint16_t)strtoul(value, NULL, 10);
        }
    }
    fclose(events);
    return RET_SUCCESS;
}

int QscRespond(int32_t hwnd, int32_t result, const char *ticket, uint16_t waiting, uint8_t star, uint32_t reserved)
{
    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    log_line("respond result=%d ticket=%s waiting=%u star=%u", !!result, ticket ? ticket : "", waiting, star);
    return RET_SUCCESS;
}

int QscShowText(int32_t hwnd, uint16_t address, const char *text)
{
    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    log_line("lcd address=%u text=%s", address, text ? text : "");
    return RET_SUCCESS;
}

int QscBeep(int32_t hwnd, uint16_t address, uint8_t voice_type, uint8_t times, uint16_t interval)
{
    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    log_line("beep address=%u voice=%u times=%u interval=%u", address, voice_type, times, interval);
    return RET_SUCCESS;
}

int QscLedSendText(int32_t hwnd, uint32_t address, uint32_t region, const char *text, uint32_t font, uint32_t color,
                   uint32_t enter_animation, uint32_t exit_animation, uint32_t enter_speed, uint32_t exit_speed,
                   uint32_t enter_repeat, uint32_t exit_repeat, uint32_t stay_time, uint32_t reserved)
{
    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    log_line("led address=%u region=%u font=%u color=%u text=%s", address, region, font, color, text ? text : "");
    return RET_SUCCESS;
}

int QscLedSendTextEx(int32_t hwnd, uint32_t address, uint32_t region, uint32_t width, uint32_t height,
                     const uint16_t *text, const uint16_t *font_name, uint32_t font_size, uint32_t color,
                     uint32_t enter_animation, uint32_t exit_animation, uint32_t enter_speed, uint32_t exit_speed,
                     uint32_t enter_repeat, uint32_t exit_repeat, uint32_t stay_time, uint32_t align,
                     uint32_t line_spacing, uint32_t reserved)
{
    char text8[256], font8[64];

    if (bad_hwnd(hwnd))
        return RET_HWND_ERROR;
    to_utf8(text, text8, sizeof text8);
    to_utf8(font_name, font8, sizeof font8);
    log_line("led address=%u region=%u size=%ux%u font=%s %u color=%u text=%s", address, region, width, height,
             font8, font_size, color, text8);
    return RET_SUCCESS;
}
