/* Stand-in for the two INI functions of Windows' kernel32.dll that the program declares
 * (GetPrivateProfileStringA, WritePrivateProfileStringA), for Mono on Linux. Section and key
 * names match without regard to case; spaces around names and values are dropped. */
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
    while (end > s && isspace((unsigned char)end[-1])) *--end = '\0';
    return s;
}

/* The whole file as text, or NULL where it can't be read. */
static char *slurp(const char *file)
{
    FILE *f = fopen(file, "rb");
    char *text;
    long size;
    if (!f) return NULL;
    fseek(f, 0, SEEK_END);
    size = ftell(f);
    rewind(f);
    text = malloc(size + 1);
    text[fread(text, 1, size, f)] = '\0';
    fclose(f);
    return text;
}

/* Looks for key in section. Returns 2 where the key is there (*value: the start of its value,
 * *after: the start of the next line), 1 where only the section is (*after: the end of its last
 * entry), 0 where neither is. */
static int find(char *text, const char *section, const char *key, char **value, char **after)
{
    char *p, *next, buf[4096];
    int in_section = 0, found = 0;
    for (p = text; *p; p = next) {
        size_t len = strcspn(p, "\n");
        char *t, *eq;
        next = p[len] ? p + len + 1 : p + len;
        snprintf(buf, sizeof buf, "%.*s", (int)len, p);
        t = trim(buf);
        eq = strchr(t, '=');
        if (*t == '[') {
            if (strchr(t, ']')) *strchr(t, ']') = '\0';
            in_section = strcasecmp(trim(t + 1), section) == 0;
            if (in_section) { found = 1; *after = next; }
        } else if (in_section && *t && *t != ';') {
            *after = next;
            if (eq) {
                *eq = '\0';
                if (strcasecmp(trim(t), key) == 0) {
                    *value = p + (trim(eq + 1) - buf);
                    return 2;
                }
            }
        }
    }
    return found;
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *def,
                             char *returned, int size, const char *file)
{
    char *text = slurp(file), *value, *after;
    const char *result = def ? def : "";
    size_t len;
    int count;
    if (text && find(text, section, key, &value, &after) == 2) {
        /* the value runs to the end of its line, spaces and CR dropped */
        len = after - value;
        while (len && isspace((unsigned char)value[len - 1])) len--;
        value[len] = '\0';
        result = value;
    }
    /* copied with its NUL, cut to fit. The count leaves the NUL out; Mono hands the strings
     * over as UTF-8, so it counts characters, not bytes, as Windows' one-byte code pages do. */
    len = size > 0 ? strlen(result) : 0;
    if (size > 0) {
        if ((int)len > size - 1) len = size - 1;
        memcpy(returned, result, len);
        returned[len] = '\0';
    }
    free(text);
    for (count = 0; len > 0; len--)
        count += (returned[len - 1] & 0xC0) != 0x80;
    return count;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *value,
                               const char *file)
{
    char *text = slurp(file), *old, *after, *keep_to, *eol;
    FILE *f;
    int found;
    if (!text) text = calloc(1, 1);
    eol = strstr(text, "\r\n") ? "\r\n" : "\n";
    found = find(text, section, key, &old, &after);
    /* a key's value is replaced; a new key goes after its section's last entry, a new
     * section at the end */
    if (found == 0) after = text + strlen(text);
    keep_to = found == 2 ? old : after;
    f = fopen(file, "wb");
    if (!f) { free(text); return 0; }
    fwrite(text, 1, keep_to - text, f);
    if (found != 2 && keep_to > text && keep_to[-1] != '\n') fputs(eol, f);
    if (found == 0) fprintf(f, "[%s]%s", section, eol);
    if (found != 2) fprintf(f, "%s=", key);
    fprintf(f, "%s%s", value, eol);
    fputs(after, f);
    fclose(f);
    free(text);
    return 1;
}
