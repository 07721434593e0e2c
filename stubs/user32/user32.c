/* Stand-in for the Windows user32 library, which Mono lacks: the functions the programs
 * declare, built with cc into libuser32.so beside each exe when not building on Windows
 * (Mono loads it for Lib "user32" and Lib "user32.dll"). */

/* AppBlocker brings its window to the front; there is no window manager to ask here. */
int SetForegroundWindow(int hwnd)
{
    return hwnd != 0;
}
