/* Stand-in for the Windows user32.dll, which Linux does not have. It exports only the member
   that the program calls, GetAsyncKeyState, and answers it from the keyboard of the X display in
   $DISPLAY, for every window on it. Mono finds it as libuser32.so beside the program. */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <X11/extensions/XInput2.h>

static Display *display;
static int xi_opcode;
static KeyCode end_code;

static int open_display(void)
{
    int event, error;
    unsigned char bits[XIMaskLen(XI_RawKeyPress)] = {0};
    XIEventMask mask = {XIAllMasterDevices, sizeof bits, bits};

    if (display != NULL)
        return 1;
    display = XOpenDisplay(NULL);
    if (display == NULL)
        return 0;
    end_code = XKeysymToKeycode(display, XK_End);
    /* Raw key presses reach this client whichever window has the focus, so a short press
       between two calls is still seen. */
    if (XQueryExtension(display, "XInputExtension", &xi_opcode, &event, &error)) {
        XISetMask(bits, XI_RawKeyPress);
        XISelectEvents(display, DefaultRootWindow(display), &mask, 1);
        XFlush(display);
    }
    return 1;
}

/* As on Windows: the high bit is set while the key is down, and the low bit when it was pressed
   since the last call. Only vKey 35 (End) is known; any other key answers 0. */
short GetAsyncKeyState(int vKey)
{
    char keys[32];
    short state = 0;
    XEvent ev;

    if (vKey != 35 || !open_display() || end_code == 0)
        return 0;
    while (XPending(display)) {
        XNextEvent(display, &ev);
        if (ev.xcookie.type == GenericEvent && ev.xcookie.extension == xi_opcode
            && XGetEventData(display, &ev.xcookie)) {
            if (ev.xcookie.evtype == XI_RawKeyPress
                && ((XIRawEvent *)ev.xcookie.data)->detail == end_code)
                state |= 1;
            XFreeEventData(display, &ev.xcookie);
        }
    }
    XQueryKeymap(display, keys);
    if (keys[end_code / 8] & (1 << (end_code % 8)))
        state |= (short)0x8000;
    return state;
}
