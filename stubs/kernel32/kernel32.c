/* Stand-in for the two Windows kernel32 profile (INI) functions that INIControl declares.
   Mono has no kernel32: the build compiles this file to libkernel32.so, which Mono loads for
   Lib "kernel32". Win32 semantics: a missing key gives the default, a null key deletes the
   section, a null value deletes the key, and writing creates the file. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct { char *text; size_t len; } Buf;

static void add(Buf *b, const char *s, size_t n) {
    b->text = realloc(b->text, b->len + n + 1);
    memcpy(b->text + b->len, s, n);
    b->len += n;
    b->text[b->len] = 0;
}

/* Trims spaces and tabs at both ends of s[0..n) and gives the start and the new length. */
static const char *trim(const char *s, size_t *n) {
    while (*n && (*s == ' ' || *s == '\t')) { s++; (*n)--; }
    while (*n && (s[*n - 1] == ' ' || s[*n - 1] == '\t' || s[*n - 1] == '\r')) (*n)--;
    return s;
}

static int same(const char *a, size_t n, const char *b) {
    return strlen(b) == n && strncasecmp(a, b, n) == 0;
}

static char *read_all(const char *path) {
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    long n = ftell(f);
    fseek(f, 0, SEEK_SET);
    char *s = malloc(n + 1);
    s[fread(s, 1, n, f)] = 0;
    fclose(f);
    return s;
}

/* Walks the lines of the file. For each line it reports the section it is in, and for a
   "key=value" line the key and value (trimmed). */
typedef struct {
    const char *line; size_t linelen;
    const char *sec; size_t seclen; int header;
    const char *key; size_t keylen;
    const char *val; size_t vallen;
} Line;

static const char *next_line(const char *p, Line *l) {
    if (!*p) return NULL;
    const char *end = strchr(p, '\n');
    size_t n = end ? (size_t)(end - p) : strlen(p);
    l->line = p; l->linelen = end ? n + 1 : n;
    l->header = 0; l->key = NULL;
    size_t tn = n;
    const char *t = trim(p, &tn);
    if (tn && t[0] == '[') {
        const char *close = memchr(t, ']', tn);
        if (close) { l->sec = t + 1; l->seclen = close - t - 1; l->header = 1; }
    } else if (tn && t[0] != ';') {
        const char *eq = memchr(t, '=', tn);
        if (eq) {
            l->keylen = eq - t; l->key = trim(t, &l->keylen);
            l->vallen = tn - (eq - t) - 1; l->val = trim(eq + 1, &l->vallen);
        }
    }
    return p + l->linelen;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                             char *ret, unsigned size, const char *file) {
    const char *value = def ? def : "";
    size_t vlen = strlen(value);
    char *text = file ? read_all(file) : NULL;
    if (text && app && key) {
        Line l = {0};
        const char *p = text;
        int in = 0;
        while ((p = next_line(p, &l))) {
            if (l.header) in = same(l.sec, l.seclen, app);
            else if (in && l.key && same(l.key, l.keylen, key)) { value = l.val; vlen = l.vallen; break; }
        }
    }
    if (size == 0) { free(text); return 0; }
    if (vlen > size - 1) vlen = size - 1;
    memmove(ret, value, vlen);
    ret[vlen] = 0;
    free(text);
    return (int)vlen;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *str, const char *file) {
    if (!app || !file) return 0;
    char *text = read_all(file);
    Buf out = {0};
    Line l = {0};
    const char *p = text ? text : "";
    int in = 0, seen = 0, done = 0;
    add(&out, "", 0);
    while ((p = next_line(p, &l))) {
        if (l.header) {
            if (in && !done && key && str) {   /* key not found in its section: add it at the end */
                add(&out, key, strlen(key)); add(&out, "=", 1); add(&out, str, strlen(str)); add(&out, "\n", 1);
                done = 1;
            }
            in = same(l.sec, l.seclen, app);
            seen |= in;
        }
        if (in && !key) continue;                 /* deleting the section */
        if (in && l.key && same(l.key, l.keylen, key)) {
            if (str && !done) {
                add(&out, key, strlen(key)); add(&out, "=", 1); add(&out, str, strlen(str)); add(&out, "\n", 1);
            }
            done = 1;
            continue;
        }
        add(&out, l.line, l.linelen);
        if (l.linelen && l.line[l.linelen - 1] != '\n') add(&out, "\n", 1);
    }
    if (key && str && !done) {
        if (!seen) { add(&out, "[", 1); add(&out, app, strlen(app)); add(&out, "]\n", 2); }
        add(&out, key, strlen(key)); add(&out, "=", 1); add(&out, str, strlen(str)); add(&out, "\n", 1);
    }
    FILE *f = fopen(file, "wb");
    if (f) { fwrite(out.text, 1, out.len, f); fclose(f); }
    free(text); free(out.text);
    return f != NULL;
}
