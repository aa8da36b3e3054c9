/*
 * Stand-in for BitBlt of Windows' gdi32.dll, which Mono on Linux lacks (it maps gdi32.dll to
 * libgdiplus, which has no BitBlt). src/App.config maps gdi32.dll to this library.
 *
 * Under Mono a device context from Graphics.GetHdc is libgdiplus's graphics object, whose second
 * field is its cairo context. BitBlt paints what the source context's surface holds (for a window,
 * its pixels on screen) into the destination context, SRCCOPY only.
 */
typedef struct _cairo cairo_t;
typedef struct _cairo_surface cairo_surface_t;

typedef struct {
    int backend;
    cairo_t *ct;
} graphics;

cairo_surface_t *cairo_get_target(cairo_t *cr);
void cairo_surface_flush(cairo_surface_t *surface);
void cairo_save(cairo_t *cr);
void cairo_restore(cairo_t *cr);
void cairo_set_operator(cairo_t *cr, int op);
void cairo_set_source_surface(cairo_t *cr, cairo_surface_t *surface, double x, double y);
void cairo_rectangle(cairo_t *cr, double x, double y, double width, double height);
void cairo_fill(cairo_t *cr);

#define SRCCOPY 0x00CC0020
#define CAIRO_OPERATOR_SOURCE 1

int BitBlt(graphics *hdcDest, int nXDest, int nYDest, int nWidth, int nHeight,
           graphics *hdcSrc, int nXSrc, int nYSrc, int dwRop)
{
    cairo_surface_t *source;

    if (hdcDest == 0 || hdcSrc == 0 || dwRop != SRCCOPY)
        return 0;
    source = cairo_get_target(hdcSrc->ct);
    cairo_surface_flush(source);
    cairo_save(hdcDest->ct);
    cairo_set_operator(hdcDest->ct, CAIRO_OPERATOR_SOURCE);
    cairo_set_source_surface(hdcDest->ct, source, nXDest - nXSrc, nYDest - nYSrc);
    cairo_rectangle(hdcDest->ct, nXDest, nYDest, nWidth, nHeight);
    cairo_fill(hdcDest->ct);
    cairo_restore(hdcDest->ct);
    cairo_surface_flush(cairo_get_target(hdcDest->ct));
    return 1;
}
