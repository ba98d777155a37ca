/*
 * Stand-in for Windows' user32.dll, built as libuser32.so, which Mono loads for
 * DllImport("user32.dll") under Linux. It answers the calls the program makes: plausible system
 * metrics, window long and display-affinity values kept per window so they can be read back,
 * hot keys kept per window (a key already registered is refused), and nothing for the move,
 * resize and capture messages, which the X11 window manager handles here.
 */
#include <errno.h>
#include <stdint.h>
#include <stdlib.h>

#define ERROR_HOTKEY_ALREADY_REGISTERED 1409
#define ERROR_HOTKEY_NOT_REGISTERED 1419

typedef struct entry {
    intptr_t window;
    int key;   /* window long index, hot key id or -1 for the display affinity */
    int value; /* the value kept; for hot keys the modifiers and key code */
    int kind;
    struct entry *next;
} entry;

enum { WINDOW_LONG, AFFINITY, HOTKEY };

static entry *entries;
static intptr_t next_hook = 1;

static entry *find(int kind, intptr_t window, int key)
{
    for (entry *e = entries; e; e = e->next)
        if (e->kind == kind && e->window == window && e->key == key)
            return e;
    return NULL;
}

static int keep(int kind, intptr_t window, int key, int value)
{
    entry *e = find(kind, window, key);
    int previous = e ? e->value : 0;
    if (!e) {
        e = calloc(1, sizeof *e);
        e->kind = kind;
        e->window = window;
        e->key = key;
        e->next = entries;
        entries = e;
    }
    e->value = value;
    return previous;
}

int GetSystemMetrics(int index)
{
    switch (index) {
    case 4: return 23;             /* SM_CYCAPTION */
    case 5: case 6: return 1;      /* SM_CXBORDER, SM_CYBORDER */
    case 30: return 24;            /* SM_CXSIZE */
    case 31: return 22;            /* SM_CYSIZE */
    case 45: case 46: return 2;    /* SM_CXEDGE, SM_CYEDGE */
    case 49: case 50: return 16;   /* SM_CXSMICON, SM_CYSMICON */
    default: return 0;
    }
}

intptr_t SendMessage(intptr_t window, int msg, intptr_t wparam, intptr_t lparam) { return 0; }
intptr_t DefWindowProc(intptr_t window, int msg, intptr_t wparam, intptr_t lparam) { return 0; }
int ReleaseCapture(void) { return 1; }
int SetWindowPos(intptr_t window, intptr_t after, int x, int y, int cx, int cy, unsigned flags) { return 1; }
int IsWindow(intptr_t window) { return window != 0; }

intptr_t SetWinEventHook(unsigned min, unsigned max, intptr_t module, void *proc, unsigned process, unsigned thread, unsigned flags)
{
    return next_hook++;
}

int UnhookWinEvent(intptr_t hook) { return hook != 0; }

int GetWindowLong(intptr_t window, int index)
{
    entry *e = find(WINDOW_LONG, window, index);
    return e ? e->value : 0;
}

int SetWindowLong(intptr_t window, int index, int value) { return keep(WINDOW_LONG, window, index, value); }
int GetWindowLongA(intptr_t window, int index) { return GetWindowLong(window, index); }
int SetWindowLongA(intptr_t window, int index, int value) { return SetWindowLong(window, index, value); }

int SetWindowDisplayAffinity(intptr_t window, intptr_t affinity)
{
    keep(AFFINITY, window, -1, (int)affinity);
    return 1;
}

int GetWindowDisplayAffinity(intptr_t window, unsigned *affinity)
{
    entry *e = find(AFFINITY, window, -1);
    *affinity = e ? (unsigned)e->value : 0;
    return 1;
}

int RegisterHotKey(intptr_t window, int id, unsigned modifiers, unsigned key)
{
    int combination = (int)(modifiers << 16 | key);
    for (entry *e = entries; e; e = e->next)
        if (e->kind == HOTKEY && (e->value == combination || (e->window == window && e->key == id))) {
            errno = ERROR_HOTKEY_ALREADY_REGISTERED;
            return 0;
        }
    keep(HOTKEY, window, id, combination);
    return 1;
}

int UnregisterHotKey(intptr_t window, int id)
{
    for (entry **link = &entries; *link; link = &(*link)->next)
        if ((*link)->kind == HOTKEY && (*link)->window == window && (*link)->key == id) {
            entry *gone = *link;
            *link = gone->next;
            free(gone);
            return 1;
        }
    errno = ERROR_HOTKEY_NOT_REGISTERED;
    return 0;
}
