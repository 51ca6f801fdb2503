/* Stand-in for the Windows libraries the program calls, built as libuser32.so, libgdi32.so and
   libhhctrl.ocx.so for Mono. GetDC and ReleaseDC (user32.dll) and GetPixel (gdi32.dll) stand for
   the X display's root window; HtmlHelpA (hhctrl.ocx) stands in for the HTML Help viewer and only
   reports the file and command it was asked to show. */
#include <stdio.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>

/* Each library built from this file has its own copy, so each opens the display itself. */
static Display *display;

static Display *open_display(void)
{
    if (!display)
        display = XOpenDisplay(NULL);
    return display;
}

/* Only the whole screen (window 0) is asked for: any handle but 0 stands for it. */
int GetDC(int hwnd)
{
    return open_display() ? 1 : 0;
}

/* GetDC holds nothing for the screen, so any handle it gave is released: 1, else 0. */
int ReleaseDC(int hwnd, int hdc)
{
    return hdc != 0;
}

/* The colour at x, y on the screen as 0x00BBGGRR, or CLR_INVALID (0xFFFFFFFF). */
int GetPixel(int hdc, int x, int y)
{
    XImage *image;
    XColor colour;

    if (!hdc || !open_display())
        return -1;
    image = XGetImage(display, DefaultRootWindow(display), x, y, 1, 1, AllPlanes, ZPixmap);
    if (!image)
        return -1;
    colour.pixel = XGetPixel(image, 0, 0);
    XDestroyImage(image);
    XQueryColor(display, DefaultColormap(display, DefaultScreen(display)), &colour);
    return (colour.red >> 8) | (colour.green >> 8) << 8 | (colour.blue >> 8) << 16;
}

/* The viewer answers with the handle of its window once it opens. */
int HtmlHelpA(int hwndCaller, const char *file, int command, int data)
{
    fprintf(stderr, "HtmlHelp: %s (command %d, data %d)\n", file, command, data);
    fflush(stderr);
    return 1;
}
