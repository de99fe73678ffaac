/* Stands in for the Windows shell's file drop API (shell32.dll: DragAcceptFiles, DragQueryFile,
   DragFinish). The drop handle is a DROPFILES block made with malloc (Marshal.AllocHGlobal
   under Mono); DragFinish frees it with free. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

typedef struct {
    uint32_t pFiles;
    int32_t x, y;
    int32_t fNC;
    int32_t fWide;
} DROPFILES;

void DragAcceptFiles(void *hwnd, int accept)
{
}

/* Reads one character of a UTF-16 name and writes it as UTF-8 (Mono's ANSI), giving its length. */
static int utf8(const uint16_t **w, unsigned char *out)
{
    uint32_t c = *(*w)++;
    if (c >= 0xD800 && c < 0xDC00 && **w >= 0xDC00 && **w < 0xE000)
        c = 0x10000 + ((c - 0xD800) << 10) + (*(*w)++ - 0xDC00);
    if (c < 0x80) {
        out[0] = c;
        return 1;
    }
    if (c < 0x800) {
        out[0] = 0xC0 | c >> 6;
        out[1] = 0x80 | (c & 0x3F);
        return 2;
    }
    if (c < 0x10000) {
        out[0] = 0xE0 | c >> 12;
        out[1] = 0x80 | (c >> 6 & 0x3F);
        out[2] = 0x80 | (c & 0x3F);
        return 3;
    }
    out[0] = 0xF0 | c >> 18;
    out[1] = 0x80 | (c >> 12 & 0x3F);
    out[2] = 0x80 | (c >> 6 & 0x3F);
    out[3] = 0x80 | (c & 0x3F);
    return 4;
}

/* Index 0xFFFFFFFF gives the count; an index gives that name's length and, with a buffer, copies
   as much of it as fits with its NUL; an index past the end gives 0. */
unsigned int DragQueryFile(void *hdrop, unsigned int file, char *name, unsigned int size)
{
    const DROPFILES *df = hdrop;
    const char *p = (const char *)hdrop + df->pFiles;
    const uint16_t *w = (const uint16_t *)p;
    unsigned int i, len = 0;
    unsigned char c[4];
    int n;

    for (i = 0; df->fWide ? *w : *p; i++) {
        if (i == file) {
            while (df->fWide ? *w : *p) {
                n = df->fWide ? utf8(&w, c) : (c[0] = *p++, 1);
                if (name && len + n >= size)
                    break;
                if (name)
                    memcpy(name + len, c, n);
                len += n;
            }
            if (name && size)
                name[len] = 0;
            return len;
        }
        if (df->fWide)
            while (*w++);
        else
            while (*p++);
    }
    return file == 0xFFFFFFFF ? i : 0;
}

void DragFinish(void *hdrop)
{
    free(hdrop);
}
