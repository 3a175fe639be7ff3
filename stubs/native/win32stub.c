/* Stand-in for the few Windows functions (user32) that the program and the control library call
   and Mono lacks. Built by their builds with the machine's C compiler; mapped by <dllmap> entries. */

#define _GNU_SOURCE /* RTLD_DEFAULT */
#include <dlfcn.h>
#include <string.h>

/* LockWindowUpdate: there is nothing to freeze here; report success. */
int LockWindowUpdate(void *hWndLock)
{
    (void)hWndLock;
    return 1;
}

/* The border controls of CustomWinFormControls draw on the "window DC" with
   Graphics.FromHdc(GetWindowDC(hwnd)). Under Mono a window handle is an X window (the control's
   client window, child of its outer window) and Graphics.FromHdc takes a libgdiplus graphics
   (what Graphics.GetHdc returns) and makes its own graphics on the same X drawable. So
   GetWindowDC hands back a libgdiplus graphics made on the control's X window, on the X display
   of Mono's Windows Forms (read from the running Mono through its embedding functions), so that
   the drawing follows Mono's own painting of the control in the same request stream; ReleaseDC
   frees it.
   Mono, libX11 and libgdiplus are reached at run time, so this builds with gcc alone. The handles
   come from VB as 32-bit Integers: an X window id fits; the graphics is looked up by window. */

typedef unsigned long XID;
typedef struct _XDisplay Display;

static Display *display;
static int (*pXQueryTree)(Display *, XID, XID *, XID *, XID **, unsigned int *);
static int (*pXFree)(void *);
static int (*pXGetGeometry)(Display *, XID, XID *, int *, int *, unsigned int *, unsigned int *, unsigned int *, unsigned int *);
static int (*pGdipCreateFromXDrawable)(XID, Display *, void **);
static int (*pGdipDeleteGraphics)(void *);

/* One graphics per window at most: a DC asked for again before it is released frees the
   previous one of the same window. */
#define NSLOTS 64
static struct { XID window; void *graphics; } slots[NSLOTS];

/* Mono's embedding functions, to read Mono's Windows Forms state. */
static void *swf;
static void *(*mono_class_from_name)(void *, const char *, const char *);
static void *(*mono_class_get_field_from_name)(void *, const char *);

static int load(void)
{
    void *x11, *gdip, *klass;
    void *(*mono_image_loaded)(const char *);
    void *(*mono_class_vtable)(void *, void *);
    void *(*mono_domain_get)(void);
    void (*mono_field_static_get_value)(void *, void *, void *);

    if (display) return 1;
    x11 = dlopen("libX11.so.6", RTLD_NOW);
    gdip = dlopen("libgdiplus.so.0", RTLD_NOW);
    mono_image_loaded = (void *(*)(const char *))dlsym(RTLD_DEFAULT, "mono_image_loaded");
    if (!x11 || !gdip || !mono_image_loaded || !(swf = mono_image_loaded("System.Windows.Forms"))) return 0;
    pXQueryTree = (int (*)(Display *, XID, XID *, XID *, XID **, unsigned int *))dlsym(x11, "XQueryTree");
    pXFree = (int (*)(void *))dlsym(x11, "XFree");
    pXGetGeometry = (int (*)(Display *, XID, XID *, int *, int *, unsigned int *, unsigned int *, unsigned int *, unsigned int *))dlsym(x11, "XGetGeometry");
    pGdipCreateFromXDrawable = (int (*)(XID, Display *, void **))dlsym(gdip, "GdipCreateFromXDrawable_linux");
    pGdipDeleteGraphics = (int (*)(void *))dlsym(gdip, "GdipDeleteGraphics");
    mono_class_from_name = (void *(*)(void *, const char *, const char *))dlsym(RTLD_DEFAULT, "mono_class_from_name");
    mono_class_get_field_from_name = (void *(*)(void *, const char *))dlsym(RTLD_DEFAULT, "mono_class_get_field_from_name");
    mono_class_vtable = (void *(*)(void *, void *))dlsym(RTLD_DEFAULT, "mono_class_vtable");
    mono_domain_get = (void *(*)(void))dlsym(RTLD_DEFAULT, "mono_domain_get");
    mono_field_static_get_value = (void (*)(void *, void *, void *))dlsym(RTLD_DEFAULT, "mono_field_static_get_value");

    /* System.Windows.Forms.XplatUIX11.DisplayHandle */
    klass = mono_class_from_name(swf, "System.Windows.Forms", "XplatUIX11");
    mono_field_static_get_value(mono_class_vtable(mono_domain_get(), klass), mono_class_get_field_from_name(klass, "DisplayHandle"), &display);
    return display != NULL;
}

