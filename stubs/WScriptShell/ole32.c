/*
 * Stand-in for COM activation (ole32.dll's CoCreateInstance) serving one class: WScript.Shell
 * (CLSID 72C24DD5-D70A-438B-8A42-98424B88AFB8), with the members the 018 installer calls through
 * its IWshRuntimeLibrary interop: WshShell.CreateShortcut, and on the shortcut object the setters of
 * Description, IconLocation, TargetPath, WindowStyle, WorkingDirectory and Save. Mono's COM interop
 * calls them through these vtables (IUnknown, IDispatch, then the interop interface's members in
 * their declared order); strings arrive as BSTRs (UTF-16). Any other class is not registered.
 *
 * Save writes the shortcut as a plain UTF-8 text file at the .lnk path (backslashes taken as '/'):
 *   [Shortcut]
 *   TargetPath=...
 *   WorkingDirectory=...
 *   IconLocation=...
 *   Description=...
 *   WindowStyle=1
 * Mono looks for ole32.dll as libole32.so: the shell32 stand-in (stubs/Win32) loads this library
 * with it, or LD_LIBRARY_PATH names its folder.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

typedef int32_t HRESULT;
typedef uint16_t OLECHAR;
typedef struct { uint32_t d1; uint16_t d2, d3; uint8_t d4[8]; } GUID;

#define S_OK 0
#define E_NOTIMPL ((HRESULT)0x80004001)
#define E_NOINTERFACE ((HRESULT)0x80004002)
#define E_POINTER ((HRESULT)0x80004003)
#define E_FAIL ((HRESULT)0x80004005)
#define E_OUTOFMEMORY ((HRESULT)0x8007000E)
#define REGDB_E_CLASSNOTREG ((HRESULT)0x80040154)

static const GUID IID_IUnknown = {0x00000000, 0x0000, 0x0000, {0xC0, 0, 0, 0, 0, 0, 0, 0x46}};
static const GUID IID_IDispatch = {0x00020400, 0x0000, 0x0000, {0xC0, 0, 0, 0, 0, 0, 0, 0x46}};
/* The class id the installer activates; its interop declares it as WshShell's id too. */
static const GUID CLSID_WshShell = {0x72C24DD5, 0xD70A, 0x438B, {0x8A, 0x42, 0x98, 0x42, 0x4B, 0x88, 0xAF, 0xB8}};
static const GUID IID_IWshShortcut = {0xF935DC23, 0x1CF0, 0x11D0, {0xAD, 0xB9, 0x00, 0xC0, 0x4F, 0xD5, 0x8A, 0x0B}};

typedef struct Object {
    void **vtbl;
    uint32_t refs;
    const GUID *iid;
    /* shortcut fields (UTF-8) */
    char *path, *description, *icon_location, *target_path, *working_directory;
    int32_t window_style;
} Object;

/* A BSTR as UTF-8 (the length is in the 4 bytes before the text); NULL reads as "". */
static char *utf8_from_bstr(const OLECHAR *s)
{
    uint32_t n = s ? ((const uint32_t *)s)[-1] / 2 : 0, i;
    char *out = malloc(n * 3 + 1), *o = out;
    if (!out)
        return NULL;
    for (i = 0; i < n; i++) {
        uint32_t c = s[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < n && s[i + 1] >= 0xDC00 && s[i + 1] < 0xE000)
            c = 0x10000 + ((c - 0xD800) << 10) + (s[++i] - 0xDC00);
        if (c < 0x80) {
            *o++ = (char)c;
        } else if (c < 0x800) {
            *o++ = (char)(0xC0 | c >> 6);
            *o++ = (char)(0x80 | (c & 0x3F));
        } else if (c < 0x10000) {
            *o++ = (char)(0xE0 | c >> 12);
            *o++ = (char)(0x80 | (c >> 6 & 0x3F));
            *o++ = (char)(0x80 | (c & 0x3F));
        } else {
            *o++ = (char)(0xF0 | c >> 18);
            *o++ = (char)(0x80 | (c >> 12 & 0x3F));
            *o++ = (char)(0x80 | (c >> 6 & 0x3F));
            *o++ = (char)(0x80 | (c & 0x3F));
        }
    }
    *o = 0;
    return out;
}

static HRESULT set_text(char **field, const OLECHAR *value)
{
    char *text = utf8_from_bstr(value);
    if (!text)
        return E_OUTOFMEMORY;
    free(*field);
    *field = text;
    return S_OK;
}

