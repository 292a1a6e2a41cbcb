/*
 * Stand-in for the two Windows kernel32 calls that frmCalc declares (frmCalc.vb):
 * WritePrivateProfileStringA and GetPrivateProfileStringA. Windows is not here, so this
 * small library does their INI file work for the settings file and the templates.
 * Built as libkernel32.so beside garviRio.exe, where Mono looks for "kernel32".
 *
 * A path may hold "\" separators ("/dir\garviRio.ini"); they are taken as "/".
 * Sections and keys match without regard to case, as on Windows.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

/* The whole file as one string ("" when there is none). */
static char *read_all(const char *path)
{
    char *p = unix_path(path), *text;
    FILE *f = fopen(p, "rb");
    long n = 0;
    free(p);
    if (f && fseek(f, 0, SEEK_END) == 0)
        n = ftell(f);
    text = calloc(1, n + 1);
    if (f) {
        rewind(f);
        n = (long)fread(text, 1, n, f);
        text[n] = 0;
        fclose(f);
    }
    return text;
}

/* Length of the line at s, without its line end. */
static size_t line_len(const char *s)
{
    return strcspn(s, "\r\n");
}

static const char *next_line(const char *s)
{
    s += line_len(s);
    if (*s == '\r')
        s++;
    if (*s == '\n')
        s++;
    return s;
}

static int is_section(const char *s, const char *section)
{
    size_t n = strlen(section);
    return s[0] == '[' && strncasecmp(s + 1, section, n) == 0 && s[n + 1] == ']';
}

/* The line "key=..." inside the section, or NULL; *end is where the section's lines end. */
static const char *find_key(const char *text, const char *section, const char *key, const char **end)
{
    const char *s = text, *found = NULL;
    size_t n = strlen(key);
    *end = NULL;
    while (*s && !is_section(s, section))
        s = next_line(s);
    if (!*s)
        return NULL;
    for (s = next_line(s); *s && *s != '['; s = next_line(s)) {
        if (!found && strncasecmp(s, key, n) == 0 && s[n] == '=')
            found = s;
        if (line_len(s) > 0)
            *end = next_line(s);
    }
    if (!*end)
        *end = s;
    return found;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value, const char *path)
{
    char *text = read_all(path), *p = unix_path(path);
    const char *end, *line = find_key(text, section, key, &end);
    FILE *f = fopen(p, "wb");
    free(p);
    if (!f) {
        free(text);
        return 0;
    }
    if (line) {
        /* Replace the key's line in place. */
        fwrite(text, 1, line - text, f);
        fprintf(f, "%s=%s", key, value);
        fputs(line + line_len(line), f);
    } else if (end) {
        /* Add the key at the end of its section. */
        fwrite(text, 1, end - text, f);
        if (end > text && end[-1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "%s=%s\r\n", key, value);
        fputs(end, f);
    } else {
        /* A new section at the end of the file. */
        fputs(text, f);
        if (*text && text[strlen(text) - 1] != '\n')
            fputs("\r\n", f);
        fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    }
    free(text);
    return fclose(f) == 0;
}

/*
 * Copies the stored value, or lpDefault, with a terminating NUL and returns its length, at most
 * nSize - 1.
 */
int GetPrivateProfileStringA(const char *section, const char *key, const char *def, char *ret, int size, const char *path)
{
    char *text = read_all(path);
    const char *end, *line = find_key(text, section, key, &end);
    const char *value = line ? line + strlen(key) + 1 : def;
    size_t n = line ? line_len(value) : strlen(def);
    if (size <= 0)
        n = 0;
    else if (n > (size_t)size - 1)
        n = size - 1;
    memcpy(ret, value, n);
    if (size > 0)
        ret[n] = 0;
    free(text);
    return (int)n;
}
