/*
 * Stand-in for the Win32 entry points that the program calls through P/Invoke (user32, wininet),
 * built as libVellelioWin32.so and reached through Mono's dllmap (see Vellelio.dll.config in
 * 007_Vellelio/src). Only the called entry points are here, each doing its work on Linux:
 * - system menu of a window (GetSystemMenu, EnableMenuItem, RemoveMenu, GetMenuItemCount,
 *   GetMenuItemID, DrawMenuBar): one menu table per window handle, starting from the items a
 *   Windows system menu has; Mono draws its own title bar, so DrawMenuBar has nothing to draw;
 * - GetKeyState: lock-key toggles from the X keyboard indicators, pressed state from the X keymap;
 * - SendMessage LVM_SUBITEMHITTEST: asks Mono's WinForms for the ListView behind the handle
 *   (Control.FromHandle, ListView.HitTest) through Mono's embedding API, since the list views
 *   of Mono are managed controls with no native window procedure;
 * - BringWindowToTop: raises the X top-level window that holds the given Mono window handle;
 * - BlockInput: grabs (or releases) the X keyboard and pointer, so no other window gets input;
 * - InternetGetConnectedState: connected through the LAN when the kernel has a default route;
 * - GetScrollInfo, FindWindowExA, SendMessageA LVM_GETCOLUMN (006): see their section;
 * - GetWindow, InvalidateRect (001): the screen repainted by exposing every X window;
 * - GetWindowLongA (006 VellelioGridBaseControl): see its section;
 * - DestroyIcon (007 FdImage): Mono's icon handles are its own images, so there is nothing to destroy.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* ---------------------------------------------------------------- system menu */

#define SC_SIZE 0xF000u
#define SC_MOVE 0xF010u
#define SC_MINIMIZE 0xF020u
#define SC_MAXIMIZE 0xF030u
#define SC_CLOSE 0xF060u
#define SC_RESTORE 0xF120u
#define MF_BYPOSITION 0x400u
#define MF_GRAYED 0x1u
#define MF_DISABLED 0x2u
#define MAX_ITEMS 16
#define MAX_MENUS 256

typedef struct {
    void *window;               /* window handle the menu belongs to */
    int count;
    uint32_t id[MAX_ITEMS];     /* 0 = separator */
    uint32_t state[MAX_ITEMS];  /* MF_GRAYED | MF_DISABLED bits */
} menu_t;

static menu_t menus[MAX_MENUS];

static void menu_reset(menu_t *m)
{
    static const uint32_t items[] = { SC_RESTORE, SC_MOVE, SC_SIZE, SC_MINIMIZE, SC_MAXIMIZE, 0, SC_CLOSE };
    m->count = (int)(sizeof items / sizeof items[0]);
    for (int i = 0; i < m->count; i++) { m->id[i] = items[i]; m->state[i] = 0; }
}

static menu_t *menu_of_window(void *window, int create)
{
    menu_t *free_slot = NULL;
    for (int i = 0; i < MAX_MENUS; i++) {
        if (menus[i].window == window) return &menus[i];
        if (!menus[i].window && !free_slot) free_slot = &menus[i];
    }
    if (!create || !free_slot) return NULL;
    free_slot->window = window;
    menu_reset(free_slot);
    return free_slot;
}

/* The menu handle is the address of its table. */
static menu_t *menu_of_handle(void *handle)
{
    for (int i = 0; i < MAX_MENUS; i++)
        if (handle == &menus[i] && menus[i].window) return &menus[i];
    return NULL;
}

static int menu_index(menu_t *m, uint32_t item, uint32_t flags)
{
    if (flags & MF_BYPOSITION) return item < (uint32_t)m->count ? (int)item : -1;
    for (int i = 0; i < m->count; i++) if (m->id[i] == item) return i;
    return -1;
}

/* bRevert nonzero puts the default items back and returns NULL, as Windows does. */
void *GetSystemMenu(void *hWnd, int bRevert)
{
    menu_t *m = menu_of_window(hWnd, 1);
    if (!m) return NULL;
    if (bRevert) { menu_reset(m); return NULL; }
    return m;
}

