/*
 * Stand-in for Windows' user32.dll, built into libuser32.so and found by Mono through
 * LD_LIBRARY_PATH. It holds only the functions Crusper calls:
 *  - keybd_event: the keyboard is a device, so each call is only reported, one line a call,
 *    on stderr and appended to the file named by STUBS_LOG when that is set.
 *  - SetWindowsHookExA / CallNextHookEx: a low-level mouse hook fed by the X server's real
 *    pointer buttons. A thread of its own, on its own X connection, listens to XInput2 raw
 *    button events on the root window and calls the hook procedure with nCode 0, the mouse
 *    message and an MSLLHOOKSTRUCT holding the pointer position. On Windows the procedure runs
 *    on the installing thread; here it runs on a short-lived thread of the stand-in's.
 */
#include <pthread.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <X11/Xlib.h>
#include <X11/extensions/XInput2.h>

typedef intptr_t (*HOOKPROC)(int nCode, uintptr_t wParam, intptr_t lParam);

typedef struct {
    int32_t x, y;
    uint32_t mouseData, flags, time;
    uintptr_t dwExtraInfo;
} MSLLHOOKSTRUCT;

void keybd_event(unsigned char bVk, unsigned char bScan, int dwFlags, void *dwExtraInfo)
{
    const char *state = (dwFlags & 0x2) ? "up" : "down";
    fprintf(stderr, "keybd_event: vk=0x%02X %s\n", bVk, state);
    const char *log = getenv("STUBS_LOG");
    FILE *f = log ? fopen(log, "a") : NULL;
    if (f) {
        fprintf(f, "keybd_event: vk=0x%02X %s\n", bVk, state);
        fclose(f);
    }
}

/* The X button numbers 1 (left), 2 (middle), 3 (right) as Windows mouse messages. */
static unsigned message_of(int button, int press)
{
    switch (button) {
    case 1: return press ? 0x201 : 0x202;
    case 2: return press ? 0x207 : 0x208;
    case 3: return press ? 0x204 : 0x205;
    default: return 0;
    }
}

/* The procedure of the latest hook: a program run again in the same process installs anew. */
static HOOKPROC volatile hook_proc;

struct hook_call {
    unsigned msg;
    MSLLHOOKSTRUCT info;
};

static void *call_hook(void *arg)
{
    struct hook_call *call = arg;
    hook_proc(0, call->msg, (intptr_t)&call->info);
    return NULL;
}

static void *listen_buttons(void *arg)
{
    Display *dpy = XOpenDisplay(NULL);
    int opcode, event, error;
    if (!dpy || !XQueryExtension(dpy, "XInputExtension", &opcode, &event, &error))
        return NULL;
    unsigned char bits[XIMaskLen(XI_LASTEVENT)] = {0};
    XIEventMask mask = {XIAllMasterDevices, sizeof bits, bits};
    XISetMask(bits, XI_RawButtonPress);
    XISetMask(bits, XI_RawButtonRelease);
    Window root = DefaultRootWindow(dpy);
    XISelectEvents(dpy, root, &mask, 1);
    XSync(dpy, False);
    for (;;) {
        XEvent ev;
        XNextEvent(dpy, &ev);
        XGenericEventCookie *cookie = &ev.xcookie;
        if (cookie->type != GenericEvent || cookie->extension != opcode || !XGetEventData(dpy, cookie))
            continue;
        XIRawEvent *raw = cookie->data;
        struct hook_call call = {message_of(raw->detail, cookie->evtype == XI_RawButtonPress)};
        call.info.time = (uint32_t)raw->time;
        XFreeEventData(dpy, cookie);
        if (!call.msg)
            continue;
        Window r, child;
        int wx, wy;
        unsigned buttons;
        XQueryPointer(dpy, root, &r, &child, &call.info.x, &call.info.y, &wx, &wy, &buttons);
        /* Mono attaches a thread that calls into managed code and waits for it when the program
           ends, so each call is made on a thread that ends with it. */
        pthread_t caller;
        if (pthread_create(&caller, NULL, call_hook, &call) == 0)
            pthread_join(caller, NULL);
    }
    return NULL;
}

void *SetWindowsHookExA(int idHook, HOOKPROC lpfn, void *hMod, int dwThreadId)
{
    static int listening;
    pthread_t thread;
    if (idHook != 14)
        return NULL;
    hook_proc = lpfn;
    if (!listening && pthread_create(&thread, NULL, listen_buttons, NULL) == 0) {
        listening = 1;
        pthread_detach(thread);
    }
    return (void *)lpfn;
}

intptr_t CallNextHookEx(void *hhk, int nCode, uintptr_t wParam, intptr_t lParam)
{
    return 0;
}
