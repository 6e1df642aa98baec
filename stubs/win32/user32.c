/* Stand-in for the window functions of user32.dll that SymeTec declares, on the X display that
   $DISPLAY names. A window is an X11 window; its title is its WM_NAME. */
#include <string.h>
#include <X11/Xlib.h>
#include <X11/Xutil.h>

#define WM_CLOSE 0x10

static Window find(Display *d, Window w, const char *title)
{
    Window root, parent, *children = NULL, found = 0;
    unsigned int n, i;
    char *name = NULL;
    if (XFetchName(d, w, &name) && name) {
        int same = strcmp(name, title) == 0;
        XFree(name);
        if (same)
            return w;
    }
    if (XQueryTree(d, w, &root, &parent, &children, &n)) {
        for (i = 0; i < n && !found; i++)
            found = find(d, children[i], title);
        if (children)
            XFree(children);
    }
    return found;
}

/* The window whose title is lpWindowName (lpClassName may be NULL), else 0. */
unsigned int FindWindowA(const char *lpClassName, const char *lpWindowName)
{
    Display *d;
    Window w;
    (void)lpClassName;
    if (!lpWindowName || !(d = XOpenDisplay(NULL)))
        return 0;
    w = find(d, DefaultRootWindow(d), lpWindowName);
    XCloseDisplay(d);
    return (unsigned int)w;
}

/* WM_CLOSE asks the window to close the way X11 asks: WM_PROTOCOLS / WM_DELETE_WINDOW. */
int SendMessageA(unsigned int hwnd, unsigned int wMsg, int wParam, int lParam)
{
    Display *d;
    XEvent ev;
    (void)wParam;
    (void)lParam;
    if (wMsg != WM_CLOSE || !hwnd || !(d = XOpenDisplay(NULL)))
        return 0;
    memset(&ev, 0, sizeof ev);
    ev.xclient.type = ClientMessage;
    ev.xclient.window = hwnd;
    ev.xclient.message_type = XInternAtom(d, "WM_PROTOCOLS", False);
    ev.xclient.format = 32;
    ev.xclient.data.l[0] = (long)XInternAtom(d, "WM_DELETE_WINDOW", False);
    ev.xclient.data.l[1] = CurrentTime;
    XSendEvent(d, hwnd, False, NoEventMask, &ev);
    XFlush(d);
    XCloseDisplay(d);
    return 0;
}
