/* Stand-in for the Windows COM runtime (ole32/oleaut32): the active object table, the running
 * object table with file monikers, and ProgID to CLSID, kept in this process's memory. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

typedef int32_t HRESULT;
typedef struct { uint8_t b[16]; } GUID;
typedef struct Obj { void **vtbl; } Obj;
#define S_OK 0
#define S_FALSE 1
#define E_NOTIMPL ((HRESULT)0x80004001)
#define E_INVALIDARG ((HRESULT)0x80070057)
#define MK_E_UNAVAILABLE ((HRESULT)0x800401E3)
#define CALL(o, slot, type) ((type)((Obj *)(o))->vtbl[slot])
typedef uint32_t (*RefFn)(void *);
enum { MAX_ENTRIES = 256 };

/* Objects here answer every interface with themselves and live as long as the process. */
static HRESULT query(void *self, const GUID *iid, void **out) { *out = self; return S_OK; }
static uint32_t addref(void *self) { return 1; }
static HRESULT notimpl(void) { return E_NOTIMPL; }

static size_t wlen(const uint16_t *s) { size_t n = 0; while (s[n]) n++; return n; }
static uint16_t *wdup(const uint16_t *s) {
    size_t n = (wlen(s) + 1) * sizeof(uint16_t);
    return memcpy(malloc(n), s, n);
}

/* A ProgID names its class case-insensitively, so its CLSID is a hash of the lower-cased name. */
HRESULT CLSIDFromProgID(const uint16_t *progId, GUID *clsid) {
    uint64_t h[2] = {1469598103934665603ULL, 1099511628211ULL};
    if (!progId || !*progId) return E_INVALIDARG;
    for (; *progId; progId++) {
        uint16_t c = (*progId >= 'A' && *progId <= 'Z') ? *progId + 32 : *progId;
        h[0] = (h[0] ^ c) * 1099511628211ULL;
        h[1] = (h[1] ^ c) * 14695981039346656037ULL + h[0];
    }
    memcpy(clsid->b, h, 16);
    return S_OK;
}

/* Active objects: one per class, the latest registration wins, a revoked one is gone. */
static struct { uint32_t cookie; GUID clsid; void *punk; } active[MAX_ENTRIES];
static uint32_t nextCookie = 1;

HRESULT RegisterActiveObject(void *punk, const GUID *clsid, uint32_t flags, uint32_t *cookie) {
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (!active[i].cookie) {
            CALL(punk, 1, RefFn)(punk);
            active[i].cookie = *cookie = nextCookie++;
            active[i].clsid = *clsid;
            active[i].punk = punk;
            return S_OK;
        }
    return E_INVALIDARG;
}

HRESULT RevokeActiveObject(uint32_t cookie, void *reserved) {
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (cookie && active[i].cookie == cookie) {
            CALL(active[i].punk, 2, RefFn)(active[i].punk);
            active[i].cookie = 0;
            return S_OK;
        }
    return E_INVALIDARG;
}

HRESULT GetActiveObject(const GUID *clsid, void *reserved, void **punk) {
    int found = -1;
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (active[i].cookie && !memcmp(&active[i].clsid, clsid, sizeof(GUID)) &&
            (found < 0 || active[i].cookie > active[found].cookie)) found = i;
    *punk = NULL;
    if (found < 0) return MK_E_UNAVAILABLE;
    CALL(active[found].punk, 1, RefFn)(active[found].punk);
    *punk = active[found].punk;
    return S_OK;
}

/* A file moniker: IUnknown, IPersist, IPersistStream and IMoniker slots; only the display name works. */
typedef struct { void **vtbl; uint16_t *name; } Moniker;
static HRESULT moniker_name(Moniker *self, void *ctx, void *left, uint16_t **name) {
    *name = wdup(self->name);
    return S_OK;
}
static void *moniker_vtbl[23] = {query, addref, addref};

