/* Stand-in for the three Windows calls the program makes to size a screen shot (user32's GetDC
 * and ReleaseDC, gdi32's GetDeviceCaps): the "device context" is the X display, and the sizes
 * asked for are its default screen's. Mapped in by ProductionReport/src/App.config. */
#include <X11/Xlib.h>

enum { HORZRES = 8, VERTRES = 10, DESKTOPVERTRES = 117, DESKTOPHORZRES = 118 };

void *GetDC(void *window)
{
    (void)window;
    return XOpenDisplay(NULL);
}

short ReleaseDC(void *window, void *dc)
{
    (void)window;
    if (dc != NULL) XCloseDisplay((Display *)dc);
    return 1;
}

short GetDeviceCaps(void *dc, short index)
{
    Display *display = (Display *)dc;
    if (display == NULL) return 0;
    switch (index) {
    case HORZRES:
    case DESKTOPHORZRES:
        return (short)DisplayWidth(display, DefaultScreen(display));
    case VERTRES:
    case DESKTOPVERTRES:
        return (short)DisplayHeight(display, DefaultScreen(display));
    default:
        return 0;
    }
}
