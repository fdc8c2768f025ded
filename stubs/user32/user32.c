/* Stand-in for the three user32 calls of Keyboard.vb, which do not exist outside Windows:
 * SetWindowsHookExA, UnhookWindowsHookEx and CallNextHookEx. It is not Windows' hook chain:
 * it listens to the X display's keyboard through the RECORD extension (libXtst) and hands each
 * press and release to the stored low-level keyboard hook procedure. Mono loads it as
 * libuser32.so from the program's folder. */
#include <X11/Xlib.h>
#include <X11/XKBlib.h>
#include <X11/keysym.h>
#include <X11/extensions/record.h>
#include <pthread.h>

#define WM_KEYDOWN 0x100
#define WM_KEYUP 0x101
#define LLKHF_EXTENDED 0x01
#define LLKHF_UP 0x80

typedef struct { int vkCode, scanCode, flags, time, dwExtraInfo; } KBDLLHOOKSTRUCT;
typedef int (*HOOKPROC)(int code, int wParam, KBDLLHOOKSTRUCT *lParam);

static HOOKPROC volatile hook_proc;
static int vk_of[256];            /* X keycode -> Windows virtual-key code, 0 for keys not passed on */
static pthread_t listener;
static int listening;

typedef struct { int wParam; KBDLLHOOKSTRUCT info; } KEY_EVENT;

/* Runs on its own thread, which ends after the call, so that no thread stays attached to Mono. */
static void *call_hook(void *arg) {
    KEY_EVENT *e = arg;
    HOOKPROC proc = hook_proc;
    if (proc) proc(0, e->wParam, &e->info);
    return NULL;
}

static void on_record(XPointer unused, XRecordInterceptData *d) {
    if (d->category == XRecordFromServer && hook_proc) {
        unsigned char *x = d->data;
        int up = x[0] == KeyRelease, vk = vk_of[x[1]];
        if (vk) {
            KEY_EVENT e = { up ? WM_KEYUP : WM_KEYDOWN, { vk, x[1], (vk <= 40 ? LLKHF_EXTENDED : 0) | (up ? LLKHF_UP : 0), *(int *)(x + 4), 0 } };
            pthread_t t;
            if (pthread_create(&t, NULL, call_hook, &e) == 0) pthread_join(t, NULL);
        }
    }
    XRecordFreeData(d);
}

static void *listen_keys(void *control) {
    Display *data = XOpenDisplay(NULL);
    XRecordRange *range = XRecordAllocRange();
    XRecordClientSpec clients = XRecordAllClients;
    range->device_events.first = KeyPress;
    range->device_events.last = KeyRelease;
    XRecordContext context = XRecordCreateContext(control, 0, &clients, 1, &range, 1);
    XSync(control, False);
    XRecordEnableContext(data, context, on_record, NULL);
    return NULL;
}

int SetWindowsHookExA(int idHook, HOOKPROC lpfn, int hmod, int dwThreadId) {
    hook_proc = lpfn;
    if (!listening) {
        Display *control = XOpenDisplay(NULL);
        if (!control) return 0;
        for (int kc = 8; kc < 256; kc++) {
            KeySym s = XkbKeycodeToKeysym(control, kc, 0, 0);
            if (s >= XK_Left && s <= XK_Down) vk_of[kc] = 37 + (int)(s - XK_Left);
            else if (s >= XK_a && s <= XK_z) vk_of[kc] = 65 + (int)(s - XK_a);
        }
        listening = pthread_create(&listener, NULL, listen_keys, control) == 0;
    }
    return 1;
}

int UnhookWindowsHookEx(int hHook) {
    hook_proc = NULL;
    return 1;
}

int CallNextHookEx(int hHook, int nCode, int wParam, KBDLLHOOKSTRUCT *lParam) {
    return 0;
}
