/*
 * Hotkey stand-in: a plain replacement for Windows' user32 RegisterHotKey and UnregisterHotKey,
 * which this machine lacks. Mono finds it as libuser32.so for the program's Lib "user32".
 *
 * RegisterHotKey grabs the key on the X display's root window through a connection of its own;
 * a thread reads that connection, and a grabbed key press is sent to the registering window as
 * the ClientMessage that Mono's X11 driver turns into WM_HOTKEY (wParam the id).
 */
#include <pthread.h>
#include <X11/Xlib.h>
#include <X11/keysym.h>

#define WM_HOTKEY 0x312
#define MOD_ALT 1
#define MOD_CONTROL 2
#define MOD_SHIFT 4
#define MAX_HOTKEYS 64

typedef struct {
    void *window;
    int id;
    KeyCode keycode;
    unsigned int modifiers;
    int used;
} Hotkey;

static Display *display;
static Atom post_message;
static Hotkey hotkeys[MAX_HOTKEYS];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
/* The grabs are also made with Caps Lock and Num Lock held, which X counts as modifiers. */
static const unsigned int lock_masks[] = {0, LockMask, Mod2Mask, LockMask | Mod2Mask};

static KeySym keysym_of(unsigned int vk)
{
    if (vk >= 0x70 && vk <= 0x87)
        return XK_F1 + (vk - 0x70);
    if (vk >= 'A' && vk <= 'Z')
        return XK_a + (vk - 'A');
    if (vk >= '0' && vk <= '9')
        return XK_0 + (vk - '0');
    return NoSymbol;
}

static void *read_events(void *unused)
{
    (void)unused;
    for (;;) {
        XEvent event;
        XNextEvent(display, &event);
        if (event.type != KeyPress)
            continue;
        unsigned int modifiers = event.xkey.state & (ShiftMask | ControlMask | Mod1Mask);
        pthread_mutex_lock(&lock);
        for (int i = 0; i < MAX_HOTKEYS; i++) {
            Hotkey *hotkey = &hotkeys[i];
            if (!hotkey->used || hotkey->keycode != event.xkey.keycode || hotkey->modifiers != modifiers)
                continue;
            XEvent message = {0};
            message.xclient.type = ClientMessage;
            message.xclient.window = (Window)hotkey->window;
            message.xclient.message_type = post_message;
            message.xclient.format = 32;
            message.xclient.data.l[0] = (long)hotkey->window;
            message.xclient.data.l[1] = WM_HOTKEY;
            message.xclient.data.l[2] = hotkey->id;
            XSendEvent(display, (Window)hotkey->window, False, NoEventMask, &message);
            XFlush(display);
        }
        pthread_mutex_unlock(&lock);
    }
    return NULL;
}

/* Opens the connection and starts its reader once; 0 when there is no display. */
static int connect_display(void)
{
    static pthread_t reader;
    if (display)
        return 1;
    XInitThreads();
    display = XOpenDisplay(NULL);
    if (!display)
        return 0;
    post_message = XInternAtom(display, "_SWF_PostMessageAtom", False);
    pthread_create(&reader, NULL, read_events, NULL);
    return 1;
}

static void grab(Hotkey *hotkey, int on)
{
    Window root = DefaultRootWindow(display);
    for (unsigned int i = 0; i < sizeof lock_masks / sizeof lock_masks[0]; i++) {
        if (on)
            XGrabKey(display, hotkey->keycode, hotkey->modifiers | lock_masks[i], root, False, GrabModeAsync, GrabModeAsync);
        else
            XUngrabKey(display, hotkey->keycode, hotkey->modifiers | lock_masks[i], root);
    }
    XSync(display, False);
}

int RegisterHotKey(void *window, int id, int modifiers, int vk)
{
    KeySym keysym = keysym_of((unsigned int)vk);
    if (keysym == NoSymbol || !connect_display())
        return 0;
    KeyCode keycode = XKeysymToKeycode(display, keysym);
    unsigned int mask = ((modifiers & MOD_ALT) ? Mod1Mask : 0) | ((modifiers & MOD_CONTROL) ? ControlMask : 0)
                        | ((modifiers & MOD_SHIFT) ? ShiftMask : 0);
    if (keycode == 0)
        return 0;
    pthread_mutex_lock(&lock);
    Hotkey *free_slot = NULL;
    for (int i = 0; i < MAX_HOTKEYS; i++) {
        if (hotkeys[i].used && hotkeys[i].keycode == keycode && hotkeys[i].modifiers == mask) {
            pthread_mutex_unlock(&lock);
            return 0;
        }
        if (!hotkeys[i].used && !free_slot)
            free_slot = &hotkeys[i];
    }
    if (free_slot) {
        *free_slot = (Hotkey){window, id, keycode, mask, 1};
        grab(free_slot, 1);
    }
    pthread_mutex_unlock(&lock);
    return free_slot != NULL;
}

int UnregisterHotKey(void *window, int id)
{
    int found = 0;
    pthread_mutex_lock(&lock);
    for (int i = 0; i < MAX_HOTKEYS; i++) {
        if (hotkeys[i].used && hotkeys[i].window == window && hotkeys[i].id == id) {
            grab(&hotkeys[i], 0);
            hotkeys[i].used = 0;
            found = 1;
        }
    }
    pthread_mutex_unlock(&lock);
    return found;
}
