/* Stand-in for the Windows DLLs that the code calls through Declare / DllImport:
 *   kernel32   GetPrivateProfileStringA, WritePrivateProfileStringA (004 Cini), CreateFileA (009 MK.OpenMoneyBox)
 *   user32     AnimateWindow (the forms' Load and close clicks)
 *   NuDisk21   fx_DetectKey, fx_CloseKey (005 USBKey; the USB licence key: never present)
 * The build copies this one library as libkernel32.so, libuser32.so and libNuDisk21.so into out/,
 * where Mono looks for lib<name>.so beside the assembly that declares the call.
 * Strings come in as Mono marshals "ANSI" on Linux: UTF-8. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <stdint.h>

/* ---- INI files ---- */

/* Windows paths ("C:\x\config.ini", "/work/out\config.ini"): backslashes become slashes. */
static void unix_path(const char *in, char *out, size_t size)
{
    size_t i;
    for (i = 0; in[i] && i + 1 < size; i++)
        out[i] = in[i] == '\\' ? '/' : in[i];
    out[i] = 0;
}

static char *trim(char *s)
{
    char *e;
    while (*s && isspace((unsigned char)*s)) s++;
    e = s + strlen(s);
    while (e > s && isspace((unsigned char)e[-1])) *--e = 0;
    return s;
}

/* Reads the whole file into memory as lines; returns the line count, or -1 when the file is missing. */
static int read_lines(const char *file, char ***lines)
{
    char path[4096], buf[8192];
    int n = 0, cap = 0;
    FILE *f;
    unix_path(file, path, sizeof path);
    f = fopen(path, "rb");
    *lines = NULL;
    if (!f) return -1;
    while (fgets(buf, sizeof buf, f)) {
        if (n == cap) { cap = cap ? cap * 2 : 64; *lines = realloc(*lines, cap * sizeof(char *)); }
        (*lines)[n] = strdup(n == 0 && memcmp(buf, "\xEF\xBB\xBF", 3) == 0 ? buf + 3 : buf);
        n++;
    }
    fclose(f);
    return n;
}

static void free_lines(char **lines, int n)
{
    int i;
    for (i = 0; i < n; i++) free(lines[i]);
    free(lines);
}

/* "[name]" line: returns 1 when it names the section (case-insensitive). */
static int is_section(const char *line, const char *section, int *is_header)
{
    char tmp[8192], *t, *e;
    strncpy(tmp, line, sizeof tmp - 1); tmp[sizeof tmp - 1] = 0;
    t = trim(tmp);
    *is_header = t[0] == '[' && (e = strchr(t, ']')) != NULL;
    if (!*is_header) return 0;
    *e = 0;
    return strcasecmp(trim(t + 1), section) == 0;
}

/* "key=value" line: returns the value (trimmed, in tmp) when the key matches (case-insensitive). */
static char *key_value(const char *line, const char *key, char *tmp, size_t size)
{
    char *eq, *t;
    strncpy(tmp, line, size - 1); tmp[size - 1] = 0;
    t = trim(tmp);
    if (t[0] == ';' || (eq = strchr(t, '=')) == NULL) return NULL;
    *eq = 0;
    if (strcasecmp(trim(t), key) != 0) return NULL;
    return trim(eq + 1);
}

/* A VB Declare passes each ByVal String by reference, and Mono copies it back after the call by
 * reading as many bytes as the managed string had characters. For a string with non-ASCII text those
 * bytes may end inside a UTF-8 character, which makes Mono throw; such a tail is blanked here.
 * Only the copied-back text changes (the callers pass temporaries), never what this library read. */
static void fit_copy_back(const char *cs)
{
    char *s = (char *)cs;
    size_t units = 0, i;
    if (!s) return;
    for (i = 0; s[i]; i++)
        if (((unsigned char)s[i] & 0xC0) != 0x80) units += ((unsigned char)s[i] >= 0xF0) ? 2 : 1;
    if (units >= i || ((unsigned char)s[units] & 0xC0) != 0x80) return;
    for (i = units; i > 0 && ((unsigned char)s[i - 1] & 0xC0) == 0x80; i--) ;
    if (i > 0) i--;
    for (; i < units; i++) s[i] = ' ';
}