int EnableMenuItem(void *hMenu, uint32_t uIDEnableItem, uint32_t uEnable)
{
    menu_t *m = menu_of_handle(hMenu);
    int i = m ? menu_index(m, uIDEnableItem, uEnable) : -1;
    if (i < 0) return -1;
    int previous = (int)m->state[i];
    m->state[i] = uEnable & (MF_GRAYED | MF_DISABLED);
    return previous;
}

int RemoveMenu(void *hMenu, uint32_t uPosition, uint32_t uFlags)
{
    menu_t *m = menu_of_handle(hMenu);
    int i = m ? menu_index(m, uPosition, uFlags) : -1;
    if (i < 0) return 0;
    for (int j = i; j < m->count - 1; j++) { m->id[j] = m->id[j + 1]; m->state[j] = m->state[j + 1]; }
    m->count--;
    return 1;
}

int GetMenuItemCount(void *hMenu)
{
    menu_t *m = menu_of_handle(hMenu);
    return m ? m->count : -1;
}

uint32_t GetMenuItemID(void *hMenu, int nPos)
{
    menu_t *m = menu_of_handle(hMenu);
    if (!m || nPos < 0 || nPos >= m->count) return 0xFFFFFFFFu;
    return m->id[nPos];
}

int DrawMenuBar(void *hWnd)
{
    return menu_of_window(hWnd, 0) != NULL || hWnd != NULL;
}

/* ---------------------------------------------------------------- keyboard */

#define VK_CAPITAL 0x14
#define VK_NUMLOCK 0x90
#define VK_SCROLL 0x91

typedef void *(*x_open_display_t)(const char *);
typedef int (*xkb_get_indicator_state_t)(void *, unsigned int, unsigned int *);
typedef int (*x_query_keymap_t)(void *, char[32]);
typedef unsigned char (*x_keysym_to_keycode_t)(void *, unsigned long);

static void *x_display;
static xkb_get_indicator_state_t xkb_get_indicator_state;
static x_query_keymap_t x_query_keymap;
static x_keysym_to_keycode_t x_keysym_to_keycode;

static int x_open(void)
{
    if (x_display) return 1;
    void *lib = dlopen("libX11.so.6", RTLD_LAZY);
    if (!lib) return 0;
    x_open_display_t open_display = (x_open_display_t)dlsym(lib, "XOpenDisplay");
    xkb_get_indicator_state = (xkb_get_indicator_state_t)dlsym(lib, "XkbGetIndicatorState");
    x_query_keymap = (x_query_keymap_t)dlsym(lib, "XQueryKeymap");
    x_keysym_to_keycode = (x_keysym_to_keycode_t)dlsym(lib, "XKeysymToKeycode");
    if (!open_display || !xkb_get_indicator_state || !x_query_keymap || !x_keysym_to_keycode) return 0;
    x_display = open_display(NULL);
    return x_display != NULL;
}

/* X keysym of a virtual-key code (letters, digits and the lock keys). */
static unsigned long keysym_of(int vk)
{
    if (vk >= 'A' && vk <= 'Z') return (unsigned long)(vk - 'A' + 'a');
    if (vk >= '0' && vk <= '9') return (unsigned long)vk;
    switch (vk) {
    case VK_CAPITAL: return 0xFFE5; /* XK_Caps_Lock */
    case VK_NUMLOCK: return 0xFF7F; /* XK_Num_Lock */
    case VK_SCROLL: return 0xFF14;  /* XK_Scroll_Lock */
    case 0x10: return 0xFFE1;       /* VK_SHIFT: XK_Shift_L */
    case 0x11: return 0xFFE3;       /* VK_CONTROL: XK_Control_L */
    case 0x12: return 0xFFE9;       /* VK_MENU: XK_Alt_L */
    default: return 0;
    }
}

