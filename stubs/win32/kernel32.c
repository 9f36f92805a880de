/* Stand-in for the two kernel32 INI calls of the suite (grund.dat and the *.ang offer files),
 * built into libkernel32.so for Mono, which hands the strings over as UTF-8.
 * Windows behaviour that the callers rely on: section and key found without regard to case,
 * the default when the file, section or key is missing, the value cut to the buffer, a write
 * that creates the file, the section or the key, or replaces the value and keeps the rest. */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

static char *trim(char *s)
{
    char *end;
    while (isspace((unsigned char)*s)) s++;
    end = s + strlen(s);
    while (end > s && isspace((unsigned char)end[-1])) *--end = 0;
    return s;
}

/* The whole file as lines; NULL where it cannot be read. */
static char **read_lines(const char *file, int *count)
{
    FILE *f = fopen(file, "r");
    char buf[4096], **lines = NULL;
    *count = 0;
    if (!f) return NULL;
    while (fgets(buf, sizeof buf, f)) {
        buf[strcspn(buf, "\r\n")] = 0;
        lines = realloc(lines, (*count + 1) * sizeof *lines);
        lines[(*count)++] = strdup(buf);
    }
    fclose(f);
    return lines;
}

static void free_lines(char **lines, int count)
{
    while (count > 0) free(lines[--count]);
    free(lines);
}

/* Is this line "[section]"? */
static int is_section(const char *line, const char *section)
{
    char tmp[4096], *t, *close;
    strncpy(tmp, line, sizeof tmp - 1);
    tmp[sizeof tmp - 1] = 0;
    t = trim(tmp);
    if (*t != '[' || !(close = strchr(t, ']'))) return 0;
    *close = 0;
    return section == NULL || strcasecmp(trim(t + 1), section) == 0;
}

/* The value of "key=value" where the line holds that key, else NULL (points into line). */
static char *key_value(char *line, const char *key)
{
    char *eq = strchr(line, '=');
    char name[4096];
    size_t len;
    if (!eq || is_section(line, NULL)) return NULL;
    len = (size_t)(eq - line) < sizeof name - 1 ? (size_t)(eq - line) : sizeof name - 1;
    memcpy(name, line, len);
    name[len] = 0;
    return strcasecmp(trim(name), key) == 0 ? eq + 1 : NULL;
}

unsigned int GetPrivateProfileString(const char *section, const char *key, const char *def,
                                     char *out, unsigned int size, const char *file)
{
    int count, i, in_section = 0;
    char **lines = read_lines(file, &count);
    const char *value = def ? def : "";
    char *found = NULL, *v;
    size_t len;
    for (i = 0; lines && section && key && i < count && !found; i++) {
        if (is_section(lines[i], NULL)) in_section = is_section(lines[i], section);
        else if (in_section && (v = key_value(lines[i], key))) found = trim(v);
    }
    if (found) {
        len = strlen(found);
        if (len >= 2 && (found[0] == '"' || found[0] == '\'') && found[len - 1] == found[0]) {
            found[len - 1] = 0;
            found++;
        }
        value = found;
    }
    if (size == 0) { free_lines(lines, count); return 0; }
    len = strlen(value);
    if (len > size - 1) {
        len = size - 1;
        while (len > 0 && ((unsigned char)value[len] & 0xC0) == 0x80) len--;
    }
    memcpy(out, value, len);
    out[len] = 0;
    free_lines(lines, count);
    return (unsigned int)len;
}

int WritePrivateProfileString(const char *section, const char *key, const char *value, const char *file)
{
    int count, i, in_section = 0, section_end = -1, key_line = -1, section_line = -1;
    char **lines = read_lines(file, &count);
    FILE *f;
    if (!section) { free_lines(lines, count); return 0; }
    for (i = 0; i < count; i++) {
        if (is_section(lines[i], NULL)) {
            in_section = is_section(lines[i], section);
            if (in_section && section_line < 0) section_line = section_end = i;
        } else if (in_section) {
            if (trim(lines[i])[0]) section_end = i;
            if (key && key_line < 0 && key_value(lines[i], key)) key_line = i;
        }
    }
    if (!(f = fopen(file, "w"))) { free_lines(lines, count); return 0; }
    for (i = 0; i < count; i++) {
        int in_this = section_line >= 0 && i >= section_line && i <= section_end;
        if (!key && in_this) continue;                  /* no key: the section goes */
        if (i == key_line) {
            if (value) fprintf(f, "%s=%s\r\n", key, value);   /* no value: the key goes */
        } else {
            fprintf(f, "%s\r\n", lines[i]);
        }
        if (i == section_end && key && value && key_line < 0) fprintf(f, "%s=%s\r\n", key, value);
    }
    if (section_line < 0 && key && value) fprintf(f, "[%s]\r\n%s=%s\r\n", section, key, value);
    fclose(f);
    free_lines(lines, count);
    return 1;
}
