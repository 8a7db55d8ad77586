/* Stand-in for the two kernel32.dll functions the program declares (src/modulmain.vb):
 * GetPrivateProfileStringA and WritePrivateProfileStringA, reading and writing real ini files.
 * Mono has no kernel32; src/app.config maps kernel32.dll to this library. Sections and keys
 * are matched without regard to case, as Windows does. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>

static char *trim(char *s)
{
    char *e;
    while (isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Is this line "[section]"? Then copy the name into name. */
static int section_of(char *line, char *name, size_t size)
{
    char *s = trim(line), *e = strchr(s, ']');
    if (*s != '[' || !e) return 0;
    *e = 0;
    snprintf(name, size, "%s", trim(s + 1));
    return 1;
}

/* Is this line "key=value" with the given key? Then return the value. */
static char *value_of(char *line, const char *key)
{
    char *eq = strchr(line, '=');
    if (!eq) return NULL;
    *eq = 0;
    if (strcasecmp(trim(line), key) != 0) { *eq = '='; return NULL; }
    return trim(eq + 1);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *buf, int size, const char *file)
{
    char line[4096], cur[1024] = "", *val, *dup = NULL;
    const char *found = def ? def : "";
    FILE *f = fopen(file, "r");
    int n;
    if (f) {
        while (fgets(line, sizeof line, f)) {
            if (section_of(line, cur, sizeof cur)) continue;
            if (strcasecmp(cur, section) == 0 && (val = value_of(line, key))) {
                found = dup = strdup(val);
                break;
            }
        }
        fclose(f);
    }
    if (size <= 0) return 0;
    n = (int)strlen(found);
    if (n > size - 1) n = size - 1;
    memcpy(buf, found, n);
    buf[n] = 0;
    free(dup);
    return n;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char line[4096], copy[4096], cur[1024] = "";
    char *out = NULL;
    size_t len = 0;
    int done = 0, in_section = 0;
    FILE *f = fopen(file, "r"), *mem = open_memstream(&out, &len);
    if (!mem) return 0;
    if (f) {
        while (fgets(line, sizeof line, f)) {
            strcpy(copy, line);
            if (section_of(copy, cur, sizeof cur)) {
                if (in_section && !done) { fprintf(mem, "%s=%s\n", key, value); done = 1; }
                in_section = strcasecmp(cur, section) == 0;
            } else if (in_section && !done && value_of(copy, key)) {
                fprintf(mem, "%s=%s\n", key, value);
                done = 1;
                continue;
            }
            fputs(line, mem);
            if (line[0] && line[strlen(line) - 1] != '\n') fputc('\n', mem);
        }
        fclose(f);
    }
    if (!done) {
        if (!in_section) fprintf(mem, "[%s]\n", section);
        fprintf(mem, "%s=%s\n", key, value);
    }
    fclose(mem);
    f = fopen(file, "w");
    if (f) { fwrite(out, 1, len, f); fclose(f); }
    free(out);
    return f != NULL;
}
