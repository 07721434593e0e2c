/* Stand-in for the Windows user32 library, which Mono lacks: the functions the programs
 * declare, built with cc into libuser32.so beside each exe when not building on Windows
 * (Mono loads it for Lib "user32" and Lib "user32.dll").
 *
 * For CALRARIX's Form3 it keeps a plain set of the Windows shell windows that the form looks
 * for: the desktop (Progman), the taskbar (Shell_TrayWnd) with its Start button (its first
 * Button child) and its notification area (TrayNotifyWnd) holding the clock (TrayClockWClass).
 * Each window keeps whether it is enabled and shown and its caption; each change prints one line
 * to standard error. Handles are 1 to 5; 0 means none and changes nothing. */
#include <stdio.h>
#include <string.h>
#include <strings.h>

#define WM_SETTEXT 12

struct window {
    const char *class_name;
    int parent;
    int enabled;
    int shown;
    char caption[256];
};

static struct window windows[] = {
    { NULL },
    { "Progman", 0, 1, 1, "Program Manager" },
    { "Shell_TrayWnd", 0, 1, 1, "" },
    { "Button", 2, 1, 1, "Start" },
    { "TrayNotifyWnd", 2, 1, 1, "" },
    { "TrayClockWClass", 4, 1, 1, "" },
};
#define COUNT ((int)(sizeof windows / sizeof windows[0]))

static struct window *find(int hwnd)
{
    return hwnd > 0 && hwnd < COUNT ? &windows[hwnd] : NULL;
}

static void report(int hwnd, const char *change)
{
    fprintf(stderr, "user32 stand-in: window %d (%s) %s\n", hwnd, windows[hwnd].class_name, change);
}

/* The first child of parent (0: a top-level window) after child_after whose class matches
 * without regard to case, and whose caption matches when one is given. */
int FindWindowExA(int parent, int child_after, const char *class_name, const char *caption)
{
    for (int hwnd = child_after + 1; hwnd < COUNT; hwnd++) {
        struct window *w = &windows[hwnd];
        if (w->parent == parent && (!class_name || strcasecmp(w->class_name, class_name) == 0)
            && (!caption || strcmp(w->caption, caption) == 0))
            return hwnd;
    }
    return 0;
}

int FindWindowA(const char *class_name, const char *caption)
{
    return FindWindowExA(0, 0, class_name, caption);
}

/* Returns nonzero when the window was disabled before. */
int EnableWindow(int hwnd, int enable)
{
    struct window *w = find(hwnd);
    if (!w)
        return 0;
    int was_disabled = !w->enabled;
    w->enabled = enable != 0;
    report(hwnd, w->enabled ? "enabled" : "disabled");
    return was_disabled;
}

/* Command 0 hides the window, any other shows it. Returns nonzero when it was shown before. */
int ShowWindow(int hwnd, int command)
{
    struct window *w = find(hwnd);
    if (!w)
        return 0;
    int was_shown = w->shown;
    w->shown = command != 0;
    report(hwnd, w->shown ? "shown" : "hidden");
    return was_shown;
}

int SendMessageA(int hwnd, int message, int wparam, const char *lparam)
{
    struct window *w = find(hwnd);
    (void)wparam;
    if (!w || message != WM_SETTEXT)
        return 0;
    snprintf(w->caption, sizeof w->caption, "%s", lparam ? lparam : "");
    char change[300];
    snprintf(change, sizeof change, "caption \"%s\"", w->caption);
    report(hwnd, change);
    return 1;
}

/* AppBlocker brings its window to the front; there is no window manager to ask here. */
int SetForegroundWindow(int hwnd)
{
    return hwnd != 0;
}
