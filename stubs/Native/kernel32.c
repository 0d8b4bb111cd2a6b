/* Stand-in for KERNEL32.DLL's INI calls (GetPrivateProfileString, WritePrivateProfileString) under
 * Mono on Linux. Mono hands the strings over as UTF-8 (CharSet Ansi and Auto alike); the INI file
 * may be Shift-JIS (CP932, as Windows wrote it) or UTF-8, and is read and written back in its own
 * encoding (a new or all-ASCII file is written as CP932). Sections and keys match case-insensitively.
 * Built as libkernel32.so; dllmap.config maps KERNEL32.DLL to it (Mono's own config sends kernel32
 * to __Internal). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <iconv.h>
#include "vbstr.h"

typedef struct { char *s; size_t n, cap; } buf;

static void put(buf *b, const char *s, size_t n)
{
    if (b->n + n + 1 > b->cap) { b->cap = (b->n + n + 1) * 2; b->s = realloc(b->s, b->cap); }
    memcpy(b->s + b->n, s, n); b->n += n; b->s[b->n] = 0;
}

static int valid_utf8(const unsigned char *s, size_t n, int *ascii)
{
    size_t i = 0; *ascii = 1;
    while (i < n) {
        int k = s[i] < 0x80 ? 0 : (s[i] & 0xE0) == 0xC0 ? 1 : (s[i] & 0xF0) == 0xE0 ? 2 : (s[i] & 0xF8) == 0xF0 ? 3 : -1;
        if (k < 0) return 0;
        if (k) *ascii = 0;
        if (k && i + k >= n) return 0;
        for (int j = 1; j <= k; j++) if ((s[i + j] & 0xC0) != 0x80) return 0;
        i += k + 1;
    }
    return 1;
}

static char *conv(const char *to, const char *from, const char *s, size_t n, size_t *outn)
{
    iconv_t cd = iconv_open(to, from);
    size_t cap = n * 4 + 4, left = cap;
    char *out = malloc(cap), *o = out, *in = (char *)s;
    if (cd == (iconv_t)-1) { memcpy(out, s, n); *outn = n; return out; }
    while (n && iconv(cd, &in, &n, &o, &left) == (size_t)-1) { *o++ = '?'; left--; in++; n--; }
    iconv_close(cd);
    *outn = o - out;
    return out;
}

static void fixpath(char *p) { for (; *p; p++) if (*p == '\\') *p = '/'; }

/* Reads the file into UTF-8 text; tells the file's encoding, BOM and line end. */
static buf load(const char *path, int *sjis, int *bom, int *crlf, int *exists)
{
    buf b = {0};
    char *p = strdup(path); fixpath(p);
    FILE *f = fopen(p, "rb"); free(p);
    *sjis = 1; *bom = 0; *crlf = 1; *exists = f != NULL;
    put(&b, "", 0);
    if (!f) return b;
    buf raw = {0}; char tmp[4096]; size_t r;
    put(&raw, "", 0);
    while ((r = fread(tmp, 1, sizeof tmp, f)) > 0) put(&raw, tmp, r);
    fclose(f);
    char *s = raw.s; size_t n = raw.n; int ascii;
    if (n >= 3 && !memcmp(s, "\xEF\xBB\xBF", 3)) { *bom = 1; s += 3; n -= 3; }
    if (*bom || (valid_utf8((unsigned char *)s, n, &ascii) && !ascii)) { *sjis = 0; put(&b, s, n); }
    else { size_t m; char *u = conv("UTF-8", "CP932", s, n, &m); put(&b, u, m); free(u); }
    *crlf = n == 0 || strstr(raw.s, "\r\n") != NULL || strchr(raw.s, '\n') == NULL;
    free(raw.s);
    return b;
}

/* One line of the text: [start, end) without the line end; returns the next line's start. */
static char *line(char *s, char **end)
{
    char *e = s; while (*e && *e != '\n') e++;
    *end = (e > s && e[-1] == '\r') ? e - 1 : e;
    return *e ? e + 1 : e;
}

static void trim(char **a, char **b)
{
    while (*a < *b && (**a == ' ' || **a == '\t')) (*a)++;
    while (*b > *a && ((*b)[-1] == ' ' || (*b)[-1] == '\t')) (*b)--;
}

static int same(const char *a, const char *b, size_t bn) { return strlen(a) == bn && !strncasecmp(a, b, bn); }

/* Is this line "[name]"? Gives the name. */
static int section(char *s, char *e, char **na, char **ne)
{
    trim(&s, &e);
    if (e - s < 2 || *s != '[') return 0;
    char *c = memchr(s, ']', e - s); if (!c) return 0;
    *na = s + 1; *ne = c; trim(na, ne);
    return 1;
}

/* Is this line "key=value"? Gives key and value. */
static int keyval(char *s, char *e, char **ka, char **ke, char **va, char **ve)
{
    char *q = memchr(s, '=', e - s);
    if (!q) return 0;
    *ka = s; *ke = q; trim(ka, ke);
    *va = q + 1; *ve = e; trim(va, ve);
    return *ke > *ka;
}

/* Copies at most size-1 bytes (whole UTF-8 characters) and a NUL; gives the count copied. */
static int out(char *dst, int size, const char *s, size_t n)
{
    if (!dst || size <= 0) return 0;
    if (n > (size_t)size - 1) { n = size - 1; while (n && ((unsigned char)s[n] & 0xC0) == 0x80) n--; }
    memcpy(dst, s, n); dst[n] = 0;
    return (int)n;
}

