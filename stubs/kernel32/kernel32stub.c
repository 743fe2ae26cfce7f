/* Stand-in for Windows kernel32's GetPrivateProfileStringW/WritePrivateProfileStringW (ini files); Mono hands the strings over as UTF-8 char*. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* Reads the whole file with '\' in its path turned into '/'; NULL when it cannot be read. */
static char *slurp(const char *file, char *path)
{
    size_t n = 0;
    char *buf = NULL;
    snprintf(path, 4096, "%s", file ? file : "");
    for (char *p = path; *p; p++) if (*p == '\\') *p = '/';
    FILE *f = fopen(path, "rb");
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    rewind(f);
    buf = calloc(n + 1, 1);
    if (fread(buf, 1, n, f) != n) n = 0;
    buf[n] = 0;
    fclose(f);
    return buf;
}

/* Trims blanks at both ends of s[0..len) and returns the start; *len gets the new length. */
static const char *trim(const char *s, size_t *len)
{
    while (*len && isspace((unsigned char)*s)) s++, (*len)--;
    while (*len && isspace((unsigned char)s[*len - 1])) (*len)--;
    return s;
}

/* 1 when the line [s, s+len) is "[section]"; sets *hdr when it is any section header. */
static int is_section(const char *s, size_t len, const char *section, int *hdr)
{
    s = trim(s, &len);
    *hdr = len >= 2 && s[0] == '[' && memchr(s, ']', len);
    if (!*hdr) return 0;
    size_t n = (const char *)memchr(s, ']', len) - s - 1;
    const char *name = trim(s + 1, &n);
    return section && strlen(section) == n && !strncasecmp(name, section, n);
}

/* 1 when the line is "key=..."; val and vlen get the trimmed value. */
static int is_key(const char *s, size_t len, const char *key, const char **val, size_t *vlen)
{
    const char *eq = memchr(s, '=', len);
    if (!eq || !key) return 0;
    size_t n = eq - s;
    const char *name = trim(s, &n);
    if (strlen(key) != n || strncasecmp(name, key, n)) return 0;
    *vlen = len - (eq + 1 - s);
    *val = trim(eq + 1, vlen);
    if (*vlen >= 2 && (**val == '"' || **val == '\'') && (*val)[*vlen - 1] == **val) (*val)++, *vlen -= 2;
    return 1;
}

int GetPrivateProfileStringW(const char *section, const char *key, const char *def, char *buf, int size, const char *file)
{
    char path[4096];
    char *text = slurp(file, path);
    const char *val = def ? def : "";
    size_t vlen = strlen(val);
    int in = 0, hdr, chars = 0;
    for (char *line = text; line && *line;) {
        size_t len = strcspn(line, "\r\n");
        if (is_section(line, len, section, &hdr)) in = 1;
        else if (hdr) in = 0;
        else if (in && is_key(line, len, key, &val, &vlen)) break;
        line += len;
        line += strspn(line, "\r\n");
    }
    if (size <= 0) { free(text); return 0; }
    /* The buffer holds size bytes at least; the return counts characters, as the caller cuts by characters. */
    if (vlen > (size_t)size - 1) vlen = size - 1;
    while (vlen && ((unsigned char)val[vlen] & 0xC0) == 0x80) vlen--;
    memcpy(buf, val, vlen);
    buf[vlen] = 0;
    for (size_t i = 0; i < vlen; i++) chars += ((unsigned char)buf[i] & 0xC0) != 0x80;
    free(text);
    return chars;
}

int WritePrivateProfileStringW(const char *section, const char *key, const char *value, const char *file)
{
    char path[4096];
    char *text = slurp(file, path);
    FILE *f;
    int in = 0, found = 0, done = 0, hdr, blanks = 0;
    const char *val;
    size_t vlen;
    if (!section) { free(text); return 0; }
    if (!(f = fopen(path, "wb"))) { free(text); return 0; }
    for (char *line = text; line && *line;) {
        size_t len = strcspn(line, "\r\n"), end = len + (line[len] == '\r'), t = len;
        end += line[end] == '\n';
        trim(line, &t);
        line += end;
        /* Blank lines in the section wait, so that a new key goes right after its last line. */
        if (in && key && value && !done && !t) { blanks++; continue; }
        if (is_section(line - end, len, section, &hdr)) in = found = 1;
        else if (hdr) {
            if (in && !done && key && value) fprintf(f, "%s=%s\n", key, value), done = 1;
            in = 0;
        }
        for (; blanks; blanks--) fputc('\n', f);
        if (in && (!key || (is_key(line - end, len, key, &val, &vlen) && !done))) {
            /* A NULL key drops the section, a NULL value the key. */
            if (key && value) fprintf(f, "%s=%s\n", key, value);
            done = 1;
        } else fprintf(f, "%.*s\n", (int)len, line - end);
    }
    if (key && value && !done) {
        if (!found) fprintf(f, "[%s]\n", section);
        fprintf(f, "%s=%s\n", key, value);
    }
    for (; blanks; blanks--) fputc('\n', f);
    free(text);
    return fclose(f) == 0;
}
