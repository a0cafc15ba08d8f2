/*
 * Stand-in for the Windows DLLs user32 and kernel32 (not the real ones): only the four calls
 * that SQLConvert.vb declares, so that Mono can load them on Linux. Built twice, as
 * libuser32.so and libkernel32.so, beside SQLConvert.exe. A hot key is grabbed on the X root
 * window by a thread with a display connection of its own; each press is posted to the window
 * as WM_HOTKEY the way Mono's X11 driver posts messages (a _SWF_PostMessageAtom ClientMessage).
 */
#include <stdint.h>
#include <string.h>
#include <poll.h>
#include <pthread.h>
#include <X11/Xlib.h>

#define MAX_ENTRIES 64
#define MOD_ALT 0x1
#define MOD_CONTROL 0x2
#define MOD_SHIFT 0x4
#define WM_HOTKEY 0x312

static char atoms[MAX_ENTRIES][256];
static int atom_refs[MAX_ENTRIES];
static struct {
    void *hwnd; int id; int used; int modifiers; int vk;
    Display *d; KeyCode code; unsigned int mask; volatile int stop; pthread_t thread;
} hotkeys[MAX_ENTRIES];

/* Atoms 0xC000 and up, one per name; the same name gives the same atom. */
short GlobalAddAtomA(const char *name)
{
    int i, free_slot = -1;
    if (name == NULL || name[0] == '\0' || strlen(name) >= sizeof atoms[0])
        return 0;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (atom_refs[i] > 0 && strcmp(atoms[i], name) == 0) {
            atom_refs[i]++;
            return (short)(0xC000 + i);
        }
        if (atom_refs[i] == 0 && free_slot < 0)
            free_slot = i;
    }
    if (free_slot < 0)
        return 0;
    strcpy(atoms[free_slot], name);
    atom_refs[free_slot] = 1;
    return (short)(0xC000 + free_slot);
}

/* Returns 0 on success, the atom itself when it was not found. */
short GlobalDeleteAtom(short atom)
{
    int i = (unsigned short)atom - 0xC000;
    if (i < 0 || i >= MAX_ENTRIES || atom_refs[i] == 0)
        return atom;
    atom_refs[i]--;
    return 0;
}

/* The grab also holds with CapsLock (LockMask) and NumLock (Mod2Mask) on, as Windows ignores them. */
static const unsigned int lock_masks[] = {0, LockMask, Mod2Mask, LockMask | Mod2Mask};

/* Watches one grabbed key until stop is set, then releases the grab and the connection. */
static void *watch(void *arg)
{
    int k = (int)(intptr_t)arg;
    Display *d = hotkeys[k].d;
    Atom post = XInternAtom(d, "_SWF_PostMessageAtom", False);
    struct pollfd pfd = {ConnectionNumber(d), POLLIN, 0};
    unsigned int i;
    while (!hotkeys[k].stop) {
        while (XPending(d)) {
            XEvent ev, msg;
            XNextEvent(d, &ev);
            if (ev.type != KeyPress)
                continue;
            memset(&msg, 0, sizeof msg);
            msg.xclient.type = ClientMessage;
            msg.xclient.window = (Window)(uintptr_t)hotkeys[k].hwnd;
            msg.xclient.message_type = post;
            msg.xclient.format = 32;
            msg.xclient.data.l[0] = (long)(uintptr_t)hotkeys[k].hwnd;
            msg.xclient.data.l[1] = WM_HOTKEY;
            msg.xclient.data.l[2] = hotkeys[k].id;
            msg.xclient.data.l[3] = hotkeys[k].modifiers | (hotkeys[k].vk << 16);
            XSendEvent(d, msg.xclient.window, False, NoEventMask, &msg);
            XFlush(d);
        }
        poll(&pfd, 1, 100);
    }
    for (i = 0; i < sizeof lock_masks / sizeof lock_masks[0]; i++)
        XUngrabKey(d, hotkeys[k].code, hotkeys[k].mask | lock_masks[i], DefaultRootWindow(d));
    XCloseDisplay(d);
    return NULL;
}

static Display *grabbing;
static int grab_failed;
static XErrorHandler previous_handler;

/* A key that another client holds (BadAccess) fails the grab instead of ending the process. */
static int on_error(Display *d, XErrorEvent *e)
{
    if (d != grabbing)
        return previous_handler ? previous_handler(d, e) : 0;
    grab_failed = 1;
    return 0;
}

/* Non-zero on success; a (window, id) pair registers once. vk is A-Z or 0-9 (keysym = vk). */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk)
{
    int i, free_slot = -1;
    unsigned int k;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (hotkeys[i].used && hotkeys[i].hwnd == hwnd && hotkeys[i].id == id)
            return 0;
        if (!hotkeys[i].used && free_slot < 0)
            free_slot = i;
    }
    if (free_slot < 0 || !((vk >= 'A' && vk <= 'Z') || (vk >= '0' && vk <= '9')))
        return 0;
    Display *d = XOpenDisplay(NULL);
    if (d == NULL)
        return 0;
    KeyCode code = XKeysymToKeycode(d, (KeySym)vk);
    unsigned int mask = ((modifiers & MOD_CONTROL) ? ControlMask : 0) |
                        ((modifiers & MOD_ALT) ? Mod1Mask : 0) | ((modifiers & MOD_SHIFT) ? ShiftMask : 0);
    grabbing = d;
    grab_failed = (code == 0);
    previous_handler = XSetErrorHandler(on_error);
    for (k = 0; code != 0 && k < sizeof lock_masks / sizeof lock_masks[0]; k++)
        XGrabKey(d, code, mask | lock_masks[k], DefaultRootWindow(d), False, GrabModeAsync, GrabModeAsync);
    XSync(d, False);
    XSetErrorHandler(previous_handler);
    grabbing = NULL;
    if (grab_failed) {
        XCloseDisplay(d);
        return 0;
    }
    hotkeys[free_slot].hwnd = hwnd;
    hotkeys[free_slot].id = id;
    hotkeys[free_slot].modifiers = modifiers;
    hotkeys[free_slot].vk = vk;
    hotkeys[free_slot].d = d;
    hotkeys[free_slot].code = code;
    hotkeys[free_slot].mask = mask;
    hotkeys[free_slot].stop = 0;
    if (pthread_create(&hotkeys[free_slot].thread, NULL, watch, (void *)(intptr_t)free_slot) != 0) {
        XCloseDisplay(d);
        return 0;
    }
    hotkeys[free_slot].used = 1;
    return 1;
}

/* Ends the watch; the grab is released before it returns, so the key can be registered again. */
int UnregisterHotKey(void *hwnd, int id)
{
    int i;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (hotkeys[i].used && hotkeys[i].hwnd == hwnd && hotkeys[i].id == id) {
            hotkeys[i].stop = 1;
            pthread_join(hotkeys[i].thread, NULL);
            hotkeys[i].used = 0;
            return 1;
        }
    }
    return 0;
}
