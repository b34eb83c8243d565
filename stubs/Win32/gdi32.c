/*
 * Stand-in for the screen-capture entry points that 006 calls through P/Invoke
 * (FdExtensionBaseForm.DesktopImage, CatturaPorzioneDiSchermoFullImageForm), built into
 * libVellelioWin32.so with user32.c and reached through Mono's dllmap (Vellelio.UI.dll.config):
 * - user32 GetDesktopWindow: the X root window; GetDC: a device context for it (the root window's id);
 *   ReleaseDC: nothing to free;
 * - gdi32 StretchBlt from the desktop's device context: the rectangle of the screen is read from the
 *   X server (XGetImage of the root window) and drawn, stretched to the destination rectangle, on the
 *   Graphics behind the destination device context. Under Mono, Graphics.GetHdc gives the libgdiplus
 *   Graphics itself (held busy until ReleaseHdc), so the image is drawn there with
 *   GdipDrawImageRectRectI between a GdipReleaseDC and a GdipGetDC that leave it as the caller has it.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stddef.h>
#include <stdint.h>

/* The leading fields of Xlib's XImage (its layout is part of Xlib's ABI). */
typedef struct {
    int width, height, xoffset, format;
    char *data;
    int byte_order, bitmap_unit, bitmap_bit_order, bitmap_pad, depth, bytes_per_line, bits_per_pixel;
} x_image_t;

typedef void *(*x_open_display_t)(const char *);
typedef unsigned long (*x_default_root_window_t)(void *);
typedef x_image_t *(*x_get_image_t)(void *, unsigned long, int, int, unsigned int, unsigned int, unsigned long, int);
typedef int (*x_destroy_image_t)(x_image_t *);
typedef int (*gdip_create_bitmap_t)(int, int, int, int, void *, void **);
typedef int (*gdip_draw_image_t)(void *, void *, int, int, int, int, int, int, int, int, int, void *, void *, void *);
typedef int (*gdip_dispose_image_t)(void *);
typedef int (*gdip_get_dc_t)(void *, void **);
typedef int (*gdip_release_dc_t)(void *, void *);

#define ALL_PLANES (~0UL)
#define Z_PIXMAP 2
#define PIXEL_FORMAT_32BPP_ARGB 0x0026200A
#define UNIT_PIXEL 2

static void *display;
static unsigned long root;
static x_get_image_t x_get_image;
static x_destroy_image_t x_destroy_image;

static int screen_open(void)
{
    if (display) return 1;
    void *lib = dlopen("libX11.so.6", RTLD_LAZY);
    if (!lib) return 0;
    x_open_display_t open_display = (x_open_display_t)dlsym(lib, "XOpenDisplay");
    x_default_root_window_t default_root = (x_default_root_window_t)dlsym(lib, "XDefaultRootWindow");
    x_get_image = (x_get_image_t)dlsym(lib, "XGetImage");
    x_destroy_image = (x_destroy_image_t)dlsym(lib, "XDestroyImage");
    if (!open_display || !default_root || !x_get_image || !x_destroy_image) return 0;
    display = open_display(NULL);
    if (!display) return 0;
    root = default_root(display);
    return 1;
}

int GetDesktopWindow(void) { return screen_open() ? (int)root : 0; }
int GetDC(int hWnd) { return hWnd; }
int ReleaseDC(int hWnd, int hDC) { (void)hWnd; (void)hDC; return 1; }

int StretchBlt(void *hdcDest, int x, int y, int width, int height, int hdcSrc,
               int xSrc, int ySrc, int widthSrc, int heightSrc, int rop)
{
    (void)rop;
    if (!hdcDest || !screen_open() || (unsigned long)(unsigned int)hdcSrc != root || widthSrc <= 0 || heightSrc <= 0) return 0;
    void *gdiplus = dlopen("libgdiplus.so.0", RTLD_LAZY);
    gdip_create_bitmap_t create_bitmap = gdiplus ? (gdip_create_bitmap_t)dlsym(gdiplus, "GdipCreateBitmapFromScan0") : 0;
    gdip_draw_image_t draw_image = gdiplus ? (gdip_draw_image_t)dlsym(gdiplus, "GdipDrawImageRectRectI") : 0;
    gdip_dispose_image_t dispose_image = gdiplus ? (gdip_dispose_image_t)dlsym(gdiplus, "GdipDisposeImage") : 0;
    gdip_get_dc_t get_dc = gdiplus ? (gdip_get_dc_t)dlsym(gdiplus, "GdipGetDC") : 0;
    gdip_release_dc_t release_dc = gdiplus ? (gdip_release_dc_t)dlsym(gdiplus, "GdipReleaseDC") : 0;
    if (!create_bitmap || !draw_image || !dispose_image || !get_dc || !release_dc) return 0;

    x_image_t *image = x_get_image(display, root, xSrc, ySrc, (unsigned int)widthSrc, (unsigned int)heightSrc, ALL_PLANES, Z_PIXMAP);
    if (!image) return 0;
    int done = 0;
    void *bitmap = 0;
    /* 24-bit TrueColor screens (Xvfb's) give 32 bits a pixel, B G R x in memory: GDI+'s 32bppARGB once
     * the unused byte is made opaque. */
    if (image->bits_per_pixel == 32) {
        for (int row = 0; row < image->height; row++)
            for (int col = 0; col < image->width; col++)
                image->data[row * image->bytes_per_line + col * 4 + 3] = (char)0xFF;
    }
    if (image->bits_per_pixel == 32 &&
        create_bitmap(image->width, image->height, image->bytes_per_line, PIXEL_FORMAT_32BPP_ARGB, image->data, &bitmap) == 0) {
        void *hdc = 0;
        if (release_dc(hdcDest, hdcDest) == 0) {
            done = draw_image(hdcDest, bitmap, x, y, width, height, 0, 0, image->width, image->height, UNIT_PIXEL, 0, 0, 0) == 0;
            get_dc(hdcDest, &hdc);
        }
        dispose_image(bitmap);
    }
    x_destroy_image(image);
    return done;
}
