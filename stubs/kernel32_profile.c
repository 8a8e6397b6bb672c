/*
 * Stand-in for the two KERNEL32.DLL profile calls that 002_TextJS/src/ini_file.vb declares,
 * GetPrivateProfileStringA and WritePrivateProfileStringA, which only Windows has.
 * A small working replacement: it reads and writes real INI files ([section] and key=value
 * lines). Mono reaches it through the dllmap in 002_TextJS/src/App.config; the build makes it
 * as libkernel32_profile.so beside the program.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

/* A backslash in the path is a separator, as on Windows. */
static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* The whole file, ended with NUL; NULL when it can't be read. */
static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    char *data;
    long n;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    data = malloc(n + 1);
    n = (long)fread(data, 1, n, f);
    data[n] = 0;
    fclose(f);
    return data;
}

static void trim(const char **s, const char **e)
{
    while (*s < *e && (**s == ' ' || **s == '\t'))
        (*s)++;
    while (*e > *s && ((*e)[-1] == ' ' || (*e)[-1] == '\t' || (*e)[-1] == '\r'))
        (*e)--;
}

static int same(const char *s, const char *e, const char *name)
{
    size_t n = strlen(name);
    return (size_t)(e - s) == n && strncasecmp(s, name, n) == 0;
}

/*
 * Finds the key in the section. Sets *sec to where the section's lines end (after its header
 * or its last key line; NULL when the section is missing), and *line / *next to the key's line
 * and the line after it, *val / *val_end to its trimmed value. Returns 1 when the key is found.
 */
static int find_key(const char *data, const char *app, const char *key, const char **sec,
                    const char **line, const char **next, const char **val, const char **val_end)
{
    const char *p = data;
    int in_sec = 0;
    *sec = NULL;
    while (*p) {
        const char *nl = strchr(p, '\n');
        const char *after = nl ? nl + 1 : p + strlen(p);
        const char *s = p, *e = nl ? nl : after, *eq;
        trim(&s, &e);
        if (s < e && *s == '[') {
            const char *close = memchr(s, ']', e - s);
            const char *ns = s + 1, *ne = close ? close : e;
            trim(&ns, &ne);
            in_sec = same(ns, ne, app);
            if (in_sec)
                *sec = after;
        } else if (in_sec && s < e) {
            *sec = after;
            eq = memchr(s, '=', e - s);
            if (eq) {
                const char *ke = eq, *vs = eq + 1, *ve = e;
                trim(&s, &ke);
                trim(&vs, &ve);
                if (same(s, ke, key)) {
                    *line = p;
                    *next = after;
                    *val = vs;
                    *val_end = ve;
                    return 1;
                }
            }
        }
        p = after;
    }
    return 0;
}

unsigned int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                                      char *buf, unsigned int size, const char *file)
{
    char *path = unix_path(file);
    char *data = read_all(path);
    const char *sec, *line, *next, *val = def ? def : "", *val_end = val + strlen(val);
    size_t n = 0;
    if (data)
        find_key(data, app, key, &sec, &line, &next, &val, &val_end);
    if (size > 0) {
        n = (size_t)(val_end - val);
        if (n > size - 1)
            n = size - 1;
        memcpy(buf, val, n);
        buf[n] = 0;
    }
    free(data);
    free(path);
    return (unsigned int)n;
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *str,
                               const char *file)
{
    char *path = unix_path(file);
    char *data = read_all(path);
    const char *sec, *line, *next, *val, *val_end;
    FILE *f;
    int ok;
    size_t len;
    if (!data)
        data = calloc(1, 1);
    len = strlen(data);
    f = fopen(path, "wb");
    if (!f) {
        free(data);
        free(path);
        return 0;
    }
    if (find_key(data, app, key, &sec, &line, &next, &val, &val_end)) {
        fwrite(data, 1, line - data, f);
        fprintf(f, "%s=%s\r\n", key, str);
        fputs(next, f);
    } else if (sec) {
        fwrite(data, 1, sec - data, f);
        if (sec > data && sec[-1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, str);
        fputs(sec, f);
    } else {
        fputs(data, f);
        if (len > 0 && data[len - 1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", app, key, str);
    }
    ok = fclose(f) == 0;
    free(data);
    free(path);
    return ok;
}
