/*
 * Stand-in for the five Windows calls that MessageBoxx makes (GetCurrentThreadId from kernel32.dll;
 * EnumThreadWindows, GetClassName, GetWindowRect and MoveWindow from user32.dll), which are not to
 * be had off Windows. AutorizacionesMaterias.dll.config maps both DLLs to this library, which hands
 * the work on to libX11: a window is a top-level window of the display, and a dialog is a mapped
 * window that names an owner.
 */
#define _GNU_SOURCE
#include <X11/Xlib.h>
#include <X11/Xutil.h>
#include <string.h>
#include <sys/syscall.h>
#include <unistd.h>

typedef struct { int left, top, right, bottom; } RECT;
typedef int (*EnumThreadWndProc)(void *hwnd, void *lp);

static Display *display(void)
{
    static Display *dpy;
    if (!dpy)
        dpy = XOpenDisplay(NULL);
    return dpy;
}

int GetCurrentThreadId(void)
{
    return (int)syscall(SYS_gettid);
}

/* Calls back for each top-level window, topmost first; returns 0 once a callback returns 0. */
int EnumThreadWindows(int tid, EnumThreadWndProc callback, void *lp)
{
    Display *dpy = display();
    Window root, parent, *children = NULL;
    unsigned int n;
    int all = 1;
    (void)tid;
    if (!dpy || !XQueryTree(dpy, DefaultRootWindow(dpy), &root, &parent, &children, &n))
        return 1;
    while (all && n > 0)
        all = callback((void *)children[--n], lp);
    if (children)
        XFree(children);
    return all;
}

int GetClassName(void *hwnd, char *buffer, int buflen)
{
    Display *dpy = display();
    XWindowAttributes attrs;
    Window owner = None;
    const char *name = "";
    if (dpy && XGetWindowAttributes(dpy, (Window)hwnd, &attrs) && attrs.map_state == IsViewable
        && XGetTransientForHint(dpy, (Window)hwnd, &owner) && owner != None)
        name = "#32770";
    if (buflen <= 0)
        return 0;
    strncpy(buffer, name, buflen - 1);
    buffer[buflen - 1] = '\0';
    return (int)strlen(buffer);
}

int GetWindowRect(void *hwnd, RECT *rc)
{
    Display *dpy = display();
    XWindowAttributes attrs;
    if (!dpy || !XGetWindowAttributes(dpy, (Window)hwnd, &attrs))
        return 0;
    rc->left = attrs.x;
    rc->top = attrs.y;
    rc->right = attrs.x + attrs.width;
    rc->bottom = attrs.y + attrs.height;
    return 1;
}

int MoveWindow(void *hwnd, int x, int y, int w, int h, int repaint)
{
    Display *dpy = display();
    (void)repaint;
    if (!dpy)
        return 0;
    XMoveResizeWindow(dpy, (Window)hwnd, x, y, (unsigned int)w, (unsigned int)h);
    XFlush(dpy);
    return 1;
}
