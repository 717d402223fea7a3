/* Stand-in for user32.dll, the Windows library of the main program's Declares: ReleaseCapture,
 * GetKeyboardState, GetAsyncKeyState, MessageBoxTimeoutA and SendMessageA. Built as libuser32.so
 * by the 008 project (gcc) and mapped by the <dllmap> in Grafik+.exe.config
 * (008_WindowsApplication1/src/app.config). Key and mouse-button states are read from the X server
 * the windows are on (libX11, opened at run time), and the title-bar drag moves the window there;
 * without a display every key reads as up. */
#include <dlfcn.h>
#include <stdio.h>
#include <string.h>
#include <unistd.h>

typedef void *(*XOpenDisplay_t)(const char *);
typedef int (*XQueryKeymap_t)(void *, char[32]);
typedef unsigned char (*XKeysymToKeycode_t)(void *, unsigned long);
typedef unsigned long (*XDefaultRootWindow_t)(void *);
typedef int (*XQueryPointer_t)(void *, unsigned long, unsigned long *, unsigned long *, int *, int *,
                               int *, int *, unsigned int *);

static void *dpy;
static XQueryKeymap_t queryKeymap;
static XKeysymToKeycode_t toKeycode;
static XDefaultRootWindow_t rootWindow;
static XQueryPointer_t queryPointer;

static int display(void)
{
    if (dpy == NULL) {
        void *x11 = dlopen("libX11.so.6", RTLD_LAZY);
        if (x11 == NULL) return 0;
        XOpenDisplay_t open = (XOpenDisplay_t)dlsym(x11, "XOpenDisplay");
        queryKeymap = (XQueryKeymap_t)dlsym(x11, "XQueryKeymap");
        toKeycode = (XKeysymToKeycode_t)dlsym(x11, "XKeysymToKeycode");
        rootWindow = (XDefaultRootWindow_t)dlsym(x11, "XDefaultRootWindow");
        queryPointer = (XQueryPointer_t)dlsym(x11, "XQueryPointer");
        if (open && queryKeymap && toKeycode && rootWindow && queryPointer) dpy = open(NULL);
    }
    return dpy != NULL;
}

/* The X keysyms of a virtual-key code (two for the side-neutral Shift, Ctrl and Alt). */
static int keysyms(int vk, unsigned long ks[2])
{
    static const unsigned long named[][2] = {
        {0x08, 0xff08}, {0x09, 0xff09}, {0x0d, 0xff0d}, {0x14, 0xffe5}, {0x1b, 0xff1b}, {0x20, 0x20},
        {0x21, 0xff55}, {0x22, 0xff56}, {0x23, 0xff57}, {0x24, 0xff50}, {0x25, 0xff51}, {0x26, 0xff52},
        {0x27, 0xff53}, {0x28, 0xff54}, {0x2d, 0xff63}, {0x2e, 0xffff}, {0x90, 0xff7f},
        {0xa0, 0xffe1}, {0xa1, 0xffe2}, {0xa2, 0xffe3}, {0xa3, 0xffe4}, {0xa4, 0xffe9}, {0xa5, 0xffea}};
    if (vk >= 0x10 && vk <= 0x12) { /* VK_SHIFT, VK_CONTROL, VK_MENU: either side */
        static const unsigned long both[3][2] = {{0xffe1, 0xffe2}, {0xffe3, 0xffe4}, {0xffe9, 0xffea}};
        ks[0] = both[vk - 0x10][0]; ks[1] = both[vk - 0x10][1];
        return 2;
    }
    if ((vk >= '0' && vk <= '9')) { ks[0] = vk; return 1; }
    if (vk >= 'A' && vk <= 'Z') { ks[0] = vk + 0x20; return 1; }
    if (vk >= 0x70 && vk <= 0x87) { ks[0] = 0xffbe + (vk - 0x70); return 1; } /* F1..F24 */
    for (size_t i = 0; i < sizeof named / sizeof named[0]; i++)
        if (named[i][0] == (unsigned long)vk) { ks[0] = named[i][1]; return 1; }
    return 0;
}

/* Bit 0x80: the key or mouse button is down; bit 0x01: Caps Lock or Num Lock is on. */
static unsigned char state(int vk, const char keys[32], unsigned int mask)
{
    unsigned long ks[2];
    unsigned char s = 0;
    if (vk == 0x01 && (mask & 0x100)) s = 0x80;      /* VK_LBUTTON: Button1Mask */
    if (vk == 0x02 && (mask & 0x400)) s = 0x80;      /* VK_RBUTTON: Button3Mask */
    if (vk == 0x04 && (mask & 0x200)) s = 0x80;      /* VK_MBUTTON: Button2Mask */
    for (int i = keysyms(vk, ks) - 1; i >= 0; i--) {
        unsigned char kc = toKeycode(dpy, ks[i]);
        if (kc && (keys[kc / 8] & (1 << (kc % 8)))) s = 0x80;
    }
    if (vk == 0x14 && (mask & 0x02)) s |= 0x01;      /* VK_CAPITAL: LockMask */
    if (vk == 0x90 && (mask & 0x10)) s |= 0x01;      /* VK_NUMLOCK: Mod2Mask */
    return s;
}

