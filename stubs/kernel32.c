/* Stand-in for three kernel32 functions (not part of the program): a small INI file reader and
 * writer with the signatures of the Declares in src/Ini.vb (VB Integer is 32 bits, Int16 16).
 * A '\' in a file name is read as '/'. stubs/run builds it into libKernel32.so. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

typedef struct { char **line; int count; } Ini;

static void unix_path(const char *name, char *out, size_t size)
{
    snprintf(out, size, "%s", name);
    for (char *p = out; *p; p++) if (*p == '\\') *p = '/';
}

static Ini load(const char *name)
{
    Ini ini = { NULL, 0 };
    char path[4096], buf[4096];
    unix_path(name, path, sizeof path);
    FILE *f = fopen(path, "r");
    if (!f) return ini;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        ini.line = realloc(ini.line, (ini.count + 1) * sizeof *ini.line);
        ini.line[ini.count++] = strdup(buf);
    }
    fclose(f);
    return ini;
}

static void release(Ini *ini)
{
    for (int i = 0; i < ini->count; i++) free(ini->line[i]);
    free(ini->line);
}

/* Copies the text of s without its surrounding blanks, up to stop (a char or 0), into out. */
static void trimmed(const char *s, char stop, char *out, size_t size)
{
    while (isspace((unsigned char)*s)) s++;
    size_t n = stop && strchr(s, stop) ? (size_t)(strchr(s, stop) - s) : strlen(s);
    while (n && isspace((unsigned char)s[n - 1])) n--;
    snprintf(out, size, "%.*s", (int)n, s);
}

/* Index of the section's header line, or -1. */
static int section(Ini *ini, const char *app)
{
    char name[1024];
    for (int i = 0; i < ini->count; i++) {
        const char *s = ini->line[i];
        while (isspace((unsigned char)*s)) s++;
        if (*s != '[') continue;
        trimmed(s + 1, ']', name, sizeof name);
        if (strcasecmp(name, app) == 0) return i;
    }
    return -1;
}

/* 1 for a "key=value" line, -1 for a section header, 0 for anything else. */
static int kind(const char *s)
{
    while (isspace((unsigned char)*s)) s++;
    if (*s == '[') return -1;
    return *s != ';' && *s != '=' && strchr(s, '=') ? 1 : 0;
}

/* Index of the key's line in the section that starts after line head, or -1; *end is the line after the section's last entry. */
static int entry(Ini *ini, int head, const char *key, int *end)
{
    char name[1024];
    *end = head + 1;
    for (int i = head + 1; i < ini->count && kind(ini->line[i]) >= 0; i++) {
        if (!kind(ini->line[i])) continue;
        *end = i + 1;
        trimmed(ini->line[i], '=', name, sizeof name);
        if (strcasecmp(name, key) == 0) return i;
    }
    return -1;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def, char *buf, short size, const char *file)
{
    Ini ini = load(file);
    char value[1024];
    int head = section(&ini, app), end, n = 0;
    if (size <= 0) { release(&ini); return 0; }
    if (key == NULL) {
        /* Every key name of the section, each ended by a NUL, then one more NUL. */
        for (int i = head + 1; head >= 0 && i < ini.count && kind(ini.line[i]) >= 0; i++) {
            if (!kind(ini.line[i])) continue;
            trimmed(ini.line[i], '=', value, sizeof value);
            int len = strlen(value);
            if (n + len + 2 > size) break;
            memcpy(buf + n, value, len + 1);
            n += len + 1;
        }
        buf[n] = 0;
    } else {
        int i = head >= 0 ? entry(&ini, head, key, &end) : -1;
        if (i >= 0) trimmed(strchr(ini.line[i], '=') + 1, 0, value, sizeof value);
        else snprintf(value, sizeof value, "%s", def ? def : "");
        n = snprintf(buf, size, "%s", value);
        if (n >= size) n = size - 1;
    }
    release(&ini);
    return n;
}

int GetPrivateProfileIntA(const char *app, const char *key, int def, const char *file)
{
    char value[64];
    if (GetPrivateProfileStringA(app, key, "", value, sizeof value, file) == 0) return def;
    return strtol(value, NULL, 10);
}

int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    Ini ini = load(file);
    char path[4096], text[2048];
    int head = section(&ini, app), end = ini.count, i = -1;
    snprintf(text, sizeof text, "%s=%s", key, value ? value : "");
    if (head >= 0) i = entry(&ini, head, key, &end);
    ini.line = realloc(ini.line, (ini.count + 2) * sizeof *ini.line);
    if (i >= 0) {
        free(ini.line[i]);
        ini.line[i] = strdup(text);
    } else {
        if (head < 0) {
            snprintf(path, sizeof path, "[%s]", app);
            ini.line[ini.count++] = strdup(path);
            end = ini.count;
        }
        memmove(ini.line + end + 1, ini.line + end, (ini.count - end) * sizeof *ini.line);
        ini.line[end] = strdup(text);
        ini.count++;
    }
    unix_path(file, path, sizeof path);
    FILE *f = fopen(path, "w");
    for (i = 0; f && i < ini.count; i++) fprintf(f, "%s\n", ini.line[i]);
    int ok = f && fclose(f) == 0;
    release(&ini);
    return ok;
}
