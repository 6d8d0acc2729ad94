/* Stand-in for the Windows user32.dll, which Linux does not have. It exports only the member
   that the program calls, GetAsyncKeyState, and answers it from the keyboard state of the X
   display in $DISPLAY. Mono finds it as libuser32.so beside the program. */
#include <X11/Xlib.h>
#include <X11/keysym.h>

static Display *display;

/* The high bit is set while the key is down; 0 otherwise. Only vKey 35 (End) is known. */
short GetAsyncKeyState(int vKey)
{
    char keys[32];
    KeyCode code;

    if (vKey != 35)
        return 0;
    if (display == NULL)
        display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    code = XKeysymToKeycode(display, XK_End);
    XQueryKeymap(display, keys);
    if (code != 0 && (keys[code / 8] & (1 << (code % 8))))
        return (short)0x8000;
    return 0;
}
