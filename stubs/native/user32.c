/*
 * Stand-in for the Windows DLLs user32.dll and winbrand.dll, built as libuser32.so and
 * libwinbrand.so beside the program. There are no Windows windows here: FindWindowEx finds
 * none, ShowWindow reports the window as not shown before, SendMessage takes every message.
 * BrandingFormatString fills the branding fields of its format from this machine's
 * /etc/os-release and hands back a new UTF-16 string that the caller frees.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef uint16_t wchar16;

int FindWindowEx(int parent, int after, const char *class_name, const char *title) { return 0; }
int FindWindowExA(int parent, int after, const char *class_name, const char *title) { return 0; }
int ShowWindow(int hwnd, int show) { return 0; }
int SendMessage(void *hwnd, int msg, intptr_t wparam, void *lparam) { return 1; }
int SendMessageA(void *hwnd, int msg, intptr_t wparam, void *lparam) { return 1; }
int SendMessageW(void *hwnd, int msg, intptr_t wparam, void *lparam) { return 1; }

/* Reads KEY="value" from /etc/os-release into out; leaves out empty when it is not there. */
static void os_release(const char *key, char *out, size_t size) {
    char line[512];
    size_t len = strlen(key);
    FILE *f = fopen("/etc/os-release", "r");
    out[0] = 0;
    if (!f) return;
    while (fgets(line, sizeof line, f)) {
        if (strncmp(line, key, len) == 0 && line[len] == '=') {
            char *v = line + len + 1;
            v[strcspn(v, "\r\n")] = 0;
            if (*v == '"') { v++; v[strcspn(v, "\"")] = 0; }
            snprintf(out, size, "%s", v);
            break;
        }
    }
    fclose(f);
}

/* The value of one branding field, or NULL when the field is not known. */
static const char *field(const char *name, char *out, size_t size) {
    char a[256], b[256];
    if (!strcmp(name, "WINDOWS_LONG")) { os_release("PRETTY_NAME", out, size); return out; }
    if (!strcmp(name, "WINDOWS_GENERIC") || !strcmp(name, "WINDOWS_SHORT")) { os_release("NAME", out, size); return out; }
    if (!strcmp(name, "WINDOWS_VERSION")) { os_release("VERSION", out, size); return out; }
    if (!strcmp(name, "WINDOWS_PRODUCT")) {
        os_release("NAME", a, sizeof a); os_release("VERSION_ID", b, sizeof b);
        snprintf(out, size, "%s %s", a, b); return out;
    }
    return NULL;
}

/* Appends UTF-8 text to a UTF-16 buffer (characters beyond the BMP become surrogate pairs). */
static size_t put_utf8(wchar16 *dst, size_t at, const unsigned char *s) {
    while (*s) {
        uint32_t c = *s++;
        if (c >= 0xF0 && s[0] && s[1] && s[2]) { c = ((c & 7) << 18) | ((s[0] & 63) << 12) | ((s[1] & 63) << 6) | (s[2] & 63); s += 3; }
        else if (c >= 0xE0 && s[0] && s[1]) { c = ((c & 15) << 12) | ((s[0] & 63) << 6) | (s[1] & 63); s += 2; }
        else if (c >= 0xC0 && s[0]) { c = ((c & 31) << 6) | (s[0] & 63); s += 1; }
        if (c > 0xFFFF) { c -= 0x10000; dst[at++] = 0xD800 | (c >> 10); dst[at++] = 0xDC00 | (c & 0x3FF); }
        else dst[at++] = (wchar16)c;
    }
    return at;
}

wchar16 *BrandingFormatString(const wchar16 *format) {
    size_t n = 0, i, at = 0;
    while (format && format[n]) n++;
    wchar16 *out = malloc((n * 2 + 1) * sizeof(wchar16) + 4096);
    for (i = 0; i < n; i++) {
        if (format[i] == '%') {
            char name[64], value[512];
            size_t j = i + 1, k = 0;
            while (j < n && format[j] != '%' && format[j] < 128 && k < sizeof name - 1) name[k++] = (char)format[j++];
            name[k] = 0;
            if (j < n && format[j] == '%' && field(name, value, sizeof value)) {
                at = put_utf8(out, at, (const unsigned char *)value);
                i = j;
                continue;
            }
        }
        out[at++] = format[i];
    }
    out[at] = 0;
    return out;
}