int GetPrivateProfileString(const char *app, const char *key, const char *def, char *ret, int size, const char *file)
{
    int sjis, bom, crlf, exists;
    buf b = load(file ? file : "", &sjis, &bom, &crlf, &exists);
    buf list = {0}; put(&list, "", 0);
    int in = 0, found = 0; char *va = NULL, *ve = NULL;
    for (char *s = b.s, *e, *nx; *s && !found; s = nx) {
        nx = line(s, &e);
        char *a, *z, *ka, *ke;
        if (section(s, e, &a, &z)) {
            in = app && same(app, a, z - a);
            if (!app) { put(&list, a, z - a); put(&list, "", 1); }
        } else if (in && keyval(s, e, &ka, &ke, &va, &ve)) {
            if (!key) { put(&list, ka, ke - ka); put(&list, "", 1); }
            else if (same(key, ka, ke - ka)) found = 1;
        }
    }
    int n;
    if (!app || !key) {                       /* name lists: NUL-separated, double NUL at the end */
        n = list.n > 0 && size > 1 ? out(ret, size - 1, list.s, list.n) : out(ret, size, "", 0);
        if (ret && size > 1) ret[n + 1] = 0;
    } else if (found) {
        if (ve - va >= 2 && (*va == '"' || *va == '\'') && ve[-1] == *va) { va++; ve--; }
        n = out(ret, size, va, ve - va);
    } else {
        char *da = (char *)(def ? def : ""), *de = da + strlen(da);
        while (de > da && de[-1] == ' ') de--;
        n = out(ret, size, da, de - da);
    }
    free(b.s); free(list.s);
    vbbyrefstr((char *)app); vbbyrefstr((char *)key); vbbyrefstr((char *)def); vbbyrefstr((char *)file);
    return n;
}
int GetPrivateProfileStringA(const char *a, const char *k, const char *d, char *r, int n, const char *f)
{ return GetPrivateProfileString(a, k, d, r, n, f); }

/* key NULL deletes the section, value NULL deletes the key; otherwise sets it, making the
 * section and the file as needed. Returns nonzero on success. */
int WritePrivateProfileString(const char *app, const char *key, const char *val, const char *file)
{
    if (!app || !file) { vbbyrefstr((char *)app); vbbyrefstr((char *)key); vbbyrefstr((char *)val); return 0; }
    int sjis, bom, crlf, exists;
    buf b = load(file, &sjis, &bom, &crlf, &exists);
    const char *nl = crlf ? "\r\n" : "\n";
    buf o = {0}; put(&o, "", 0);
    int in = 0, seen = 0, done = 0; size_t last = 0;    /* last: end of the section's last non-blank line */
    for (char *s = b.s, *e, *nx; *s; s = nx) {
        nx = line(s, &e);
        char *a, *z, *ka, *ke, *va, *ve;
        if (section(s, e, &a, &z)) {
            if (in && !done && key && val) {        /* key not in the section: add it at its end */
                buf t = {0}; put(&t, o.s + last, o.n - last); o.n = last;
                put(&o, key, strlen(key)); put(&o, "=", 1); put(&o, val, strlen(val)); put(&o, nl, strlen(nl));
                put(&o, t.s, t.n); free(t.s); done = 1;
            }
            in = same(app, a, z - a); seen |= in;
            if (in && !key) continue;
        } else if (in && !key) continue;
        else if (in && !done && keyval(s, e, &ka, &ke, &va, &ve) && same(key, ka, ke - ka)) {
            done = 1;
            if (!val) continue;
            put(&o, s, ka - s); put(&o, ka, ke - ka); put(&o, "=", 1); put(&o, val, strlen(val));
            put(&o, e, nx - e);
            last = o.n;
            continue;
        }
        put(&o, s, nx - s);
        if (*nx == 0 && nx[-1] != '\n') put(&o, nl, strlen(nl));
        if (in) { char *x = s, *y = e; trim(&x, &y); if (y > x) last = o.n; }
    }
    if (in && !done && key && val) {
        buf t = {0}; put(&t, o.s + last, o.n - last); o.n = last;
        put(&o, key, strlen(key)); put(&o, "=", 1); put(&o, val, strlen(val)); put(&o, nl, strlen(nl));
        put(&o, t.s, t.n); free(t.s); done = 1;
    }
    if (!seen && key && val) {
        put(&o, "[", 1); put(&o, app, strlen(app)); put(&o, "]", 1); put(&o, nl, strlen(nl));
        put(&o, key, strlen(key)); put(&o, "=", 1); put(&o, val, strlen(val)); put(&o, nl, strlen(nl));
    }
    char *p = strdup(file); fixpath(p);
    FILE *f = fopen(p, "wb"); free(p);
    int ok = f != NULL;
    if (f) {
        if (bom) fwrite("\xEF\xBB\xBF", 1, 3, f);
        if (sjis) { size_t m; char *x = conv("CP932", "UTF-8", o.s, o.n, &m); ok = fwrite(x, 1, m, f) == m; free(x); }
        else ok = fwrite(o.s, 1, o.n, f) == o.n;
        ok = (fclose(f) == 0) && ok;
    }
    free(b.s); free(o.s);
    vbbyrefstr((char *)app); vbbyrefstr((char *)key); vbbyrefstr((char *)val); vbbyrefstr((char *)file);
    return ok;
}
int WritePrivateProfileStringA(const char *a, const char *k, const char *v, const char *f)
{ return WritePrivateProfileString(a, k, v, f); }