/* Counts the control's frame as painted, as Mono's own WM_NCPAINT handling does:
   Hwnd.ObjectFromHandle(hwnd).nc_expose_pending = false. While it is pending Mono queues no
   further paint of the control (Invalidate no longer repaints it), and Mono paints the frame
   after the control's WM_PAINT, over a border drawn there. */
static void frame_painted(int hWnd)
{
    void *klass, *hwnd;
    void *(*mono_class_get_method_from_name)(void *, const char *, int);
    void *(*mono_runtime_invoke)(void *, void *, void **, void **);
    void (*mono_field_set_value)(void *, void *, void *);
    long handle = (unsigned int)hWnd;
    void *args[1] = { &handle };
    char pending = 0;

    mono_class_get_method_from_name = (void *(*)(void *, const char *, int))dlsym(RTLD_DEFAULT, "mono_class_get_method_from_name");
    mono_runtime_invoke = (void *(*)(void *, void *, void **, void **))dlsym(RTLD_DEFAULT, "mono_runtime_invoke");
    mono_field_set_value = (void (*)(void *, void *, void *))dlsym(RTLD_DEFAULT, "mono_field_set_value");
    klass = mono_class_from_name(swf, "System.Windows.Forms", "Hwnd");
    hwnd = mono_runtime_invoke(mono_class_get_method_from_name(klass, "ObjectFromHandle", 1), NULL, args, NULL);
    if (hwnd) mono_field_set_value(hwnd, mono_class_get_field_from_name(klass, "nc_expose_pending"), &pending);
}

static void release(int hwnd)
{
    int i;
    for (i = 0; i < NSLOTS; i++)
        if (slots[i].graphics && slots[i].window == (XID)(unsigned int)hwnd) {
            pGdipDeleteGraphics(slots[i].graphics);
            slots[i].graphics = NULL;
        }
}

void *GetWindowDC(int hWnd)
{
    XID window = (XID)(unsigned int)hWnd, root, parent, *children;
    unsigned int nchildren, w, h, pw, ph, border, depth;
    int x, y, px, py;
    void *graphics = NULL;
    int i;

    if (!hWnd || !load()) return NULL;
    release(hWnd);
    /* The window DC covers the whole control, frame included. Where Mono gives the control a
       frame, the client window sits inside its parent (the outer window), and the drawing goes
       to the parent: it shows on the frame, which then counts as painted. Otherwise it goes to
       the client window itself, since X clips a window's drawing by its children and the client
       window covers all the parent. */
    if (pXQueryTree(display, window, &root, &parent, &children, &nchildren)) {
        if (children) pXFree(children);
        pXGetGeometry(display, window, &root, &x, &y, &w, &h, &border, &depth);
        pXGetGeometry(display, parent, &root, &px, &py, &pw, &ph, &border, &depth);
        if (x != 0 || y != 0 || w != pw || h != ph) {
            window = parent;
            frame_painted(hWnd);
        }
    }
    if (pGdipCreateFromXDrawable(window, display, &graphics) != 0) return NULL;
    for (i = 0; i < NSLOTS && slots[i].graphics; i++) ;
    if (i == NSLOTS) { i = 0; pGdipDeleteGraphics(slots[0].graphics); }
    slots[i].window = (XID)(unsigned int)hWnd;
    slots[i].graphics = graphics;
    return graphics;
}

int ReleaseDC(int hWnd, int hDC)
{
    (void)hDC;
    if (!display) return 0;
    release(hWnd);
    return 1;
}

/* The date picker sends itself WM_ERASEBKGND, WM_PRINTCLIENT and WM_PAINT (15) while it handles
   WM_NCPAINT, which it answers without Mono's own handling: Mono has painted the control already,
   so there is nothing to do but count the frame as painted (above). */
int SendMessageA(int hWnd, int wMsg, int wParam, int lParam)
{
    (void)wParam; (void)lParam;
    if (wMsg == 15 && load()) frame_painted(hWnd);
    return 0;
}

/* COMBOBOXINFO with its item rectangle from the window's size and an empty button rectangle. */
typedef struct { int left, top, right, bottom; } RECT;
typedef struct {
    int cbSize;
    RECT rcItem, rcButton;
    void *stateButton, *hwndCombo, *hwndItem, *hwndList;
} COMBOBOXINFO;

int GetComboBoxInfo(int hwndCombo, COMBOBOXINFO *info)
{
    XID root;
    int x, y;
    unsigned int w = 0, h = 0, border, depth;

    if (!info || !load()) return 0;
    pXGetGeometry(display, (XID)(unsigned int)hwndCombo, &root, &x, &y, &w, &h, &border, &depth);
    memset(&info->rcItem, 0, sizeof(COMBOBOXINFO) - sizeof(int));
    info->rcItem.right = (int)w;
    info->rcItem.bottom = (int)h;
    return 1;
}
