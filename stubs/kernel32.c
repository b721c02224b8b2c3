/*
 * Stand-in for kernel32.dll's profile (INI file) functions, built as libkernel32.so, which Mono
 * loads for the program's `Declare ... Lib "kernel32"`. It holds only the two functions the
 * program calls, GetPrivateProfileStringA and WritePrivateProfileStringA, and does their work on
 * real files. A backslash in a file name is taken as a folder separator. Section and key names
 * match without regard to case; spaces around names and values are dropped. Strings are UTF-8.
 */
#include <ctype.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>

typedef struct {
    char **line;
    int count;
} Lines;

static char *file_path(const char *name)
{
    char *path = strdup(name), *c;
    for (c = path; *c; c++)
        if (*c == '\\')
            *c = '/';
    return path;
}

static void read_lines(const char *name, Lines *lines)
{
    char *path = file_path(name), buffer[4096];
    FILE *f = fopen(path, "r");
    lines->line = NULL;
    lines->count = 0;
    free(path);
    if (!f)
        return;
    while (fgets(buffer, sizeof buffer, f)) {
        buffer[strcspn(buffer, "\r\n")] = '\0';
        lines->line = realloc(lines->line, (lines->count + 1) * sizeof(char *));
        lines->line[lines->count++] = strdup(buffer);
    }
    fclose(f);
}

static int write_lines(const char *name, Lines *lines)
{
    char *path = file_path(name);
    FILE *f = fopen(path, "w");
    int i;
    free(path);
    if (!f)
        return 0;
    for (i = 0; i < lines->count; i++)
        if (lines->line[i])
            fprintf(f, "%s\n", lines->line[i]);
    return fclose(f) == 0;
}

static void free_lines(Lines *lines)
{
    int i;
    for (i = 0; i < lines->count; i++)
        free(lines->line[i]);
    free(lines->line);
}

/* Copies text without the spaces around it into out (of the given size). */
static void trimmed(const char *text, size_t length, char *out, size_t size)
{
    while (length && isspace((unsigned char)*text)) {
        text++;
        length--;
    }
    while (length && isspace((unsigned char)text[length - 1]))
        length--;
    if (length >= size)
        length = size - 1;
    memcpy(out, text, length);
    out[length] = '\0';
}

/* 1 when the line is a section header, with its name in name. */
static int section_name(const char *line, char *name, size_t size)
{
    const char *end;
    while (isspace((unsigned char)*line))
        line++;
    if (*line != '[' || !(end = strchr(line, ']')))
        return 0;
    trimmed(line + 1, end - line - 1, name, size);
    return 1;
}

/* 1 when the line is key=value, with the key's name in name and the value's start in value. */
static int key_name(const char *line, char *name, size_t size, const char **value)
{
    const char *equals = strchr(line, '=');
    if (!equals)
        return 0;
    trimmed(line, equals - line, name, size);
    *value = equals + 1;
    return name[0] != '\0' && name[0] != ';';
}

/* The index of the section's header line, or -1; end gets the index after its last line. */
static int find_section(Lines *lines, const char *section, int *end)
{
    char name[1024];
    int i, start = -1;
    for (i = 0; i < lines->count; i++) {
        if (!lines->line[i] || !section_name(lines->line[i], name, sizeof name))
            continue;
        if (start >= 0)
            break;
        if (strcasecmp(name, section) == 0)
            start = i;
    }
    *end = i;
    return start;
}

static int utf8_chars(const char *text, size_t length)
{
    int count = 0;
    size_t i;
    for (i = 0; i < length; i++)
        if (((unsigned char)text[i] & 0xC0) != 0x80)
            count++;
    return count;
}

/* Copies text into buffer, cut to size - 1 bytes on a character boundary; returns the characters. */
static int copy_value(const char *text, char *buffer, int size)
{
    size_t length = strlen(text);
    if (length > (size_t)size - 1) {
        length = size - 1;
        while (length && ((unsigned char)text[length] & 0xC0) == 0x80)
            length--;
    }
    memcpy(buffer, text, length);
    buffer[length] = '\0';
    return utf8_chars(buffer, length);
}

int GetPrivateProfileStringA(const char *section, const char *key, const char *fallback,
                             char *buffer, int size, const char *file)
{
    Lines lines;
    char name[1024], value[4096];
    const char *rest;
    int i, end, start, used = 0, result = -1;
    if (!buffer || size <= 0)
        return 0;
    read_lines(file, &lines);
    start = section ? find_section(&lines, section, &end) : -1;
    for (i = start + 1; start >= 0 && i < end; i++) {
        if (!key_name(lines.line[i], name, sizeof name, &rest))
            continue;
        if (!key) {
            /* Every key name followed by a null, with one more null at the end. */
            size_t length = strlen(name);
            if (used + length + 2 > (size_t)size)
                break;
            memcpy(buffer + used, name, length + 1);
            used += length + 1;
        } else if (strcasecmp(name, key) == 0) {
            trimmed(rest, strlen(rest), value, sizeof value);
            result = copy_value(value, buffer, size);
            break;
        }
    }
    free_lines(&lines);
    if (!key) {
        buffer[used] = '\0';
        return utf8_chars(buffer, used);
    }
    if (result < 0)
        result = copy_value(fallback ? fallback : "", buffer, size);
    return result;
}

int WritePrivateProfileStringA(const char *section, const char *key, const char *text,
                               const char *file)
{
    Lines lines;
    char name[1024];
    const char *rest;
    char *entry = NULL;
    int i, end, start, done = 0, result;
    if (!section)
        return 0;
    read_lines(file, &lines);
    start = find_section(&lines, section, &end);
    if (key && text) {
        entry = malloc(strlen(key) + strlen(text) + 2);
        sprintf(entry, "%s=%s", key, text);
    }
    if (start >= 0 && !key) {
        /* No key: the whole section goes. */
        for (i = start; i < end; i++) {
            free(lines.line[i]);
            lines.line[i] = NULL;
        }
        done = 1;
    }
    for (i = start + 1; start >= 0 && key && i < end && !done; i++) {
        if (!key_name(lines.line[i], name, sizeof name, &rest) || strcasecmp(name, key) != 0)
            continue;
        free(lines.line[i]);
        lines.line[i] = entry; /* no value: the key goes */
        entry = NULL;
        done = 1;
    }
    if (entry) {
        int at = end;
        if (start < 0) {
            at = lines.count;
            lines.line = realloc(lines.line, (lines.count + 1) * sizeof(char *));
            lines.line[lines.count++] = malloc(strlen(section) + 3);
            sprintf(lines.line[at++], "[%s]", section);
        } else {
            while (at > start + 1 && lines.line[at - 1] && lines.line[at - 1][0] == '\0')
                at--;
        }
        lines.line = realloc(lines.line, (lines.count + 1) * sizeof(char *));
        memmove(lines.line + at + 1, lines.line + at, (lines.count - at) * sizeof(char *));
        lines.line[at] = entry;
        lines.count++;
    }
    result = write_lines(file, &lines);
    free_lines(&lines);
    return result;
}
