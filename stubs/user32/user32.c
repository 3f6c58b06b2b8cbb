/* Stand-in for the Windows user32.dll, which can't be had under Mono: only GetAsyncKeyState,
   which frmCareMain's idle-logout timer polls for the keys of KeyEnumArr. It answers from the X
   display's keyboard state (XQueryKeymap), libX11 being opened at run time, so that no X
   development files are needed: a key held down gives the high bit (0x8000), any other key or
   no display gives 0. */
#include <dlfcn.h>

typedef void *(*OpenDisplayFn)(const char *);
typedef unsigned char (*KeysymToKeycodeFn)(void *, unsigned long);
typedef int (*QueryKeymapFn)(void *, char *);

/* The X keysym of a Windows virtual-key code, 0 for one not mapped. */
static unsigned long keysym_of(int vKey) {
    static const struct { int vKey; unsigned long keysym; } named[] = {
        {8, 0xff08}, {13, 0xff0d}, {19, 0xff13}, {27, 0xff1b},            /* BackSpace Return Pause Escape */
        {33, 0xff55}, {34, 0xff56}, {35, 0xff57}, {36, 0xff50},           /* Prior Next End Home */
        {37, 0xff51}, {38, 0xff52}, {39, 0xff53}, {40, 0xff54},           /* Left Up Right Down */
        {44, 0xff61}, {45, 0xff63}, {46, 0xffff},                         /* Print Insert Delete */
        {92, 0xffec}, {93, 0xff67},                                       /* Super_R Menu */
        {106, 0xffaa}, {107, 0xffab}, {109, 0xffad}, {110, 0xffae}, {111, 0xffaf}, /* keypad * + - . / */
        {144, 0xff7f}, {145, 0xff14},                                     /* Num_Lock Scroll_Lock */
        {160, 0xffe1}, {161, 0xffe2}, {162, 0xffe3}, {163, 0xffe4},       /* Shift_L/R Control_L/R */
        {164, 0xffe9}, {165, 0xffea},                                     /* Alt_L Alt_R */
        {186, ';'}, {187, '='}, {188, ','}, {189, '-'}, {190, '.'}, {191, '/'}, {192, '`'},
        {219, '['}, {220, '\\'}, {221, ']'}, {222, '\''},
    };
    if (vKey >= '0' && vKey <= '9') return vKey;
    if (vKey >= 'A' && vKey <= 'Z') return vKey - 'A' + 'a';
    if (vKey >= 96 && vKey <= 105) return 0xffb0 + vKey - 96;  /* KP_0 .. KP_9 */
    if (vKey >= 112 && vKey <= 123) return 0xffbe + vKey - 112; /* F1 .. F12 */
    for (unsigned i = 0; i < sizeof named / sizeof named[0]; i++)
        if (named[i].vKey == vKey) return named[i].keysym;
    return 0;
}

short GetAsyncKeyState(int vKey) {
    static void *display;
    static KeysymToKeycodeFn keysymToKeycode;
    static QueryKeymapFn queryKeymap;
    if (!display) {
        void *x11 = dlopen("libX11.so.6", RTLD_NOW);
        if (!x11) return 0;
        OpenDisplayFn openDisplay = (OpenDisplayFn)dlsym(x11, "XOpenDisplay");
        keysymToKeycode = (KeysymToKeycodeFn)dlsym(x11, "XKeysymToKeycode");
        queryKeymap = (QueryKeymapFn)dlsym(x11, "XQueryKeymap");
        if (!openDisplay || !keysymToKeycode || !queryKeymap || !(display = openDisplay(0))) return 0;
    }
    unsigned long keysym = keysym_of(vKey);
    unsigned char keycode = keysym ? keysymToKeycode(display, keysym) : 0;
    if (!keycode) return 0;
    char keys[32];
    queryKeymap(display, keys);
    return (keys[keycode / 8] >> (keycode % 8)) & 1 ? (short)0x8000 : 0;
}
