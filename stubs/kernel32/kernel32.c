/* Stand-in for the two INI functions of Windows' KERNEL32.DLL that PELROTEC declares
   (ZALBEFENStart: GetPrivateProfileString, WritePrivateProfileString), which have no host on
   Linux. Mono loads this library for KERNEL32.DLL through the dllmap in PELROTEC.dll.config.
   As on Windows, section and key names are matched without regard to case and with the blanks
   around them dropped, values are trimmed (and a pair of quotes around one removed), a missing
   key gives the default without its trailing blanks, and writing adds the section or the key
   where it is missing. Strings are UTF-8; a '\' in the file name stands for '/'. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = '\0';
    return s;
}

/* Reads the file into a NULL-ended array of lines (without their line ends); NULL if unreadable. */
static char **read_lines(const char *name, int *count)
{
    char path[4096], buf[4096], **lines = NULL;
    FILE *f;
    int n = 0;
    snprintf(path, sizeof path, "%s", name);
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    *count = 0;
    if ((f = fopen(path, "r")) == NULL) return NULL;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = '\0';
        lines = realloc(lines, (n + 2) * sizeof *lines);
        lines[n++] = strdup(buf);
    }
    fclose(f);
    if (lines) lines[n] = NULL;
    *count = n;
    return lines;
}

static void free_lines(char **lines, int n)
{
    for (int i = 0; i < n; i++) free(lines[i]);
    free(lines);
}

/* Is line i the header of section app? */
static int is_section(const char *line, const char *app, int *header)
{
    char buf[4096], *s, *e;
    snprintf(buf, sizeof buf, "%s", line);
    s = trim(buf);
    *header = (*s == '[' && (e = strchr(s, ']')) != NULL);
    if (!*header) return 0;
    *e = '\0';
    return strcasecmp(trim(s + 1), app) == 0;
}

/* If line is "key = value" for the given key, copies the trimmed value to out. */
static int is_key(const char *line, const char *key, char *out, size_t size)
{
    char buf[4096], *eq, *v;
    size_t n;
    snprintf(buf, sizeof buf, "%s", line);
    if ((eq = strchr(buf, '=')) == NULL) return 0;
    *eq = '\0';
    if (strcasecmp(trim(buf), key) != 0) return 0;
    v = trim(eq + 1);
    n = strlen(v);
    if (n >= 2 && (v[0] == '"' || v[0] == '\'') && v[n - 1] == v[0]) { v[n - 1] = '\0'; v++; }
    if (out) snprintf(out, size, "%s", v);
    return 1;
}

int GetPrivateProfileString(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    char val[4096], want_key[4096], want_app[4096];
    int n, header, in = 0, found = 0;
    char **lines;
    if (ret == NULL || size <= 0) return 0;
    snprintf(want_app, sizeof want_app, "%s", app ? app : "");
    snprintf(want_key, sizeof want_key, "%s", key ? key : "");
    lines = read_lines(file, &n);
    for (int i = 0; i < n && !found; i++) {
        int match = is_section(lines[i], trim(want_app), &header);
        if (header) in = match;
        else if (in) found = is_key(lines[i], trim(want_key), val, sizeof val);
    }
    if (lines) free_lines(lines, n);
    if (!found) {
        snprintf(val, sizeof val, "%s", def ? def : "");
        n = (int)strlen(val);
        while (n > 0 && val[n - 1] == ' ') val[--n] = '\0';
    }
    snprintf(ret, (size_t)size, "%s", val);
    return (int)strlen(ret);
}

int WritePrivateProfileString(const char *app, const char *key, const char *value, const char *file)
{
    char path[4096], a[4096], k[4096];
    int n, header, in = 0, sect = -1, last = -1, hit = -1;
    char **lines;
    FILE *f;
    if (app == NULL || key == NULL || value == NULL) return 0;
    snprintf(a, sizeof a, "%s", app);
    snprintf(k, sizeof k, "%s", key);
    lines = read_lines(file, &n);
    /* sect: the section's header; last: its last non-blank line, after which a new key goes. */
    for (int i = 0; i < n && hit < 0; i++) {
        int match = is_section(lines[i], trim(a), &header);
        if (header) { in = match; if (match && sect < 0) sect = last = i; }
        else if (in) {
            if (is_key(lines[i], trim(k), NULL, 0)) hit = i;
            else if (strspn(lines[i], " \t") < strlen(lines[i])) last = i;
        }
    }
    snprintf(path, sizeof path, "%s", file);
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    if ((f = fopen(path, "w")) == NULL) { if (lines) free_lines(lines, n); return 0; }
    for (int i = 0; i < n; i++) {
        if (i == hit) fprintf(f, "%s=%s\r\n", trim(k), value);
        else fprintf(f, "%s\r\n", lines[i]);
        if (hit < 0 && i == last) fprintf(f, "%s=%s\r\n", trim(k), value);
    }
    if (sect < 0) fprintf(f, "[%s]\r\n%s=%s\r\n", trim(a), trim(k), value);
    fclose(f);
    if (lines) free_lines(lines, n);
    return 1;
}
