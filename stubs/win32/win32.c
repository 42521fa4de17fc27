/*
 * Stand-in for two Windows calls (not Windows): GetTickCount (kernel32) and FindWindow (User32).
 * GetTickCount: milliseconds from the system's monotonic clock, a 32-bit value that wraps.
 * FindWindow: under Mono's X11 Windows Forms driver, the handle of the form whose title is
 * lpWindowName, which is the child of the X window that carries that title; 0 when none.
 */
#include <stdint.h>
#include <string.h>
#include <time.h>
#include <X11/Xlib.h>

uint32_t GetTickCount(void)
{
    struct timespec ts;
    clock_gettime(CLOCK_MONOTONIC, &ts);
    return (uint32_t)(ts.tv_sec * 1000ULL + ts.tv_nsec / 1000000);
}

static Window find_titled(Display *d, Window w, const char *title)
{
    Window root, parent, *kids = NULL, found = 0;
    unsigned int n = 0;
    char *name = NULL;
    if (XFetchName(d, w, &name) && name) {
        int same = !strcmp(name, title);
        XFree(name);
        if (same && XQueryTree(d, w, &root, &parent, &kids, &n) && n) found = kids[0];
        if (kids) XFree(kids);
        if (same) return found;
    }
    kids = NULL;
    if (XQueryTree(d, w, &root, &parent, &kids, &n))
        for (unsigned int i = 0; i < n && !found; i++) found = find_titled(d, kids[i], title);
    if (kids) XFree(kids);
    return found;
}

int FindWindow(const char *lpClassName, const char *lpWindowName)
{
    Display *d = XOpenDisplay(NULL);
    Window w;
    (void)lpClassName;
    if (!d || !lpWindowName) {
        if (d) XCloseDisplay(d);
        return 0;
    }
    w = find_titled(d, DefaultRootWindow(d), lpWindowName);
    XCloseDisplay(d);
    return (int)w;
}