static HRESULT QueryInterface(Object *self, const GUID *iid, void **out)
{
    if (!out)
        return E_POINTER;
    if (memcmp(iid, &IID_IUnknown, sizeof(GUID)) && memcmp(iid, &IID_IDispatch, sizeof(GUID)) &&
        memcmp(iid, self->iid, sizeof(GUID))) {
        *out = NULL;
        return E_NOINTERFACE;
    }
    self->refs++;
    *out = self;
    return S_OK;
}

static uint32_t AddRef(Object *self) { return ++self->refs; }

static uint32_t Release(Object *self)
{
    uint32_t refs = --self->refs;
    if (refs == 0) {
        free(self->path);
        free(self->description);
        free(self->icon_location);
        free(self->target_path);
        free(self->working_directory);
        free(self);
    }
    return refs;
}

static HRESULT NotImplemented(Object *self) { (void)self; return E_NOTIMPL; }

static HRESULT PutDescription(Object *self, const OLECHAR *v) { return set_text(&self->description, v); }
static HRESULT PutIconLocation(Object *self, const OLECHAR *v) { return set_text(&self->icon_location, v); }
static HRESULT PutTargetPath(Object *self, const OLECHAR *v) { return set_text(&self->target_path, v); }
static HRESULT PutWorkingDirectory(Object *self, const OLECHAR *v) { return set_text(&self->working_directory, v); }
static HRESULT PutWindowStyle(Object *self, int32_t v) { self->window_style = v; return S_OK; }

static HRESULT Save(Object *self)
{
    char *p;
    FILE *f;
    for (p = self->path; *p; p++)
        if (*p == '\\')
            *p = '/';
    f = fopen(self->path, "w");
    if (!f)
        return E_FAIL;
    fprintf(f, "[Shortcut]\nTargetPath=%s\nWorkingDirectory=%s\nIconLocation=%s\nDescription=%s\nWindowStyle=%d\n",
            self->target_path ? self->target_path : "", self->working_directory ? self->working_directory : "",
            self->icon_location ? self->icon_location : "", self->description ? self->description : "",
            self->window_style);
    return fclose(f) == 0 ? S_OK : E_FAIL;
}

/* IWshShortcut: FullName, Description, IconLocation, TargetPath, WindowStyle, WorkingDirectory, Save. */
static void *shortcut_vtbl[] = {
    QueryInterface, AddRef, Release, NotImplemented, NotImplemented, NotImplemented, NotImplemented,
    NotImplemented, NotImplemented, PutDescription, NotImplemented, PutIconLocation, NotImplemented,
    PutTargetPath, NotImplemented, PutWindowStyle, NotImplemented, PutWorkingDirectory, Save};

static Object *new_object(void **vtbl, const GUID *iid)
{
    Object *o = calloc(1, sizeof(Object));
    if (o) {
        o->vtbl = vtbl;
        o->refs = 1;
        o->iid = iid;
    }
    return o;
}

static HRESULT CreateShortcut(Object *self, const OLECHAR *path_link, Object **out)
{
    Object *shortcut = new_object(shortcut_vtbl, &IID_IWshShortcut);
    (void)self;
    if (!out)
        return E_POINTER;
    *out = NULL;
    if (!shortcut || !(shortcut->path = utf8_from_bstr(path_link))) {
        free(shortcut);
        return E_OUTOFMEMORY;
    }
    *out = shortcut;
    return S_OK;
}

/* WshShell: CreateShortcut. */
static void *shell_vtbl[] = {
    QueryInterface, AddRef, Release, NotImplemented, NotImplemented, NotImplemented, NotImplemented,
    CreateShortcut};

HRESULT CoCreateInstance(const GUID *clsid, void *outer, uint32_t context, const GUID *iid, void **out)
{
    Object *shell;
    HRESULT hr;
    (void)outer;
    (void)context;
    if (!out)
        return E_POINTER;
    *out = NULL;
    if (memcmp(clsid, &CLSID_WshShell, sizeof(GUID)))
        return REGDB_E_CLASSNOTREG;
    shell = new_object(shell_vtbl, &CLSID_WshShell);
    if (!shell)
        return E_OUTOFMEMORY;
    hr = QueryInterface(shell, iid, out);
    Release(shell);
    return hr;
}
