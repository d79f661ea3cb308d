/*
 * Stand-in for Windows' user32.dll on Linux, built as libuser32.so beside LogoCreator.exe:
 * Mono loads it for frmMain's Declares of Lib "user32". It holds only the two functions that
 * Hardcopy.CreateBitmap calls. A "DC" here is a libgdiplus Graphics, which libgdiplus's BitBlt
 * (Mono's gdi32) copies from.
 */
#include <X11/Xlib.h>

int GdipCreateFromXDrawable_linux(Drawable drawable, Display *display, void **graphics);
int GdipDeleteGraphics(void *graphics);

static Display *display;

/* A Graphics on the control's whole X window: under Mono, a control's Handle is its client
   window, and the client window's parent holds the border. */
void *GetWindowDC(Window hwnd)
{
    Window root, parent, *children;
    unsigned int count;
    void *graphics = NULL;

    if (!display)
        display = XOpenDisplay(NULL);
    if (!display || !XQueryTree(display, hwnd, &root, &parent, &children, &count))
        return NULL;
    if (children)
        XFree(children);
    GdipCreateFromXDrawable_linux(parent, display, &graphics);
    return graphics;
}

int ReleaseDC(Window hwnd, void *hdc)
{
    return GdipDeleteGraphics(hdc) == 0;
}
