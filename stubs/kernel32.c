/*
 * Stand-in for the Windows kernel32 entries that Module1 declares and the program calls:
 * GetPrivateProfileStringW, WritePrivateProfileStringW and GetSystemTime.
 * Built by the project file into libkernel32.so beside the exe, where Mono finds it for
 * both "kernel32" and "kernel32.dll". Mono hands VB's ByVal String of a Declare as a UTF-8
 * char* and copies the buffer back, so the strings here are plain char*.
 * The INI file is a real one: [Section] lines and key=value lines; "\" in a path counts as
 * the separator, as on Windows.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <stdint.h>
#include <time.h>
#include <sys/time.h>

typedef struct {
    uint16_t wYear, wMonth, wDayOfWeek, wDay, wHour, wMinute, wSecond, wMilliseconds;
} SYSTEMTIME;

static char *unix_path(const char *path) {
    char *p = strdup(path ? path : "");
    for (char *c = p; *c; c++) if (*c == '\\') *c = '/';
    return p;
}

static char *trim(char *s) {
    while (*s == ' ' || *s == '\t') s++;
    size_t n = strlen(s);
    while (n > 0 && (s[n - 1] == ' ' || s[n - 1] == '\t' || s[n - 1] == '\r' || s[n - 1] == '\n')) s[--n] = 0;
    return s;
}

/* The whole file as an array of lines (without line ends). */
static char **read_lines(const char *path, int *count) {
    *count = 0;
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    char **lines = NULL;
    int cap = 0;
    char *line = NULL;
    size_t len = 0;
    ssize_t n;
    while ((n = getline(&line, &len, f)) != -1) {
        while (n > 0 && (line[n - 1] == '\n' || line[n - 1] == '\r')) line[--n] = 0;
        if (*count == cap) { cap = cap ? cap * 2 : 16; lines = realloc(lines, cap * sizeof(char *)); }
        lines[(*count)++] = strdup(line);
    }
    free(line);
    fclose(f);
    return lines;
}

static void free_lines(char **lines, int count) {
    for (int i = 0; i < count; i++) free(lines[i]);
    free(lines);
}

/* Is this line "[section]"? */
static int is_section(const char *line, const char *section) {
    char *copy = strdup(line), *t = trim(copy);
    int result = 0;
    size_t n = strlen(t);
    if (n >= 2 && t[0] == '[' && t[n - 1] == ']') {
        t[n - 1] = 0;
        result = section == NULL || strcasecmp(trim(t + 1), section) == 0;
    }
    free(copy);
    return result;
}

/* The value of "key=value", or NULL when the line holds another key. */
static const char *key_value(const char *line, const char *key) {
    const char *eq = strchr(line, '=');
    if (!eq) return NULL;
    char *name = strndup(line, eq - line);
    int same = strcasecmp(trim(name), key) == 0;
    free(name);
    if (!same) return NULL;
    eq++;
    while (*eq == ' ' || *eq == '\t') eq++;
    return eq;
}

static size_t utf8_chars(const char *s, size_t bytes) {
    size_t n = 0;
    for (size_t i = 0; i < bytes; i++) if ((s[i] & 0xC0) != 0x80) n++;
    return n;
}

int GetPrivateProfileStringW(const char *app, const char *key, const char *def, char *ret, int size, const char *file) {
    if (!ret || size <= 0) return 0;
    char *path = unix_path(file);
    int count;
    char **lines = read_lines(path, &count);
    free(path);
    const char *value = def ? def : "";
    char *found = NULL;
    int in_section = 0;
    for (int i = 0; i < count && !found; i++) {
        if (is_section(lines[i], NULL)) { in_section = is_section(lines[i], app); continue; }
        const char *v = in_section ? key_value(lines[i], key) : NULL;
        if (v) { found = strdup(v); trim(found); }
    }
    if (found) value = found;
    size_t n = strlen(value);
    if (n > (size_t)size - 1) {
        n = size - 1;
        while (n > 0 && (value[n] & 0xC0) == 0x80) n--; /* do not cut a character in two */
    }
    memcpy(ret, value, n);
    ret[n] = 0;
    size_t chars = utf8_chars(ret, n);
    free(found);
    free_lines(lines, count);
    return (int)chars;
}

int WritePrivateProfileStringW(const char *app, const char *key, const char *value, const char *file) {
    if (!app || !key) return 0;
    char *path = unix_path(file);
    int count;
    char **lines = read_lines(path, &count);
    int section_at = -1, key_at = -1, section_end = count;
    for (int i = 0; i < count; i++) {
        if (is_section(lines[i], NULL)) {
            if (section_at >= 0) { section_end = i; break; }
            if (is_section(lines[i], app)) section_at = i;
        } else if (section_at >= 0 && key_at < 0 && key_value(lines[i], key)) {
            key_at = i;
        }
    }
    FILE *f = fopen(path, "wb");
    free(path);
    if (!f) { free_lines(lines, count); return 0; }
    const char *v = value ? value : "";
    /* drop blank lines at the end of the section, so a new key follows the last one */
    int insert_at = section_end;
    while (section_at >= 0 && insert_at > section_at + 1 && *trim(lines[insert_at - 1]) == 0) insert_at--;
    for (int i = 0; i < count; i++) {
        if (i == insert_at && section_at >= 0 && key_at < 0) fprintf(f, "%s=%s\r\n", key, v);
        if (i == key_at) fprintf(f, "%s=%s\r\n", key, v);
        else fprintf(f, "%s\r\n", lines[i]);
    }
    if (section_at < 0) fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, v);
    else if (key_at < 0 && insert_at == count) fprintf(f, "%s=%s\r\n", key, v);
    fclose(f);
    free_lines(lines, count);
    return 1;
}

void GetSystemTime(SYSTEMTIME *st) {
    struct timeval tv;
    gettimeofday(&tv, NULL);
    struct tm utc;
    gmtime_r(&tv.tv_sec, &utc);
    st->wYear = utc.tm_year + 1900;
    st->wMonth = utc.tm_mon + 1;
    st->wDayOfWeek = utc.tm_wday;
    st->wDay = utc.tm_mday;
    st->wHour = utc.tm_hour;
    st->wMinute = utc.tm_min;
    st->wSecond = utc.tm_sec;
    st->wMilliseconds = tv.tv_usec / 1000;
}