/* High bit: key down. Low bit: lock key toggled on (Caps Lock, Num Lock, Scroll Lock LEDs). */
short GetKeyState(int nVirtKey)
{
    short result = 0;
    if (!x_open()) return 0;
    unsigned int leds = 0;
    if (xkb_get_indicator_state(x_display, 0x0100 /* XkbUseCoreKbd */, &leds) == 0) {
        if ((nVirtKey == VK_CAPITAL && (leds & 1)) || (nVirtKey == VK_NUMLOCK && (leds & 2)) ||
            (nVirtKey == VK_SCROLL && (leds & 4)))
            result |= 1;
    }
    unsigned long keysym = keysym_of(nVirtKey);
    if (keysym) {
        char keys[32];
        unsigned char code = x_keysym_to_keycode(x_display, keysym);
        x_query_keymap(x_display, keys);
        if (code && (keys[code / 8] & (1 << (code % 8)))) result |= (short)0x8000;
    }
    return result;
}

/* ---------------------------------------------------------------- windows and input */

typedef int (*x_query_tree_t)(void *, unsigned long, unsigned long *, unsigned long *, unsigned long **, unsigned int *);
typedef int (*x_window_t)(void *, unsigned long);
typedef int (*x_display_t)(void *);
typedef int (*x_free_t)(void *);
typedef unsigned long (*x_default_root_window_t)(void *);
typedef int (*x_grab_keyboard_t)(void *, unsigned long, int, int, int, unsigned long);
typedef int (*x_grab_pointer_t)(void *, unsigned long, int, unsigned int, int, int, unsigned long, unsigned long, unsigned long);
typedef int (*x_ungrab_t)(void *, unsigned long);

static void *x_symbol(const char *name)
{
    void *lib = dlopen("libX11.so.6", RTLD_LAZY);
    return lib ? dlsym(lib, name) : NULL;
}

/* Mono's window handle is an X window inside the frame it draws: the top-level is the ancestor
   whose parent is the root window. */
int BringWindowToTop(void *hWnd)
{
    x_query_tree_t query_tree = (x_query_tree_t)x_symbol("XQueryTree");
    x_window_t raise = (x_window_t)x_symbol("XRaiseWindow");
    x_display_t flush = (x_display_t)x_symbol("XFlush");
    x_free_t xfree = (x_free_t)x_symbol("XFree");
    if (!x_open() || !query_tree || !raise || !flush || !xfree || !hWnd) return 0;
    unsigned long window = (unsigned long)(uintptr_t)hWnd, root = 0, parent = 0, *children = NULL;
    unsigned int count = 0;
    while (query_tree(x_display, window, &root, &parent, &children, &count)) {
        if (children) xfree(children);
        children = NULL;
        if (parent == root || parent == 0) break;
        window = parent;
    }
    raise(x_display, window);
    flush(x_display);
    return 1;
}

/* GetWindow: 001 (Util.Graphics.RefreshScreen) asks for the owner of no window (hWnd 0), which has
   none: 0, as Windows answers. */
int GetWindow(int hWnd, int uCmd)
{
    (void)hWnd; (void)uCmd;
    return 0;
}

typedef int (*x_clear_area_t)(void *, unsigned long, int, int, unsigned int, unsigned int, int);
/* Xlib's XWindowAttributes, for the window class and map state. */
typedef struct {
    int x, y, width, height, border_width, depth;
    void *visual;
    unsigned long root;
    int class_, bit_gravity, win_gravity, backing_store;
    unsigned long backing_planes, backing_pixel;
    int save_under;
    unsigned long colormap;
    int map_installed, map_state;
    long all_event_masks, your_event_mask, do_not_propagate_mask;
    int override_redirect;
    void *screen;
} x_window_attributes_t;
typedef int (*x_get_window_attributes_t)(void *, unsigned long, x_window_attributes_t *);

static x_get_window_attributes_t x_get_window_attributes;

static void expose_tree(x_query_tree_t query_tree, x_clear_area_t clear_area, x_free_t xfree, unsigned long window)
{
    unsigned long root = 0, parent = 0, *children = NULL;
    unsigned int count = 0;
    x_window_attributes_t attributes;
    /* Only mapped InputOutput windows can be cleared (InputOnly ones would be an X error). */
    if (!x_get_window_attributes(x_display, window, &attributes) || attributes.map_state != 2 /* IsViewable */) return;
    if (attributes.class_ == 1 /* InputOutput */) clear_area(x_display, window, 0, 0, 0, 0, 1 /* exposures */);
    if (!query_tree(x_display, window, &root, &parent, &children, &count)) return;
    for (unsigned int i = 0; i < count; i++) expose_tree(query_tree, clear_area, xfree, children[i]);
    if (children) xfree(children);
}