static int snapshot(char keys[32], unsigned int *mask)
{
    unsigned long root, child;
    int rx, ry, wx, wy;
    memset(keys, 0, 32);
    *mask = 0;
    if (!display()) return 0;
    queryKeymap(dpy, keys);
    queryPointer(dpy, rootWindow(dpy), &root, &child, &rx, &ry, &wx, &wy, mask);
    return 1;
}

int GetKeyboardState(unsigned char *lpKeyState)
{
    char keys[32];
    unsigned int mask;
    snapshot(keys, &mask);
    for (int vk = 0; vk < 256; vk++) lpKeyState[vk] = dpy ? state(vk, keys, mask) : 0;
    return 1;
}

short GetAsyncKeyState(int vKey)
{
    char keys[32];
    unsigned int mask;
    if (!snapshot(keys, &mask)) return 0;
    return (state(vKey & 0xff, keys, mask) & 0x80) ? (short)0x8000 : 0;
}

/* Mono's windows keep their own mouse capture; there is none here to give back. */
int ReleaseCapture(void)
{
    return 1;
}

/* The self-closing message box: its text goes to stderr and it reports that it timed out
 * (MB_TIMEDOUT) at once, so nothing waits on it. */
int MessageBoxTimeoutA(void *hWnd, const char *lpText, const char *lpCaption, unsigned int uType,
                       unsigned short wLanguageId, unsigned int dwMilliseconds)
{
    (void)hWnd; (void)uType; (void)wLanguageId; (void)dwMilliseconds;
    fprintf(stderr, "%s: %s\n", lpCaption ? lpCaption : "", lpText ? lpText : "");
    return 32000;
}

typedef int (*XQueryTree_t)(void *, unsigned long, unsigned long *, unsigned long *, unsigned long **,
                            unsigned int *);
typedef int (*XTranslateCoordinates_t)(void *, unsigned long, unsigned long, int, int, int *, int *,
                                       unsigned long *);
typedef int (*XMoveWindow_t)(void *, unsigned long, int, int);
typedef int (*XFlush_t)(void *);
typedef int (*XFree_t)(void *);

/* The program sends two messages: the progress bar's state (PBM_SETSTATE), which Mono's bars do
 * not take, and the title-bar drag (WM_NCLBUTTONDOWN, HTCAPTION) on a mouse-down on the window's
 * title panels. The drag does what Windows does: while the left button is held, the top-level
 * window (hWnd's ancestor below the root) follows the pointer; it returns on the button's release. */
long SendMessageA(void *hWnd, unsigned int Msg, long wParam, long lParam)
{
    (void)lParam;
    if (Msg != 0xA1 || wParam != 2 || !display()) return 0;
    void *x11 = dlopen("libX11.so.6", RTLD_LAZY);
    XQueryTree_t queryTree = (XQueryTree_t)dlsym(x11, "XQueryTree");
    XTranslateCoordinates_t translate = (XTranslateCoordinates_t)dlsym(x11, "XTranslateCoordinates");
    XMoveWindow_t move = (XMoveWindow_t)dlsym(x11, "XMoveWindow");
    XFlush_t flush = (XFlush_t)dlsym(x11, "XFlush");
    XFree_t xfree = (XFree_t)dlsym(x11, "XFree");
    unsigned long root = rootWindow(dpy), top = (unsigned long)hWnd, parent, r, child, *kids;
    unsigned int n, mask;
    int x0, y0, px0, py0, px, py, wx, wy;
    while (queryTree(dpy, top, &r, &parent, &kids, &n)) {
        if (kids) xfree(kids);
        if (parent == root || parent == 0) break;
        top = parent;
    }
    translate(dpy, top, root, 0, 0, &x0, &y0, &child);
    queryPointer(dpy, root, &r, &child, &px0, &py0, &wx, &wy, &mask);
    while (mask & 0x100) { /* Button1Mask */
        usleep(10000);
        queryPointer(dpy, root, &r, &child, &px, &py, &wx, &wy, &mask);
        move(dpy, top, x0 + px - px0, y0 + py - py0);
        flush(dpy);
    }
    return 0;
}
