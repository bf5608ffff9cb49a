/*
 * Stand-in for Windows' user32.dll under Mono on Linux.
 *
 * Mono has no user32.dll; for a P/Invoke into "user32.dll" / "user32" it loads
 * libuser32.so from beside the program. This library gives the one user32
 * function the program calls at runtime, GetAsyncKeyState (the hotkey poll in
 * FMain.Timer1 and the key poll of the FSkin* dialogs), and answers it from the
 * X server's real keyboard state; the X Input extension's raw key presses tell
 * it of a press that began and ended between two calls.
 *
 * Build: cc -shared -fPIC -O2 -o libuser32.so user32.c -lX11 -lXi
 */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <X11/extensions/XInput2.h>
#include <stddef.h>

/* Windows virtual-key code -> up to two X keysyms (e.g. left and right Shift). */
struct vk_map {
    int vk;
    KeySym sym1;
    KeySym sym2;
};

static const struct vk_map vk_table[] = {
    {0x08, XK_BackSpace, 0},       {0x09, XK_Tab, 0},
    {0x0D, XK_Return, XK_KP_Enter},
    {0x10, XK_Shift_L, XK_Shift_R}, {0x11, XK_Control_L, XK_Control_R},
    {0x12, XK_Alt_L, XK_Alt_R},    {0x13, XK_Pause, 0},
    {0x14, XK_Caps_Lock, 0},       {0x1B, XK_Escape, 0},
    {0x20, XK_space, 0},
    {0x21, XK_Prior, 0},           {0x22, XK_Next, 0},
    {0x23, XK_End, 0},             {0x24, XK_Home, 0},
    {0x25, XK_Left, 0},            {0x26, XK_Up, 0},
    {0x27, XK_Right, 0},           {0x28, XK_Down, 0},
    {0x2C, XK_Print, 0},           {0x2D, XK_Insert, 0},
    {0x2E, XK_Delete, 0},
    {0x5B, XK_Super_L, 0},         {0x5C, XK_Super_R, 0},
    {0x5D, XK_Menu, 0},
    {0x6A, XK_KP_Multiply, 0},     {0x6B, XK_KP_Add, 0},
    {0x6C, XK_KP_Separator, 0},    {0x6D, XK_KP_Subtract, 0},
    {0x6E, XK_KP_Decimal, 0},      {0x6F, XK_KP_Divide, 0},
    {0x90, XK_Num_Lock, 0},        {0x91, XK_Scroll_Lock, 0},
    {0xA0, XK_Shift_L, 0},         {0xA1, XK_Shift_R, 0},
    {0xA2, XK_Control_L, 0},       {0xA3, XK_Control_R, 0},
    {0xA4, XK_Alt_L, 0},           {0xA5, XK_Alt_R, 0},
    {0xBA, XK_semicolon, 0},       {0xBB, XK_plus, 0},
    {0xBC, XK_comma, 0},           {0xBD, XK_minus, 0},
    {0xBE, XK_period, 0},          {0xBF, XK_slash, 0},
    {0xC0, XK_grave, 0},           {0xDB, XK_bracketleft, 0},
    {0xDC, XK_backslash, 0},       {0xDD, XK_bracketright, 0},
    {0xDE, XK_apostrophe, 0},      {0xE2, XK_less, 0},
};

static Display *display;
static int display_tried;
static int xi_opcode = -1;
static char pressed_since[256];   /* keycodes pressed since they were last asked for */

/* Asks for every raw key press on the display, whichever window has the focus. */
static void watch_key_presses(void)
{
    unsigned char mask_bits[XIMaskLen(XI_LASTEVENT)] = {0};
    XIEventMask mask = {XIAllMasterDevices, sizeof mask_bits, mask_bits};
    int event, error;

    if (!XQueryExtension(display, "XInputExtension", &xi_opcode, &event, &error)) {
        xi_opcode = -1;
        return;
    }
    XISetMask(mask_bits, XI_RawKeyPress);
    XISelectEvents(display, DefaultRootWindow(display), &mask, 1);
}

/* Notes the keys pressed since the previous call. */
static void read_key_presses(void)
{
    XEvent ev;

    while (XPending(display)) {
        XNextEvent(display, &ev);
        if (ev.xcookie.type == GenericEvent && ev.xcookie.extension == xi_opcode
            && XGetEventData(display, &ev.xcookie)) {
            if (ev.xcookie.evtype == XI_RawKeyPress)
                pressed_since[((XIRawEvent *)ev.xcookie.data)->detail & 0xFF] = 1;
            XFreeEventData(display, &ev.xcookie);
        }
    }
}

/* Looks up the keysyms for a virtual-key code; returns the number found (0-2). */
static int vk_to_keysyms(int vk, KeySym syms[2])
{
    size_t i;

    syms[1] = 0;
    if (vk >= '0' && vk <= '9') {                /* D0-D9 */
        syms[0] = XK_0 + (vk - '0');
        return 1;
    }
    if (vk >= 'A' && vk <= 'Z') {                /* A-Z */
        syms[0] = XK_a + (vk - 'A');
        return 1;
    }
    if (vk >= 0x60 && vk <= 0x69) {              /* NumPad0-NumPad9 */
        syms[0] = XK_KP_0 + (vk - 0x60);
        return 1;
    }
    if (vk >= 0x70 && vk <= 0x87) {              /* F1-F24 */
        syms[0] = XK_F1 + (vk - 0x70);
        return 1;
    }
    for (i = 0; i < sizeof vk_table / sizeof vk_table[0]; i++) {
        if (vk_table[i].vk == vk) {
            syms[0] = vk_table[i].sym1;
            syms[1] = vk_table[i].sym2;
            return syms[1] ? 2 : 1;
        }
    }
    return 0;
}

/*
 * As on Windows: 0x8000 (as a short: -32768) while the key with the Windows
 * virtual-key code vKey is held down, and 1 if it was pressed since the
 * previous call for that key, otherwise 0. Without an X display (or for a
 * code with no X key) it returns 0.
 */
short GetAsyncKeyState(int vKey)
{
    KeySym syms[2];
    char keys[32];
    int n, i;
    short state = 0;

    if (!display_tried) {
        display_tried = 1;
        display = XOpenDisplay(NULL);
        if (display != NULL)
            watch_key_presses();
    }
    if (display == NULL)
        return 0;

    n = vk_to_keysyms(vKey, syms);
    if (n == 0)
        return 0;

    read_key_presses();
    XQueryKeymap(display, keys);
    for (i = 0; i < n; i++) {
        KeyCode code = XKeysymToKeycode(display, syms[i]);
        if (code == 0)
            continue;
        if (keys[code / 8] & (1 << (code % 8)))
            state |= (short)0x8000;
        if (pressed_since[code]) {
            pressed_since[code] = 0;
            state |= 1;
        }
    }
    return state;
}