HRESULT CreateFileMoniker(const uint16_t *name, Moniker **moniker) {
    for (int i = 3; i < 23; i++) moniker_vtbl[i] = notimpl;
    moniker_vtbl[20] = moniker_name;
    *moniker = malloc(sizeof(Moniker));
    (*moniker)->vtbl = moniker_vtbl;
    (*moniker)->name = wdup(name);
    return S_OK;
}

static uint16_t *display_name(void *moniker) {
    uint16_t *name = NULL;
    CALL(moniker, 20, HRESULT (*)(void *, void *, void *, uint16_t **))(moniker, NULL, NULL, &name);
    return name;
}

/* The running object table: what is registered under a moniker is found by its display name. */
static struct { uint32_t cookie; void *punk; Moniker *moniker; } running[MAX_ENTRIES];

static HRESULT rot_register(void *self, uint32_t flags, void *punk, void *moniker, uint32_t *cookie) {
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (!running[i].cookie) {
            uint16_t *name = display_name(moniker);
            CALL(punk, 1, RefFn)(punk);
            running[i].cookie = *cookie = nextCookie++;
            running[i].punk = punk;
            CreateFileMoniker(name, &running[i].moniker);
            free(name);
            return S_OK;
        }
    return E_INVALIDARG;
}

static HRESULT rot_revoke(void *self, uint32_t cookie) {
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (cookie && running[i].cookie == cookie) {
            CALL(running[i].punk, 2, RefFn)(running[i].punk);
            running[i].cookie = 0;
            return S_OK;
        }
    return E_INVALIDARG;
}

static int rot_find(void *moniker) {
    uint16_t *name = display_name(moniker);
    int found = -1;
    for (int i = 0; i < MAX_ENTRIES && found < 0; i++)
        if (running[i].cookie && wlen(name) == wlen(running[i].moniker->name) &&
            !memcmp(name, running[i].moniker->name, wlen(name) * sizeof(uint16_t))) found = i;
    free(name);
    return found;
}

static HRESULT rot_isrunning(void *self, void *moniker) { return rot_find(moniker) < 0 ? S_FALSE : S_OK; }

static HRESULT rot_getobject(void *self, void *moniker, void **punk) {
    int i = rot_find(moniker);
    *punk = NULL;
    if (i < 0) return MK_E_UNAVAILABLE;
    CALL(running[i].punk, 1, RefFn)(running[i].punk);
    *punk = running[i].punk;
    return S_OK;
}

/* EnumRunning hands out a snapshot of the table's monikers. */
typedef struct { void **vtbl; uint32_t count, pos; Moniker *items[MAX_ENTRIES]; } Enum;
static HRESULT enum_next(Enum *self, uint32_t celt, Moniker **out, uint32_t *fetched) {
    uint32_t n = 0;
    while (n < celt && self->pos < self->count) out[n++] = self->items[self->pos++];
    if (fetched) *fetched = n;
    return n == celt ? S_OK : S_FALSE;
}
static HRESULT enum_reset(Enum *self) { self->pos = 0; return S_OK; }
static void *enum_vtbl[] = {query, addref, addref, enum_next, notimpl, enum_reset, notimpl};

static HRESULT rot_enum(void *self, Enum **out) {
    Enum *e = calloc(1, sizeof(Enum));
    e->vtbl = enum_vtbl;
    for (int i = 0; i < MAX_ENTRIES; i++)
        if (running[i].cookie) e->items[e->count++] = running[i].moniker;
    *out = e;
    return S_OK;
}

static void *rot_vtbl[] = {query, addref, addref, rot_register, rot_revoke, rot_isrunning,
                           rot_getobject, notimpl, notimpl, rot_enum};
static Obj rot = {rot_vtbl};

HRESULT GetRunningObjectTable(uint32_t reserved, Obj **out) { *out = &rot; return S_OK; }

/* A bind context carries nothing here; its IBindCtx slots are not called. */
static void *ctx_vtbl[16] = {query, addref, addref};
static Obj ctx = {ctx_vtbl};

HRESULT CreateBindCtx(uint32_t reserved, Obj **out) {
    for (int i = 3; i < 16; i++) ctx_vtbl[i] = notimpl;
    *out = &ctx;
    return S_OK;
}
