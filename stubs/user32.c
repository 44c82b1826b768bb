/* Stand-in for the parts of Windows' user32 that the program calls, built as libuser32.so.
 * RegisterHotKey grabs the key on the X display and posts WM_HOTKEY to the window when it is
 * pressed, through Mono's X11 driver; keybd_event only prints the key events: the keyboard is a
 * device. */
#include <X11/Xlib.h>
#include <X11/keysym.h>
#include <pthread.h>
#include <poll.h>
#include <stdio.h>
#include <stdlib.h>
#include <stdint.h>

#define MOD_ALT 0x1
#define MOD_CONTROL 0x2
#define MOD_SHIFT 0x4
#define MOD_WIN 0x8
#define VK_F1 0x70
#define VK_F24 0x87
#define WM_HOTKEY 0x312
#define KEYEVENTF_KEYUP 0x2

struct hotkey {
    Display *display;
    Window target;
    int id;
    volatile int stop;
    pthread_t thread;
    struct hotkey *next;
};

static struct hotkey *hotkeys;
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;
static XErrorHandler previous_handler;
static Display *grabbing;
static int grab_failed;

/* A grab that another client holds fails with BadAccess; errors of other displays go on to
 * the handler that was there before. */
static int on_error(Display *display, XErrorEvent *error)
{
    if (display == grabbing) {
        grab_failed = 1;
        return 0;
    }
    return previous_handler ? previous_handler(display, error) : 0;
}

static void *listen_for_key(void *arg)
{
    struct hotkey *key = arg;
    struct pollfd fd = { ConnectionNumber(key->display), POLLIN, 0 };
    while (!key->stop) {
        while (XPending(key->display)) {
            XEvent event;
            XNextEvent(key->display, &event);
            if (event.type != KeyPress)
                continue;
            XEvent message = { 0 };
            message.xclient.type = ClientMessage;
            message.xclient.window = key->target;
            message.xclient.message_type = XInternAtom(key->display, "_SWF_PostMessageAtom", False);
            message.xclient.format = 32;
            message.xclient.data.l[0] = key->target;
            message.xclient.data.l[1] = WM_HOTKEY;
            message.xclient.data.l[2] = key->id;
            XSendEvent(key->display, key->target, False, NoEventMask, &message);
            XFlush(key->display);
        }
        poll(&fd, 1, 100);
    }
    XCloseDisplay(key->display);
    return NULL;
}

int RegisterHotKey(intptr_t hwnd, int id, int fsModifiers, int vk)
{
    Display *display = XOpenDisplay(NULL);
    if (!display)
        return 0;
    KeySym keysym = vk >= VK_F1 && vk <= VK_F24 ? XK_F1 + (vk - VK_F1) : (KeySym)vk;
    struct hotkey *key = calloc(1, sizeof *key);
    key->display = display;
    key->target = (Window)hwnd;
    key->id = id;
    KeyCode keycode = XKeysymToKeycode(display, keysym);
    unsigned int modifiers = (fsModifiers & MOD_ALT ? Mod1Mask : 0) | (fsModifiers & MOD_CONTROL ? ControlMask : 0)
                   | (fsModifiers & MOD_SHIFT ? ShiftMask : 0) | (fsModifiers & MOD_WIN ? Mod4Mask : 0);

    pthread_mutex_lock(&lock);
    previous_handler = XSetErrorHandler(on_error);
    grabbing = display;
    grab_failed = 0;
    XGrabKey(display, keycode, modifiers, DefaultRootWindow(display), False, GrabModeAsync, GrabModeAsync);
    XSync(display, False);
    int ok = keycode && !grab_failed;
    grabbing = NULL;
    XSetErrorHandler(previous_handler);
    if (ok) {
        key->next = hotkeys;
        hotkeys = key;
    }
    pthread_mutex_unlock(&lock);

    if (!ok) {
        XCloseDisplay(display);
        free(key);
        return 0;
    }
    pthread_create(&key->thread, NULL, listen_for_key, key);
    return 1;
}

/* Closing the key's own connection releases its grab. */
int UnregisterHotKey(intptr_t hwnd, int id)
{
    pthread_mutex_lock(&lock);
    struct hotkey **link = &hotkeys;
    while (*link && ((*link)->target != (Window)hwnd || (*link)->id != id))
        link = &(*link)->next;
    struct hotkey *key = *link;
    if (key)
        *link = key->next;
    pthread_mutex_unlock(&lock);
    if (!key)
        return 0;
    key->stop = 1;
    pthread_join(key->thread, NULL);
    free(key);
    return 1;
}

void keybd_event(unsigned char bVk, unsigned char bScan, int dwFlags, int dwExtraInfo)
{
    fprintf(stderr, "keybd_event: key 0x%02X %s\n", bVk, dwFlags & KEYEVENTF_KEYUP ? "up" : "down");
}
