/* Helper for the native stand-ins (stubs/Native): Mono's read-back of VB Declare strings. */
#include <string.h>

/* A VB Declare passes each String in and out (VBByRefStr), and Mono reads it back as the first
 * Len(string) bytes, which cuts a multi-byte UTF-8 character and throws. So, after the call, the
 * first Len bytes of a non-ASCII argument are made whole: its leading whole characters, then '?'.
 * Only the caller's copy of the argument changes; DllImport callers are not affected at all. */
static void vbbyrefstr(char *s)
{
    if (!s) return;
    size_t len = 0, n = strlen(s), cut = 0;
    for (size_t i = 0; i < n; i++) {
        unsigned char c = s[i];
        if ((c & 0xC0) != 0x80) len += c >= 0xF0 ? 2 : 1;
    }
    if (len >= n) return;
    while (cut < n && cut < len) {
        unsigned char c = s[cut];
        size_t k = c < 0x80 ? 1 : c < 0xE0 ? 2 : c < 0xF0 ? 3 : 4;
        if (cut + k > len) break;
        cut += k;
    }
    memset(s + cut, '?', len - cut);
}

