/* Stand-in for the two kernel32 INI functions that mdlCommon declares (GetPrivateProfileStringA,
 * WritePrivateProfileStringA), built as libkernel32.so so that Mono finds it for Lib "kernel32".
 * Sections and keys match case-insensitively, CRLF and LF files are read, backslashes in paths
 * become slashes, and writes are made with CRLF as Windows makes them. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

#define MAXLINES 4096
#define MAXLINE 4096

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = '\0';
    return s;
}

static void unix_path(const char *in, char *out, size_t size)
{
    size_t i;
    for (i = 0; in[i] && i < size - 1; i++) out[i] = in[i] == '\\' ? '/' : in[i];
    out[i] = '\0';
}

/* Reads the file into lines without their line ends; returns the count, or -1 without a file. */
static int read_lines(const char *file, char **lines)
{
    char path[MAXLINE], buf[MAXLINE];
    int n = 0;
    FILE *f;
    unix_path(file, path, sizeof path);
    if (!(f = fopen(path, "r"))) return -1;
    while (n < MAXLINES && fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = '\0';
        lines[n++] = strdup(buf);
    }
    fclose(f);
    return n;
}

/* The section header's line, or -1. */
static int find_section(char **lines, int n, const char *section)
{
    int i;
    for (i = 0; i < n; i++) {
        char tmp[MAXLINE], *t;
        strcpy(tmp, lines[i]);
        t = trim(tmp);
        if (*t == '[' && t[strlen(t) - 1] == ']') {
            t[strlen(t) - 1] = '\0';
            if (strcasecmp(trim(t + 1), section) == 0) return i;
        }
    }
    return -1;
}

/* The key's line within the section starting at line sec, or -1; *end is the section's end. */
static int find_key(char **lines, int n, int sec, const char *key, int *end)
{
    int i;
    *end = sec + 1;
    for (i = sec + 1; i < n; i++) {
        char tmp[MAXLINE], *t, *eq;
        strcpy(tmp, lines[i]);
        t = trim(tmp);
        if (*t == '[') break;
        if ((eq = strchr(t, '=')) != NULL) {
            *eq = '\0';
            if (strcasecmp(trim(t), key) == 0) return i;
        }
        if (*t) *end = i + 1;
    }
    return -1;
}

static void free_lines(char **lines, int n)
{
    while (n > 0) free(lines[--n]);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *ret, int size, const char *file)
{
    char *lines[MAXLINES], value[MAXLINE];
    int n = read_lines(file, lines), sec, k, end, len;
    strncpy(value, def ? def : "", sizeof value - 1);
    value[sizeof value - 1] = '\0';
    if (n >= 0) {
        if ((sec = find_section(lines, n, section)) >= 0 &&
            (k = find_key(lines, n, sec, key, &end)) >= 0)
            strcpy(value, trim(strchr(lines[k], '=') + 1));
        free_lines(lines, n);
    }
    if (size <= 0) return 0;
    len = (int)strlen(value);
    if (len > size - 1) len = size - 1;
    memcpy(ret, value, len);
    ret[len] = '\0';
    return len;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char *lines[MAXLINES + 2], path[MAXLINE], entry[MAXLINE];
    int n = read_lines(file, lines), sec, k, end, i;
    FILE *f;
    if (n < 0) n = 0;
    snprintf(entry, sizeof entry, "%s=%s", key, value ? value : "");
    if ((sec = find_section(lines, n, section)) < 0) {
        snprintf(path, sizeof path, "[%s]", section);
        lines[n++] = strdup(path);
        lines[n++] = strdup(entry);
    } else if ((k = find_key(lines, n, sec, key, &end)) >= 0) {
        free(lines[k]);
        lines[k] = strdup(entry);
    } else {
        memmove(&lines[end + 1], &lines[end], (n - end) * sizeof *lines);
        lines[end] = strdup(entry);
        n++;
    }
    unix_path(file, path, sizeof path);
    if (!(f = fopen(path, "w"))) { free_lines(lines, n); return 0; }
    for (i = 0; i < n; i++) fprintf(f, "%s\r\n", lines[i]);
    fclose(f);
    free_lines(lines, n);
    return 1;
}
