/*
 * Stand-in for KERNEL32.DLL's profile calls, which Mono on Linux lacks: only the two that
 * Module2 declares, GetPrivateProfileStringA and WritePrivateProfileStringA. They read and
 * write plain INI files ([section] lines, key=value lines); section and key names match
 * without regard to case, as on Windows. A path may use "\" as its separator.
 * The program's App.config sends the Declare here with a dllmap; strings cross as UTF-8.
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define LINE_MAX_LEN 4096

static char *unix_path(const char *path)
{
    char *p = strdup(path), *c;
    for (c = p; *c; c++)
        if (*c == '\\')
            *c = '/';
    return p;
}

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s))
        s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1]))
        *--e = '\0';
    return s;
}

/* The section name of a "[name]" line, or NULL for any other line. */
static char *section_of(char *line)
{
    char *s = trim(line), *e = strchr(s, ']');
    if (*s != '[' || e == NULL)
        return NULL;
    *e = '\0';
    return trim(s + 1);
}

/* The key of a "key=value" line, with *value pointing at the value; NULL for other lines. */
static char *key_of(char *line, char **value)
{
    char *eq = strchr(line, '=');
    if (eq == NULL)
        return NULL;
    *eq = '\0';
    *value = trim(eq + 1);
    return trim(line);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *file)
{
    char line[LINE_MAX_LEN], found[LINE_MAX_LEN], *name, *value, *path = unix_path(file);
    const char *result = def ? def : "";
    int in_section = 0, n;
    FILE *f = fopen(path, "r");
    free(path);
    if (f != NULL) {
        while (fgets(line, sizeof line, f) != NULL) {
            if ((name = section_of(strcpy(found, line))) != NULL) {
                in_section = strcasecmp(name, section) == 0;
            } else if (in_section && (name = key_of(line, &value)) != NULL
                       && strcasecmp(name, key) == 0) {
                strcpy(found, value);
                result = found;
                break;
            }
        }
        fclose(f);
    }
    if (size <= 0)
        return 0;
    n = (int)strlen(result);
    if (n > size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)result[n] & 0xC0) == 0x80)
            n--; /* do not cut a UTF-8 character in two */
    }
    memcpy(buf, result, n);
    buf[n] = '\0';
    return n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char line[LINE_MAX_LEN], copy[LINE_MAX_LEN], *name, *old, *path = unix_path(file);
    char *text = NULL;
    size_t len = 0;
    int in_section = 0, done = 0, seen = 0;
    FILE *in = fopen(path, "r"), *out = open_memstream(&text, &len);
    if (in != NULL) {
        while (fgets(line, sizeof line, in) != NULL) {
            if ((name = section_of(strcpy(copy, line))) != NULL) {
                if (in_section && !done) {
                    fprintf(out, "%s=%s\n", key, value);
                    done = 1;
                }
                in_section = strcasecmp(name, section) == 0;
                seen |= in_section;
            } else if (in_section && !done && (name = key_of(strcpy(copy, line), &old)) != NULL
                       && strcasecmp(name, key) == 0) {
                fprintf(out, "%s=%s\n", key, value);
                done = 1;
                continue;
            }
            fputs(line, out);
            if (line[strlen(line) - 1] != '\n')
                fputc('\n', out);
        }
        fclose(in);
    }
    if (!done) {
        if (!seen)
            fprintf(out, "[%s]\n", section);
        fprintf(out, "%s=%s\n", key, value);
    }
    fclose(out);
    out = fopen(path, "w");
    free(path);
    if (out != NULL) {
        fputs(text, out);
        fclose(out);
    }
    free(text);
    return out != NULL;
}
