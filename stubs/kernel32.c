/* Stand-in for the two kernel32 INI functions that modGeral declares (Windows' kernel32
 * can't be had under Mono). It really reads and writes INI files: [section] and key=value
 * lines, names compared without regard to case. Paths are opened as the caller passes them. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

/* Returns 1 and the section name in *name when the line is a [section] header. */
static int section_of(char *line, char **name)
{
    char *s = trim(line), *close;
    if (*s != '[' || (close = strchr(s, ']')) == NULL) return 0;
    *close = '\0';
    *name = trim(s + 1);
    return 1;
}

/* Returns the value when the line is key=value for this key, else NULL. */
static char *value_of(char *line, const char *key)
{
    char *eq = strchr(line, '=');
    if (eq == NULL) return NULL;
    *eq = '\0';
    if (strcasecmp(trim(line), key) != 0) return NULL;
    return trim(eq + 1);
}

int GetPrivateProfileString(const char *section, const char *key, const char *def,
                            char *ret, int size, const char *file)
{
    char line[4096], *name, *value;
    const char *found = def ? def : "";
    int in_section = 0;
    FILE *f = fopen(file, "r");
    if (f != NULL) {
        while (fgets(line, sizeof line, f)) {
            if (section_of(line, &name)) {
                in_section = strcasecmp(name, section) == 0;
            } else if (in_section && (value = value_of(line, key)) != NULL) {
                found = value;
                break;
            }
        }
    }
    if (size > 0) {
        strncpy(ret, found, size - 1);
        ret[size - 1] = '\0';
    }
    if (f != NULL) fclose(f);
    return size > 0 ? (int)strlen(ret) : 0;
}

long WritePrivateProfileStringA(const char *section, const char *key, const char *text,
                                const char *file)
{
    char line[4096], copy[4096], *name, *out = NULL;
    size_t len = 0, cap = 0, end_of_section = 0;
    int in_section = 0, seen = 0, done = 0;
    FILE *f = fopen(file, "r");

    /* Reads the whole file, replacing the key's line where it stands. */
    if (f != NULL) {
        while (fgets(line, sizeof line, f)) {
            size_t n = strlen(line);
            if (n > 0 && line[n - 1] != '\n' && n < sizeof line - 1) { line[n++] = '\n'; line[n] = '\0'; }
            strcpy(copy, line);
            if (section_of(copy, &name)) {
                in_section = strcasecmp(name, section) == 0;
                seen |= in_section;
            } else if (in_section && !done && value_of(copy, key) != NULL) {
                snprintf(line, sizeof line, "%s=%s\n", key, text);
                n = strlen(line);
                done = 1;
            }
            if (len + n + 1 > cap) { cap = (len + n + 1) * 2; out = realloc(out, cap); }
            memcpy(out + len, line, n);
            len += n;
            if (in_section && *trim(copy) != '\0') end_of_section = len;
        }
        fclose(f);
    }
    f = fopen(file, "w");
    if (f == NULL) { free(out); return 0; }
    if (done) {
        fwrite(out, 1, len, f);
    } else if (seen) {
        /* The key goes after the last line of its section. */
        fwrite(out, 1, end_of_section, f);
        fprintf(f, "%s=%s\n", key, text);
        fwrite(out + end_of_section, 1, len - end_of_section, f);
    } else {
        if (len > 0) fwrite(out, 1, len, f);
        fprintf(f, "[%s]\n%s=%s\n", section, key, text);
    }
    fclose(f);
    free(out);
    return 1;
}
