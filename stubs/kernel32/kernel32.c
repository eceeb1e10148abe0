/* Stand-in for the kernel32 functions that BEES calls (LibraryIni.vb), for running under Mono on
 * Linux. BEES.exe.config maps "kernel32" to the shared library built from this file.
 * The INI functions really read and write INI files, as the Win32 API does for a named key. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define MAXLINE 4096

/* Windows path -> real path: backslashes become slashes. */
static char *real_path(const char *p)
{
    char *r = strdup(p), *c;
    for (c = r; *c; c++)
        if (*c == '\\') *c = '/';
    return r;
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* If line is "[name]", returns name (trimmed), else NULL. */
static char *section_of(char *line)
{
    char *s = trim(line), *e;
    if (*s != '[' || !(e = strchr(s, ']'))) return NULL;
    *e = 0;
    return trim(s + 1);
}

/* If line is "key=value", splits it and returns the key (trimmed), else NULL. */
static char *key_of(char *line, char **value)
{
    char *eq = strchr(line, '=');
    if (!eq || *trim(line) == ';') return NULL;
    *eq = 0;
    *value = trim(eq + 1);
    return trim(line);
}

/* Copies at most size-1 bytes, not splitting a UTF-8 character. Mono passes strings as UTF-8,
 * so the length returned is counted in the caller's characters (UTF-16 units), not in bytes. */
static unsigned copy_out(const char *v, char *out, unsigned size)
{
    size_t n = strlen(v), i;
    unsigned chars = 0;
    if (size == 0) return 0;
    if (n > size - 1)
        for (n = size - 1; n > 0 && ((unsigned char)v[n] & 0xC0) == 0x80; n--);
    memcpy(out, v, n);
    out[n] = 0;
    for (i = 0; i < n; i++)
        if (((unsigned char)v[i] & 0xC0) != 0x80) chars += ((unsigned char)v[i] >= 0xF0) ? 2 : 1;
    return chars;
}

unsigned GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                  char *out, unsigned size, const char *file)
{
    char line[MAXLINE], buf[MAXLINE], *path = real_path(file), *name, *value;
    int in_section = 0;
    unsigned n;
    FILE *f = fopen(path, "r");
    free(path);
    if (f && app && key) {
        while (fgets(line, sizeof line, f)) {
            if ((name = section_of(strcpy(buf, line))) != NULL) {
                in_section = strcasecmp(name, app) == 0;
                continue;
            }
            if (in_section && (name = key_of(line, &value)) && strcasecmp(name, key) == 0) {
                size_t l = strlen(value);
                if (l >= 2 && (value[0] == '"' || value[0] == '\'') && value[l - 1] == value[0]) {
                    value[l - 1] = 0;
                    value++;
                }
                fclose(f);
                return copy_out(value, out, size);
            }
        }
    }
    if (f) fclose(f);
    /* Not found: the default, without its trailing spaces. */
    strncpy(buf, def ? def : "", sizeof buf - 1);
    buf[sizeof buf - 1] = 0;
    n = (unsigned)strlen(buf);
    while (n > 0 && buf[n - 1] == ' ') buf[--n] = 0;
    return copy_out(buf, out, size);
}

/* key NULL deletes the section, value NULL deletes the key; otherwise the key is set, and the
 * section and the file are created when missing. Returns nonzero on success. */
int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char line[MAXLINE], buf[MAXLINE], *path = real_path(file), *name, *v;
    char *text = NULL;
    size_t len = 0;
    int in_section = 0, done = 0, ok;
    FILE *out, *f;

    if (!app) { free(path); return 0; }
    out = open_memstream(&text, &len);
    f = fopen(path, "r");
    while (f && fgets(line, sizeof line, f)) {
        if ((name = section_of(strcpy(buf, line))) != NULL) {
            if (in_section && !done && key && value) {
                fprintf(out, "%s=%s\n", key, value);
                done = 1;
            }
            in_section = strcasecmp(name, app) == 0;
            if (in_section && !key) continue;
        } else if (in_section) {
            if (!key) continue;
            strcpy(buf, line);
            if ((name = key_of(buf, &v)) && strcasecmp(name, key) == 0) {
                if (value && !done) fprintf(out, "%s=%s\n", key, value);
                done = 1;
                continue;
            }
        }
        fputs(line, out);
        if (line[strlen(line) - 1] != '\n') fputc('\n', out);
    }
    if (f) fclose(f);
    if (!done && key && value) {
        if (!in_section) fprintf(out, "[%s]\n", app);
        fprintf(out, "%s=%s\n", key, value);
    }
    fclose(out);
    f = fopen(path, "w");
    free(path);
    ok = f && fwrite(text, 1, len, f) == len;
    if (f && fclose(f) != 0) ok = 0;
    free(text);
    return ok;
}