/* InvalidateRect as 001 declares it (the handle, a RECT pointer, a BOOL, as Win32 has it):
   hWnd 0 repaints every window of the screen, which is how 001 wipes its reversible (XOR) frames.
   Each X window is cleared with exposures, so its client (Mono's WinForms here) paints it again;
   the rectangle and bErase change nothing, the whole window is repainted. */
int InvalidateRect(intptr_t hWnd, const void *lpRect, int bErase)
{
    (void)lpRect; (void)bErase;
    x_query_tree_t query_tree = (x_query_tree_t)x_symbol("XQueryTree");
    x_clear_area_t clear_area = (x_clear_area_t)x_symbol("XClearArea");
    x_default_root_window_t root_window = (x_default_root_window_t)x_symbol("XDefaultRootWindow");
    x_display_t flush = (x_display_t)x_symbol("XFlush");
    x_free_t xfree = (x_free_t)x_symbol("XFree");
    x_get_window_attributes = (x_get_window_attributes_t)x_symbol("XGetWindowAttributes");
    if (!x_open() || !query_tree || !clear_area || !root_window || !flush || !xfree || !x_get_window_attributes) return 0;
    expose_tree(query_tree, clear_area, xfree, hWnd ? (unsigned long)hWnd : root_window(x_display));
    flush(x_display);
    return 1;
}

/* While blocked, this library's own X connection holds the keyboard and pointer grabs, and it
   never reads the events they bring. The release is synced: input is free when it returns. */
typedef int (*x_sync_t)(void *, int);

int BlockInput(int fBlockIt)
{
    x_default_root_window_t root_window = (x_default_root_window_t)x_symbol("XDefaultRootWindow");
    x_grab_keyboard_t grab_keyboard = (x_grab_keyboard_t)x_symbol("XGrabKeyboard");
    x_grab_pointer_t grab_pointer = (x_grab_pointer_t)x_symbol("XGrabPointer");
    x_ungrab_t ungrab_keyboard = (x_ungrab_t)x_symbol("XUngrabKeyboard");
    x_ungrab_t ungrab_pointer = (x_ungrab_t)x_symbol("XUngrabPointer");
    x_sync_t sync = (x_sync_t)x_symbol("XSync");
    if (!x_open() || !root_window || !grab_keyboard || !grab_pointer || !ungrab_keyboard || !ungrab_pointer || !sync) return 0;
    int ok = 1;
    if (fBlockIt) {
        unsigned long root = root_window(x_display);
        /* GrabModeAsync = 1, CurrentTime = 0; 0 = GrabSuccess */
        ok = grab_keyboard(x_display, root, 0, 1, 1, 0) == 0
          && grab_pointer(x_display, root, 0, 0, 1, 1, 0, 0, 0) == 0;
    } else {
        ungrab_keyboard(x_display, 0);
        ungrab_pointer(x_display, 0);
    }
    sync(x_display, 0);
    return ok;
}

int DestroyIcon(void *hIcon)
{
    (void)hIcon;
    return 1;
}

/* ---------------------------------------------------------------- wininet */

#define INTERNET_CONNECTION_LAN 0x02
#define INTERNET_CONNECTION_CONFIGURED 0x40

int InternetGetConnectedState(int *lpdwFlags, int dwReserved)
{
    (void)dwReserved;
    int connected = 0;
    FILE *f = fopen("/proc/net/route", "r");
    if (f) {
        char line[256], iface[64];
        unsigned long destination;
        if (fgets(line, sizeof line, f)) /* header */
            while (fgets(line, sizeof line, f))
                if (sscanf(line, "%63s %lx", iface, &destination) == 2 && destination == 0) { connected = 1; break; }
        fclose(f);
    }
    if (lpdwFlags) *lpdwFlags = connected ? (INTERNET_CONNECTION_LAN | INTERNET_CONNECTION_CONFIGURED) : 0;
    return connected;
}

