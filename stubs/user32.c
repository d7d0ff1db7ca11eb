/* Stand-in for Windows' user32.dll, built as libuser32.so, which Mono loads for SetWindowSize's
   Declare ... Lib "user32". It is not Windows: each entry point that the program declares does its
   work on the X server over Xlib, and a window handle is an X window id. */
#include <X11/Xlib.h>
#include <X11/Xatom.h>
#include <X11/Xutil.h>
#include <X11/cursorfont.h>
#include <stdint.h>
#include <string.h>

typedef struct { int x, y; } POINT;

static Display *dpy;
static int arrow;     /* the system arrow cursor (OCR_NORMAL) */
static int capture;   /* the window that holds the mouse capture */

static Display *display(void)
{
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

/* The child of the root that holds w: under Mono a form's Handle is an inner window. */
static Window toplevel(Window w)
{
    Window root, parent, *children;
    unsigned int n;
    while (XQueryTree(display(), w, &root, &parent, &children, &n)) {
        if (children)
            XFree(children);
        if (parent == root || parent == 0)
            break;
        w = parent;
    }
    return w;
}

/* GWL_EXSTYLE, kept on the window as a CARDINAL property. Called here instead of GetWindowLongA,
   since Mono's own libMonoSupportW.so also exports that name and would take the call. */
static int ex_style(Window w)
{
    Atom type;
    int format;
    unsigned long n, left;
    unsigned char *data = NULL;
    long value = 0;
    if (XGetWindowProperty(display(), w, XInternAtom(display(), "WIN32_EXSTYLE", False), 0, 1, False, XA_CARDINAL,
                           &type, &format, &n, &left, &data) == Success && data) {
        if (n == 1)
            value = *(long *)data;
        XFree(data);
    }
    return value;
}

static void set_cardinal(Window w, const char *name, long value)
{
    XChangeProperty(display(), w, XInternAtom(display(), name, False), XA_CARDINAL, 32, PropModeReplace,
                    (unsigned char *)&value, 1);
}

/* Adds or removes _NET_WM_STATE_ABOVE in the window's _NET_WM_STATE, keeping its other states. */
static void set_above(Window w, int on)
{
    Atom state = XInternAtom(display(), "_NET_WM_STATE", False);
    Atom above = XInternAtom(display(), "_NET_WM_STATE_ABOVE", False);
    Atom type, keep[32];
    int format, k = 0;
    unsigned long n, left, i;
    unsigned char *data = NULL;
    if (XGetWindowProperty(display(), w, state, 0, 31, False, XA_ATOM, &type, &format, &n, &left, &data) == Success && data) {
        for (i = 0; i < n; i++)
            if (((Atom *)data)[i] != above)
                keep[k++] = ((Atom *)data)[i];
        XFree(data);
    }
    if (on)
        keep[k++] = above;
    XChangeProperty(display(), w, state, XA_ATOM, 32, PropModeReplace, (unsigned char *)keep, k);
}

intptr_t GetDesktopWindow(void)
{
    return DefaultRootWindow(display());
}

int GetCursorPos(POINT *p)
{
    Window root, child;
    int wx, wy;
    unsigned int mask;
    return XQueryPointer(display(), DefaultRootWindow(display()), &root, &child, &p->x, &p->y, &wx, &wy, &mask);
}

/* The deepest window under the point. */
intptr_t WindowFromPoint(POINT pt)
{
    Window root = DefaultRootWindow(display()), w = root, child;
    int x, y;
    while (XTranslateCoordinates(display(), root, w, pt.x, pt.y, &x, &y, &child) && child)
        w = child;
    return w;
}

/* 0 for the root and for a top-level window. */
intptr_t GetParent(intptr_t hWnd)
{
    Window root, parent = 0, *children;
    unsigned int n;
    if (!XQueryTree(display(), hWnd, &root, &parent, &children, &n))
        return 0;
    if (children)
        XFree(children);
    return parent == root ? 0 : parent;
}

/* The next child of parent (0: the root) after `after` whose class and title match; NULL matches any. */
intptr_t FindWindowExA(intptr_t parent, intptr_t after, const char *cls, const char *title)
{
    Window root, up, *children;
    unsigned int n, i;
    intptr_t found = 0;
    int started = after == 0;
    if (!XQueryTree(display(), parent ? parent : DefaultRootWindow(display()), &root, &up, &children, &n))
        return 0;
    for (i = 0; i < n && !found; i++) {
        XClassHint hint = { NULL, NULL };
        char *name = NULL;
        int match;
        if (!started) {
            started = children[i] == (Window)after;
            continue;
        }
        XGetClassHint(display(), children[i], &hint);
        XFetchName(display(), children[i], &name);
        match = (!cls || (hint.res_class && strcmp(cls, hint.res_class) == 0)) &&
                (!title || (name && strcmp(title, name) == 0));
        if (match)
            found = children[i];
        if (hint.res_name)
            XFree(hint.res_name);
        if (hint.res_class)
            XFree(hint.res_class);
        if (name)
            XFree(name);
    }
    if (children)
        XFree(children);
    return found;
}

/* Flags: SWP_NOSIZE 1, SWP_NOMOVE 2, SWP_SHOWWINDOW 64. hWndInsertAfter: HWND_TOPMOST -1,
   HWND_NOTOPMOST -2, HWND_TOP 0; stacking acts on the top-level window that holds hWnd. */
int SetWindowPos(intptr_t hWnd, int hWndInsertAfter, int x, int y, int cx, int cy, int flags)
{
    Window top = toplevel(hWnd);
    if (!(flags & 2))
        XMoveWindow(display(), hWnd, x, y);
    if (!(flags & 1))
        XResizeWindow(display(), hWnd, cx > 0 ? cx : 1, cy > 0 ? cy : 1);   /* X has no empty window */
    if (flags & 64)
        XMapWindow(display(), hWnd);
    if (hWndInsertAfter == -1 || hWndInsertAfter == -2)
        set_above(top, hWndInsertAfter == -1);
    if (hWndInsertAfter == -1 || hWndInsertAfter == 0)
        XRaiseWindow(display(), top);
    XSync(display(), False);
    return 1;
}

/* Only GWL_EXSTYLE (-20) is kept; other indexes read 0. */
int GetWindowLongA(intptr_t hWnd, int index)
{
    return index == -20 ? ex_style(hWnd) : 0;
}

int SetWindowLongA(intptr_t hWnd, int index, int value)
{
    int old = index == -20 ? ex_style(hWnd) : 0;
    if (index == -20) {
        set_cardinal(hWnd, "WIN32_EXSTYLE", (unsigned int)value);
        XSync(display(), False);
    }
    return old;
}

/* Needs WS_EX_LAYERED (0x80000); LWA_ALPHA (2) sets the top-level window's opacity. */
int SetLayeredWindowAttributes(intptr_t hWnd, int crKey, unsigned char alpha, int flags)
{
    if (!(ex_style(hWnd) & 0x80000))
        return 0;
    if (flags & 2) {
        set_cardinal(toplevel(hWnd), "_NET_WM_WINDOW_OPACITY", alpha * 0x01010101UL);
        XSync(display(), False);
    }
    return 1;
}

/* The cursors are only handles kept here: the program's own cursor lives on Mono's X connection,
   so this one defines none on a window. */
int GetCursor(void)
{
    if (!arrow)
        arrow = XCreateFontCursor(display(), XC_left_ptr);
    return arrow;
}

int CopyIcon(int hCursor)
{
    return hCursor;
}

int SetSystemCursor(int hCursor, int id)
{
    if (id == 32512)
        arrow = hCursor;
    return 1;
}

/* X's implicit grab already sends the button release to the pressed window: only recorded. */
int SetCapture(int hWnd)
{
    int old = capture;
    capture = hWnd;
    return old;
}

int ReleaseCapture(void)
{
    capture = 0;
    return 1;
}
