/*
 * Stand-in for the two KERNEL32.DLL ini-file functions the program declares
 * (GetPrivateProfileString, WritePrivateProfileString), for Mono on Linux.
 * Mono passes the strings of a "Declare Auto" as UTF-8 here; backslashes in the
 * file name are taken as slashes. Sections and keys match without regard to case.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

#define LINE_MAX_LEN 4096

static void to_unix_path(const char *in, char *out, size_t size)
{
    size_t i;
    for (i = 0; in[i] && i + 1 < size; i++)
        out[i] = in[i] == '\\' ? '/' : in[i];
    out[i] = '\0';
}

static char *trim(char *s)
{
    char *end;
    while (*s == ' ' || *s == '\t')
        s++;
    end = s + strlen(s);
    while (end > s && (end[-1] == '\n' || end[-1] == '\r' || end[-1] == ' ' || end[-1] == '\t'))
        *--end = '\0';
    return s;
}

/* Section name of a "[name]" line, or NULL. */
static char *section_of(char *line)
{
    char *s = trim(line), *close;
    if (*s != '[' || !(close = strchr(s, ']')))
        return NULL;
    *close = '\0';
    return trim(s + 1);
}

static char *read_all(const char *path)
{
    FILE *f = fopen(path, "rb");
    long n;
    char *buf;
    if (!f)
        return NULL;
    fseek(f, 0, SEEK_END);
    n = ftell(f);
    fseek(f, 0, SEEK_SET);
    buf = malloc(n + 1);
    n = (long)fread(buf, 1, n, f);
    buf[n] = '\0';
    fclose(f);
    return buf;
}

/* Copies the line at p into line (LINE_MAX_LEN bytes, cut if longer); returns the next line. */
static char *copy_line(char *p, char *line)
{
    char *end = strchr(p, '\n');
    size_t len = end ? (size_t)(end - p) : strlen(p);
    if (len >= LINE_MAX_LEN)
        len = LINE_MAX_LEN - 1;
    memcpy(line, p, len);
    line[len] = '\0';
    return end ? end + 1 : p + strlen(p);
}

int GetPrivateProfileString(const char *app, const char *key, const char *def,
                            char *ret, int size, const char *file)
{
    char path[LINE_MAX_LEN], line[LINE_MAX_LEN], *content, *p, *next, *sec, *eq;
    int in_section = 0;
    const char *found = def ? def : "";
    char value[LINE_MAX_LEN];

    if (!ret || size <= 0)
        return 0;
    to_unix_path(file ? file : "", path, sizeof(path));
    content = read_all(path);
    for (p = content; p && *p; p = next) {
        next = copy_line(p, line);
        if ((sec = section_of(line)) != NULL) {
            in_section = strcasecmp(sec, app ? app : "") == 0;
            continue;
        }
        if (!in_section || !(eq = strchr(line, '=')))
            continue;
        *eq = '\0';
        if (key && strcasecmp(trim(line), key) == 0) {
            strncpy(value, trim(eq + 1), sizeof(value) - 1);
            value[sizeof(value) - 1] = '\0';
            found = value;
            break;
        }
    }
    strncpy(ret, found, size - 1);
    ret[size - 1] = '\0';
    free(content);
    return (int)strlen(ret);
}

int WritePrivateProfileString(const char *app, const char *key, const char *val, const char *file)
{
    char path[LINE_MAX_LEN], line[LINE_MAX_LEN], *content, *p, *next, *sec, *eq;
    int in_section = 0, seen_section = 0, done = 0;
    FILE *out;

    to_unix_path(file ? file : "", path, sizeof(path));
    content = read_all(path);
    out = fopen(path, "wb");
    if (!out) {
        free(content);
        return 0;
    }
    for (p = content; p && *p; p = next) {
        next = copy_line(p, line);
        char copy[LINE_MAX_LEN];
        strcpy(copy, line);
        if ((sec = section_of(copy)) != NULL) {
            if (in_section && !done && key && val) {
                fprintf(out, "%s=%s\n", key, val);
                done = 1;
            }
            in_section = strcasecmp(sec, app) == 0;
            seen_section |= in_section;
            if (in_section && !key)
                continue;
        } else if (in_section) {
            if (!key)
                continue;
            strcpy(copy, line);
            if ((eq = strchr(copy, '=')) != NULL) {
                *eq = '\0';
                if (strcasecmp(trim(copy), key) == 0) {
                    if (val && !done)
                        fprintf(out, "%s=%s\n", key, val);
                    done = 1;
                    continue;
                }
            }
        }
        fprintf(out, "%s\n", trim(line));
    }
    if (!done && key && val) {
        if (!seen_section)
            fprintf(out, "[%s]\n", app);
        fprintf(out, "%s=%s\n", key, val);
    }
    fclose(out);
    free(content);
    return 1;
}
