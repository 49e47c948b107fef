/*
 * Stand-in for Windows' gdi32.dll under Mono on Linux (not the real library).
 * It holds only the two functions that the program calls:
 *   BitBlt               copies the pixels of a window into a bitmap (Form6.GetFormImage);
 *   AddFontMemResourceEx makes font bytes from memory known to fontconfig (Form1.GetFont).
 * Under Mono, Graphics.GetHdc() hands out libgdiplus' GpGraphics pointer; its second field
 * (after an int) is the cairo_t that draws on the window or the bitmap.
 */
#include <cairo.h>
#include <fontconfig/fontconfig.h>
#include <stdio.h>
#include <stdlib.h>
#include <unistd.h>

typedef struct {
    int backend;
    cairo_t *ct;
} GpGraphicsHead;

int BitBlt(void *hdcDest, int nXDest, int nYDest, int nWidth, int nHeight,
           void *hdcSrc, int nXSrc, int nYSrc, int dwRop)
{
    cairo_t *dest = ((GpGraphicsHead *)hdcDest)->ct;
    cairo_surface_t *bron = cairo_get_target(((GpGraphicsHead *)hdcSrc)->ct);
    (void)dwRop;
    cairo_surface_flush(bron);
    cairo_save(dest);
    cairo_identity_matrix(dest);
    cairo_set_operator(dest, CAIRO_OPERATOR_SOURCE);
    cairo_set_source_surface(dest, bron, nXDest - nXSrc, nYDest - nYSrc);
    cairo_rectangle(dest, nXDest, nYDest, nWidth, nHeight);
    cairo_fill(dest);
    cairo_restore(dest);
    cairo_surface_flush(cairo_get_target(dest));
    return 1;
}

void *AddFontMemResourceEx(void *pbFont, unsigned int cbFont, void *pdv, unsigned int *pcFonts)
{
    char pad[] = "/tmp/gdi32-font-XXXXXX";
    int fd = mkstemp(pad);
    (void)pdv;
    if (fd < 0)
        return NULL;
    if (write(fd, pbFont, cbFont) != (ssize_t)cbFont) {
        close(fd);
        return NULL;
    }
    close(fd);
    if (!FcConfigAppFontAddFile(FcConfigGetCurrent(), (const FcChar8 *)pad))
        return NULL;
    if (pcFonts)
        *pcFonts = 1;
    return pbFont;
}