/* Cuts at most max bytes of UTF-8 text without splitting a character. */
static size_t utf8_cut(const char *s, size_t len, size_t max)
{
    if (len <= max) return len;
    while (max > 0 && ((unsigned char)s[max] & 0xC0) == 0x80) max--;
    return max;
}

int GetPrivateProfileStringA(const char *app, const char *key, const char *def,
                             char *ret, unsigned int size, const char *file)
{
    char **lines, tmp[8192], *value = NULL;
    const char *src;
    int n, i, in_sec = 0, hdr;
    size_t len;
    if (!ret || size == 0) return 0;
    n = read_lines(file, &lines);
    for (i = 0; i < n && !value && app && key; i++) {
        int match = is_section(lines[i], app, &hdr);
        if (hdr) in_sec = match;
        else if (in_sec) value = key_value(lines[i], key, tmp, sizeof tmp);
    }
    if (value) {
        len = strlen(value);
        if (len >= 2 && (value[0] == '"' || value[0] == '\'') && value[len - 1] == value[0]) {
            value[len - 1] = 0; value++;
        }
        src = value;
    } else {
        src = def ? def : "";
    }
    len = utf8_cut(src, strlen(src), size - 1);
    memcpy(ret, src, len);
    ret[len] = 0;
    if (n > 0) free_lines(lines, n);
    fit_copy_back(app); fit_copy_back(key); fit_copy_back(def); fit_copy_back(file);
    return (int)len;
}

/* Sets key=value in the section (adding the section or the key when missing);
 * a NULL value deletes the key, a NULL key deletes the section. Returns 1 on success. */
int WritePrivateProfileStringA(const char *app, const char *key, const char *value, const char *file)
{
    char **lines, tmp[8192], path[4096];
    const char *nl = "\r\n";
    int n, i, in_sec = 0, hdr, sec_end = -1, done = 0, skip_sec = 0;
    FILE *f;
    if (!app) return 0;
    n = read_lines(file, &lines);
    if (n < 0) n = 0;
    if (n > 0 && !strstr(lines[0], "\r\n")) nl = "\n";
    unix_path(file, path, sizeof path);
    f = fopen(path, "wb");
    if (!f) { free_lines(lines, n); return 0; }
    for (i = 0; i < n; i++) {
        int match = is_section(lines[i], app, &hdr);
        if (hdr) {
            if (in_sec && !done && key && value) { fprintf(f, "%s=%s%s", key, value, nl); done = 1; }
            in_sec = match;
            skip_sec = match && !key;
            if (match) sec_end = i;
        } else if (in_sec && key && key_value(lines[i], key, tmp, sizeof tmp)) {
            if (value && !done) fprintf(f, "%s=%s%s", key, value, nl);
            done = 1;
            continue;
        }
        if (!skip_sec) {
            size_t l = strlen(lines[i]);
            fputs(lines[i], f);
            if (i == n - 1 && l && lines[i][l - 1] != '\n' && key && value && !done) fputs(nl, f);
        }
    }
    if (key && value && !done) {
        if (!in_sec || sec_end < 0) fprintf(f, "[%s]%s", app, nl);
        fprintf(f, "%s=%s%s", key, value, nl);
    }
    fclose(f);
    free_lines(lines, n);
    fit_copy_back(app); fit_copy_back(key); fit_copy_back(value); fit_copy_back(file);
    return 1;
}

/* ---- devices ---- */

/* No LPT port here: INVALID_HANDLE_VALUE, so the caller finds no cash drawer. */
intptr_t CreateFileA(const char *name, int access, int share, int security,
                     int disposition, int flags, int template_file)
{
    return -1;
}

/* The managed code shows (Load) or closes (after the hide) the window itself. */
int AnimateWindow(void *hwnd, int time, int flags)
{
    return 1;
}

/* The USB licence key is never present. */
int fx_DetectKey(const char *password)
{
    return 0;
}

void fx_CloseKey(void)
{
}