/* ---------------------------------------------------------------- list view hit test */

#define LVM_SUBITEMHITTEST 0x1039u

typedef struct { int x, y; } POINT_T;
typedef struct { POINT_T pt; uint32_t flags; int iItem; int iSubItem; } LVHITTESTINFO_T;

typedef void *(*mono_image_loaded_t)(const char *);
typedef void *(*mono_class_from_name_t)(void *, const char *, const char *);
typedef void *(*mono_class_get_method_from_name_t)(void *, const char *, int);
typedef void *(*mono_runtime_invoke_t)(void *, void *, void **, void **);
typedef void *(*mono_object_get_class_t)(void *);
typedef void *(*mono_object_unbox_t)(void *);

static mono_runtime_invoke_t mono_invoke;
static mono_class_get_method_from_name_t mono_method;
static mono_object_get_class_t mono_class_of;
static mono_object_unbox_t mono_unbox;
typedef void *(*mono_class_get_parent_t)(void *);
static mono_class_get_parent_t mono_parent;

/* Calls a method by name on obj (NULL for a static method of klass); NULL when it throws. */
static void *call(void *klass, void *obj, const char *name, int argc, void **args)
{
    if (!klass) klass = mono_class_of(obj);
    void *method = NULL;
    for (; klass && !method; klass = mono_parent(klass)) method = mono_method(klass, name, argc);
    void *exc = NULL;
    if (!method) return NULL;
    void *result = mono_invoke(method, obj, args, &exc);
    return exc ? NULL : result;
}

static int unbox_int(void *boxed)
{
    return boxed ? *(int *)mono_unbox(boxed) : -1;
}

/* The managed control (Mono's WinForms) behind a window handle, through Control.FromHandle; NULL if none. */
static void *control_from_handle(void *hWnd)
{
    mono_image_loaded_t image_loaded = (mono_image_loaded_t)dlsym(RTLD_DEFAULT, "mono_image_loaded");
    mono_class_from_name_t class_from_name = (mono_class_from_name_t)dlsym(RTLD_DEFAULT, "mono_class_from_name");
    mono_method = (mono_class_get_method_from_name_t)dlsym(RTLD_DEFAULT, "mono_class_get_method_from_name");
    mono_invoke = (mono_runtime_invoke_t)dlsym(RTLD_DEFAULT, "mono_runtime_invoke");
    mono_class_of = (mono_object_get_class_t)dlsym(RTLD_DEFAULT, "mono_object_get_class");
    mono_unbox = (mono_object_unbox_t)dlsym(RTLD_DEFAULT, "mono_object_unbox");
    mono_parent = (mono_class_get_parent_t)dlsym(RTLD_DEFAULT, "mono_class_get_parent");
    if (!image_loaded || !class_from_name || !mono_method || !mono_invoke || !mono_class_of || !mono_unbox || !mono_parent) return NULL;
    void *image = image_loaded("System.Windows.Forms");
    void *control_class = image ? class_from_name(image, "System.Windows.Forms", "Control") : NULL;
    if (!control_class) return NULL;

    void *handle = hWnd;
    void *args1[1] = { &handle };
    return call(control_class, NULL, "FromHandle", 1, args1);
}

static int list_view_hit_test(void *hWnd, LVHITTESTINFO_T *info)
{
    void *list = control_from_handle(hWnd);
    void *args2[2] = { &info->pt.x, &info->pt.y };
    void *hit = list ? call(NULL, list, "HitTest", 2, args2) : NULL;
    if (!hit) return -1;

    void *item = call(NULL, hit, "get_Item", 0, NULL);
    void *sub_item = call(NULL, hit, "get_SubItem", 0, NULL);
    info->flags = (uint32_t)unbox_int(call(NULL, hit, "get_Location", 0, NULL));
    info->iItem = item ? unbox_int(call(NULL, item, "get_Index", 0, NULL)) : -1;
    info->iSubItem = 0;
    if (item && sub_item) {
        void *sub_items = call(NULL, item, "get_SubItems", 0, NULL);
        void *args3[1] = { sub_item };
        info->iSubItem = sub_items ? unbox_int(call(NULL, sub_items, "IndexOf", 1, args3)) : 0;
    }
    return info->iItem;
}

