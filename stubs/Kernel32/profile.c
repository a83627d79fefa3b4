/* Stand-in for Kernel32's profile-string calls (GetPrivateProfileStringA, WritePrivateProfileStringA),
 * which the program declares in RVProc.vb; App.config maps "Kernel32" onto this library.
 * Sections and keys are matched without regard to case; the value is written into the caller's
 * buffer followed by a NUL, or the default when the file, section or key is missing; an empty key
 * gives every key name of the section, each followed by a NUL. A write creates the file, the section
 * and the key as needed. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = '\0';
    return s;
}

/* Reads the whole file into *lines, one string a line without its line end; returns the count. */
static int read_lines(const char *file, char ***lines)
{
    FILE *f = fopen(file, "rb");
    char buf[4096];
    int n = 0;
    *lines = NULL;
    if (!f) return -1;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = '\0';
        *lines = realloc(*lines, (n + 1) * sizeof **lines);
        (*lines)[n++] = strdup(buf);
    }
    fclose(f);
    return n;
}

/* The section's name when the line is a section header, else NULL. */
static char *section_of(char *line)
{
    char *s = trim(line), *e;
    if (*s != '[' || !(e = strchr(s, ']'))) return NULL;
    *e = '\0';
    return trim(s + 1);
}

/* The key of a "key=value" line, with *value set after the '='; NULL for other lines. */
static char *key_of(char *line, char **value)
{
    char *eq = strchr(line, '=');
    if (!eq || *trim(line) == ';') return NULL;
    *eq = '\0';
    *value = trim(eq + 1);
    return trim(line);
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *ret, short size, const char *file)
{
    char **lines, *value, *k, *s, copy[4096];
    int n = read_lines(file, &lines), i, in = 0, len = 0, found = 0;
    const char *result = def ? def : "";
    if (size <= 0) return 0;
    for (i = 0; i < n; i++) {
        strcpy(copy, lines[i]);
        if ((s = section_of(copy))) { in = strcasecmp(s, app) == 0; continue; }
        strcpy(copy, lines[i]);
        if (!in || !(k = key_of(copy, &value))) continue;
        if (key == NULL || *key == '\0') {
            int kl = strlen(k);
            if (len + kl + 1 < size - 1) { memcpy(ret + len, k, kl + 1); len += kl + 1; }
            found = 1;
        } else if (strcasecmp(k, key) == 0) {
            memmove(copy, value, strlen(value) + 1);
            result = copy;
            break;
        }
    }
    for (i = 0; i < n; i++) free(lines[i]);
    free(lines);
    if (found) { ret[len] = '\0'; return len; }
    if (key == NULL || *key == '\0') { ret[0] = ret[1] = '\0'; return 0; }
    len = strlen(result);
    if (len > size - 1) len = size - 1;
    memcpy(ret, result, len);
    ret[len] = '\0';
    return len;
}

long WritePrivateProfileStringA(const char *app, const char *key, const char *val, const char *file)
{
    char **lines, *value, *k, *s, copy[4096];
    int n = read_lines(file, &lines), i, in = 0, section = -1, last = -1, at = -1;
    FILE *f;
    if (n < 0) n = 0;
    for (i = 0; i < n; i++) {
        strcpy(copy, lines[i]);
        if ((s = section_of(copy))) {
            in = strcasecmp(s, app) == 0;
            if (in && section < 0) section = last = i;
            continue;
        }
        if (!in) continue;
        if (*trim(strcpy(copy, lines[i]))) last = i;
        strcpy(copy, lines[i]);
        if ((k = key_of(copy, &value)) && strcasecmp(k, key) == 0) { at = i; break; }
    }
    if (!(f = fopen(file, "wb"))) return 0;
    for (i = 0; i < n; i++) {
        if (i == at) fprintf(f, "%s=%s\r\n", key, val);
        else fprintf(f, "%s\r\n", lines[i]);
        if (at < 0 && i == last) fprintf(f, "%s=%s\r\n", key, val);
        free(lines[i]);
    }
    if (section < 0) fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, val);
    free(lines);
    return fclose(f) == 0;
}
