/*
 * Stand-in for kernel32.dll, which is not to be had off Windows: a small replacement of just the
 * two profile (INI file) calls that Form1 declares, GetPrivateProfileStringA and
 * WritePrivateProfileStringA. The build compiles it to libkernel32.so beside the program, where
 * Mono finds it for Form1's Declare ... Lib "kernel32".
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

/* The program joins folder and name with "\", which Windows takes as a path separator. */
static char *unix_path(const char *file)
{
    char *path = strdup(file);
    for (char *p = path; *p; p++)
        if (*p == '\\')
            *p = '/';
    return path;
}

/* Cuts the line ending (LF or CRLF) and the white space around the text in place. */
static char *trim(char *s)
{
    char *end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1]))
        *--end = '\0';
    while (isspace((unsigned char)*s))
        s++;
    return s;
}

/* Whether the trimmed line is "[section]"; with name NULL, whether it is any section header. */
static int is_section(const char *s, const char *name)
{
    const char *close = strchr(s, ']');
    if (*s != '[' || !close)
        return 0;
    size_t n = close - s - 1;
    return !name || (n == strlen(name) && strncasecmp(s + 1, name, n) == 0);
}

/* Whether the trimmed line is "key=..."; *value then points at the text after "=". */
static int is_key(char *s, const char *key, char **value)
{
    char *eq = strchr(s, '=');
    if (!eq)
        return 0;
    size_t n = eq - s;
    while (n > 0 && isspace((unsigned char)s[n - 1]))
        n--;
    *value = trim(eq + 1);
    return n == strlen(key) && strncasecmp(s, key, n) == 0;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *fallback,
                             char *buffer, int size, const char *file)
{
    char *path = unix_path(file), line[4096], *value = NULL, *found;
    FILE *f = fopen(path, "r");
    int inside = 0;
    free(path);
    while (f && !value && fgets(line, sizeof line, f)) {
        char *text = trim(line);
        if (is_section(text, NULL))
            inside = is_section(text, section);
        else if (inside && is_key(text, key, &found))
            value = found;
    }
    if (!value)
        value = (char *)(fallback ? fallback : "");
    int length = (int)strlen(value);
    if (length > size - 1)
        length = size - 1;
    if (size > 0) {
        memcpy(buffer, value, length);
        buffer[length] = '\0';
    }
    if (f)
        fclose(f);
    return length;
}

/* Appends text to the new content of the file, growing it as needed. */
#define PUT(...) do { \
        int n = snprintf(NULL, 0, __VA_ARGS__); \
        while (used + n + 1 > cap) \
            out = realloc(out, cap *= 2); \
        used += sprintf(out + used, __VA_ARGS__); \
    } while (0)

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *file)
{
    char *path = unix_path(file), line[4096], *old;
    FILE *f = fopen(path, "r");
    size_t cap = 4096, used = 0;
    char *out = malloc(cap);
    int inside = 0, done = 0;
    out[0] = '\0';
    while (f && fgets(line, sizeof line, f)) {
        char *text = trim(line);
        if (is_section(text, NULL)) {
            if (inside && !done) {
                PUT("%s=%s\r\n", key, value);
                done = 1;
            }
            inside = is_section(text, section);
        } else if (inside && !done && is_key(text, key, &old)) {
            PUT("%s=%s\r\n", key, value);
            done = 1;
            continue;
        }
        PUT("%s\r\n", text);
    }
    if (f)
        fclose(f);
    if (!done && !inside)
        PUT("[%s]\r\n", section);
    if (!done)
        PUT("%s=%s\r\n", key, value);
    f = fopen(path, "w");
    free(path);
    int ok = f && fputs(out, f) >= 0;
    if (f && fclose(f) != 0)
        ok = 0;
    free(out);
    return ok;
}
