/*
 * STAND-IN for the Windows DLL gdi32, of which the program calls only BitBlt (Form11, Form12 and
 * Form19 copy the window's pixels into a bitmap with SRCCOPY). Under Mono a device context from
 * Graphics.GetHdc is a libgdiplus graphics object: an int backend field followed by its cairo_t *.
 * BitBlt paints the source context's surface into the destination rectangle, so the pixels are
 * really copied. Built by BELVEBEX.vbproj into libgdi32.so beside BELVEBEX.exe.
 */
typedef struct _cairo cairo_t;
typedef struct _cairo_surface cairo_surface_t;
typedef struct {
    int backend;
    cairo_t *ct;
} GpGraphics;

cairo_surface_t *cairo_get_target(cairo_t *cr);
void cairo_surface_flush(cairo_surface_t *surface);
void cairo_save(cairo_t *cr);
void cairo_restore(cairo_t *cr);
void cairo_rectangle(cairo_t *cr, double x, double y, double width, double height);
void cairo_clip(cairo_t *cr);
void cairo_set_source_surface(cairo_t *cr, cairo_surface_t *surface, double x, double y);
void cairo_set_operator(cairo_t *cr, int op);
void cairo_paint(cairo_t *cr);

#define CAIRO_OPERATOR_SOURCE 1

int BitBlt(GpGraphics *dest, int x, int y, int width, int height,
           GpGraphics *src, int xSrc, int ySrc, int rop)
{
    cairo_surface_t *surface = cairo_get_target(src->ct);

    (void) rop;
    cairo_surface_flush(surface);
    cairo_save(dest->ct);
    cairo_rectangle(dest->ct, x, y, width, height);
    cairo_clip(dest->ct);
    cairo_set_source_surface(dest->ct, surface, x - xSrc, y - ySrc);
    cairo_set_operator(dest->ct, CAIRO_OPERATOR_SOURCE);
    cairo_paint(dest->ct);
    cairo_restore(dest->ct);
    return 1;
}
