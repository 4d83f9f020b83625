/* Stand-in for the three kernel32 private-profile (INI) calls that Module1 declares, which only
 * Windows has. Built into libkernel32.so beside the program, where Mono looks for "kernel32" and
 * "KERNEL32.DLL". As on Windows: [section] and key=value lines, names matched ignoring case,
 * the default for a missing file, section or key, a write that creates or replaces, a null key
 * that deletes the section, a null value that deletes the key. "\" in a path is a folder
 * separator. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\') *c = '/';
    return p;
}

static char *read_file(const char *path)
{
    char *name = unix_path(path), *text = NULL;
    FILE *f = fopen(name, "rb");
    free(name);
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    fseek(f, 0, SEEK_SET);
    text = calloc(n + 1, 1);
    if (fread(text, 1, n, f) != (size_t)n) n = 0;
    text[n] = 0;
    fclose(f);
    return text;
}

/* Trims the line [*s, *e) of blanks at both ends. */
static void trim(const char **s, const char **e)
{
    while (*s < *e && isspace((unsigned char)**s)) (*s)++;
    while (*e > *s && isspace((unsigned char)(*e)[-1])) (*e)--;
}

static int same(const char *s, const char *e, const char *name)
{
    return (size_t)(e - s) == strlen(name) && strncasecmp(s, name, e - s) == 0;
}

/* Reads one line at *pos: its trimmed text, whether it is a [section] header, and for a
 * key=value line where the key ends and the value starts. Returns 0 at the end. */
typedef struct { const char *start, *end, *s, *e, *eq; int section; } line_t;

static int next_line(const char **pos, line_t *l)
{
    if (!**pos) return 0;
    l->start = *pos;
    l->end = strchr(*pos, '\n');
    if (!l->end) l->end = *pos + strlen(*pos);
    *pos = *l->end ? l->end + 1 : l->end;
    l->s = l->start;
    l->e = l->end;
    trim(&l->s, &l->e);
    l->section = l->e - l->s >= 2 && *l->s == '[' && l->e[-1] == ']';
    if (l->section) { l->s++; l->e--; trim(&l->s, &l->e); }
    l->eq = l->section ? NULL : memchr(l->s, '=', l->e - l->s);
    return 1;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *buf, int size, const char *file)
{
    char *text = read_file(file);
    const char *pos = text ? text : "", *value = def ? def : "", *value_end = value + strlen(value);
    line_t l;
    int in_section = 0, n;
    while (next_line(&pos, &l)) {
        if (l.section) { in_section = same(l.s, l.e, app); continue; }
        const char *ks = l.s, *ke = l.eq;
        if (!in_section || !ke) continue;
        trim(&ks, &ke);
        if (same(ks, ke, key)) {
            value = l.eq + 1;
            value_end = l.e;
            trim(&value, &value_end);
            break;
        }
    }
    if (size <= 0) { free(text); return 0; }
    n = value_end - value < size - 1 ? (int)(value_end - value) : size - 1;
    memcpy(buf, value, n);
    buf[n] = 0;
    free(text);
    return n;
}

int GetPrivateProfileSectionNamesA(char *buf, int size, const char *file)
{
    char *text = read_file(file);
    const char *pos = text ? text : "";
    line_t l;
    int n = 0;
    if (size < 2) { free(text); return 0; }
    while (next_line(&pos, &l)) {
        if (!l.section) continue;
        int len = l.e - l.s;
        if (n + len + 2 > size) { n = size - 2; break; }
        memcpy(buf + n, l.s, len);
        n += len;
        buf[n++] = 0;
    }
    buf[n] = 0;
    free(text);
    return n;
}

/* Puts text into out at position at, moving what follows. */
static void splice(char *out, size_t *len, size_t at, const char *text)
{
    size_t n = strlen(text);
    memmove(out + at + n, out + at, *len - at);
    memcpy(out + at, text, n);
    *len += n;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char *text = read_file(file), *out, *name, *entry = NULL;
    const char *pos = text ? text : "";
    size_t len = 0, insert = 0;
    line_t l;
    int in_section = 0, found = 0, done = !key || !value;
    if (!done) {
        entry = malloc(strlen(key) + strlen(value) + 4);
        sprintf(entry, "%s=%s\r\n", key, value);
    }
    out = malloc(strlen(pos) + strlen(app) + (entry ? strlen(entry) : 0) + 8);
    while (next_line(&pos, &l)) {
        if (l.section) {
            /* A new key goes after the last line of its section that is not blank. */
            if (in_section && !done) { splice(out, &len, insert, entry); done = 1; }
            in_section = same(l.s, l.e, app);
            found |= in_section;
        }
        if (in_section && !key) continue;
        if (in_section && !l.section && l.eq && !(done && value)) {
            const char *ks = l.s, *ke = l.eq;
            trim(&ks, &ke);
            if (same(ks, ke, key)) {
                if (value) { splice(out, &len, len, entry); insert = len; }
                done = 1;
                continue;
            }
        }
        memcpy(out + len, l.start, l.end - l.start);
        len += l.end - l.start;
        if (*l.end) out[len++] = '\n';
        else if (l.end > l.start) { out[len++] = '\r'; out[len++] = '\n'; }
        if (in_section && l.e > l.s) insert = len;
    }
    if (!done) {
        if (!found) { len += sprintf(out + len, "[%s]\r\n", app); insert = len; }
        splice(out, &len, insert, entry);
    }
    name = unix_path(file);
    FILE *f = fopen(name, "wb");
    free(name);
    free(text);
    free(entry);
    if (f) { fwrite(out, 1, len, f); fclose(f); }
    free(out);
    return f != NULL;
}