/* Only the list-view hit test is handled; other messages return 0. */
intptr_t SendMessage(void *hWnd, uint32_t msg, intptr_t wParam, void *lParam)
{
    (void)wParam;
    if (msg == LVM_SUBITEMHITTEST && lParam) return list_view_hit_test(hWnd, (LVHITTESTINFO_T *)lParam);
    return 0;
}

/* ---------------------------------------------------------------- 006 Vellelio.UI */
/*
 * Under Mono the forms' controls are drawn by Mono itself: a window handle is not a native Win32
 * window, so it has no standard scroll bar, no native child windows and no native window procedure.
 * GetScrollInfo therefore reports that the window has no scroll bar (FALSE, the structure left as it
 * is) and FindWindowEx finds no child, as Windows does for a window without these parts.
 * SendMessageA answers LVM_GETCOLUMN (the width and display position of a column, which the search
 * control saves in its column layout) from Mono's ListView behind the handle, as the hit test above;
 * other messages reach no native procedure (0).
 */
int GetScrollInfo(void *hWnd, int nBar, void *lpsi) { (void)hWnd; (void)nBar; (void)lpsi; return 0; }
void *FindWindowExA(void *hWndParent, void *hWndChildAfter, const char *cls, const char *title)
{ (void)hWndParent; (void)hWndChildAfter; (void)cls; (void)title; return NULL; }

#define LVM_GETCOLUMN 0x105Fu
#define LVCF_WIDTH 0x2
#define LVCF_ORDER 0x20

typedef struct { int mask, fmt, cx; char *pszText; int cchTextMax, iSubItem, iImage, iOrder; } LVCOLUMN_T;

intptr_t SendMessageA(void *hWnd, uint32_t msg, uintptr_t wParam, intptr_t lParam)
{
    if (msg != LVM_GETCOLUMN || !lParam) return 0;
    LVCOLUMN_T *column = (LVCOLUMN_T *)lParam;
    void *list = control_from_handle(hWnd);
    void *columns = list ? call(NULL, list, "get_Columns", 0, NULL) : NULL;
    int index = (int)wParam;
    void *args[1] = { &index };
    /* IList's indexer: the collection's own get_Item has an int and a string overload. */
    void *header = columns ? call(NULL, columns, "System.Collections.IList.get_Item", 1, args) : NULL;
    if (!header) return 0;
    if (column->mask & LVCF_WIDTH) column->cx = unbox_int(call(NULL, header, "get_Width", 0, NULL));
    if (column->mask & LVCF_ORDER) column->iOrder = unbox_int(call(NULL, header, "get_DisplayIndex", 0, NULL));
    return 1;
}

/* ---------------------------------------------------------------- 006 VellelioGridBaseControl */
/*
 * GetWindowLongA(GWL_STYLE): the grid asks whether its row panel shows the vertical scroll bar
 * (WS_VSCROLL). Mono's scroll bars are managed controls, so the style is read from the control behind
 * the handle (Control.FromHandle, then VerticalScroll/HorizontalScroll.Visible of a ScrollableControl);
 * other indexes, and handles of no such control, give 0.
 */
#define GWL_STYLE (-16)
#define WS_VSCROLL 0x00200000
#define WS_HSCROLL 0x00100000

static int scroll_visible(void *control, const char *getter)
{
    void *properties = call(NULL, control, getter, 0, NULL);
    void *visible = properties ? call(NULL, properties, "get_Visible", 0, NULL) : NULL;
    return visible ? *(unsigned char *)mono_unbox(visible) != 0 : 0;
}

int32_t GetWindowLongA(void *hWnd, int nIndex)
{
    if (nIndex != GWL_STYLE) return 0;
    void *control = control_from_handle(hWnd);
    if (!control) return 0;
    return (scroll_visible(control, "get_VerticalScroll") ? WS_VSCROLL : 0) |
           (scroll_visible(control, "get_HorizontalScroll") ? WS_HSCROLL : 0);
}
