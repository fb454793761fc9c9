/*
 * Stand-in for the image-inspection controller and its native DLLs (FZ-VBSupport, FZ-VBSupport2,
 * FZ-SharedData, LORLANIA-VBSupport2, Macro_UI, FH-Driver) and for the few Windows DLL calls
 * (kernel32, user32, coredll, Win32API) on the programs' paths. The build compiles this one file
 * into bin/ once per library name (libFZ-VBSupport.so, libkernel32.so, ...), so every name
 * exports every entry point below.
 *
 * The controller's state is held in plain text files in one data folder: the environment
 * variable FZ_HOST_DATA names it (default /tmp/fzhost); it is created on demand. Every call
 * re-reads the files and every change is written through at once, so all processes that load
 * this library see the same state. The host measures nothing: image processing is the device's
 * and is not rebuilt; a measurement leaves the units' data as it stands.
 *
 * Data folder layout (every file is "key=value" lines, UTF-8; in values a backslash, CR and LF
 * are written as \\, \r and \n; a '=' inside a key is written as \=):
 *   state.txt            sceneNo, sceneGroupNo, sceneCount (default 128), sceneGroupCount
 *                        (default 32), setupUnitStatus, setupUnitNo (unit in BeginSetupUnit,
 *                        -1 when none), setupExitMode (last EndSetupUnit exit mode: 1 OK, else
 *                        cancel), measureOut, measureStopped, displayUnitNo, loginUser,
 *                        loginLevel, lastOptionEvent ("eventNo,parameter"), imageWindow<N>,
 *                        textWindow, lcdBacklight, applicationVersion<kind>,
 *                        port:<ident>/<no> (parallel I/O), coreRACount (lines of the
 *                        controller, default 1), coreRANo (the line a program runs on, 0)
 *   system.txt           system data, key "<section>/<ident>". FZ_FormBase also reads its
 *                        system information here (numbers; 0 when unset):
 *                        SystemInfo/<SystemInfoKind name>, SystemInfo/OperatingMode,
 *                        CameraInfo/<cameraNo>.SIZE, CameraInfo/<cameraNo>.Type (text),
 *                        ImageLogInfo/LoggingCount, ImageInfo/sizeX, ImageInfo/sizeY (camera
 *                        image size, 640 x 480 when unset), ImageInfo/format (1 mono, 2 color)
 *   global.txt           global data, key "<ident>"
 *   scenes/<S>/scene.txt scene data of scene S, key "<ident>"; the scene's title, maker and
 *                        description are the idents sceneTitle, sceneMaker, sceneDescription
 *   scenes/<S>/unit<N>.txt  unit N of scene S (units are numbered 0.. without gaps):
 *                        itemIdent=<processing item ident>
 *                        title=<unit title>          (also unit data "unitTitle")
 *                        d:<dataIdent>=<value>       unit data by ident (uiIdent is one;
 *                                                    judge: 1 OK, -1 NG, 0 none, GetUnitJudge)
 *                        n:<dataNo>=<value>          unit data by number
 *                        f<figureNo>=<type>,<v0>,<v1>,...   figure (Integer array)
 *                        i:<kind>=<value>            unit information by FZ_FormBase.UnitInfoKind
 *                                                    number: i:0 is the disable flag (DisableUnit),
 *                                                    i:8 the last unit of its folder / block
 *   scenegroups/<G>.txt  scene group G: title=, and scene group data "<ident>=value"
 *   setup/unit<N>.txt    copy of a unit taken by BeginSetupUnit2; EndSetupUnit2 puts it back
 *                        unless the exit mode is 1 (OK)
 *   text/<ident>.txt     text data of a program / item: "<textIdent>=<text>" (text/Language.txt
 *                        serves GetLanguageString)
 *   accounts.txt         user accounts and access control:
 *                        user:<name>=<level>,<password>   (level 0 Administrator, 1 Supervisor,
 *                                                          2 Operator)
 *                        access:<function>=<mask>  bit (1 << level) set = that level may use it;
 *                                                  a function with no entry or mask 0 is open to
 *                                                  all; nobody logs in without an account here
 *                        security:<ident>=<value>  security parameters (passwordMinLength: the
 *                                                  least password length SetUserAccount takes)
 *   items.txt            optional: processing items, one a line "<itemIdent>[,<group>]" (group 0
 *                        when left out); without it the items are the <ident>_UI.dll files
 *                        beside this library (bin/), all in group 0
 *   fz/<Kind>/           the controller's folders returned by GetFzPath (Root is fz/)
 *   profile files, INI files: wherever the caller's path points (backslashes become '/')
 *   hw.txt               FH-Driver registers written by WriteDwordData
 *   Save/Load of scenes, units, system data and backups write one plain text file holding
 *   copies of the files above, each introduced by a line "@@file <relative path>"; so does the
 *   system variables' .sym (system data Macro_SY saveData / loadData: their lines only).
 *
 * Strings, as Mono passes them: a ByVal String of a VB Declare statement (Unicode, Ansi or
 * neither) comes as UTF-8 and is copied back into the caller's string after the call (see
 * vbstr); a string of a DllImport with CharSet.Unicode comes as UTF-16 (uint16_t here, not
 * wchar_t, which is 32 bits on Linux), with CharSet.Ansi or none as UTF-8; a StringBuilder comes
 * as UTF-16 with Declare Unicode / CharSet.Unicode, else as UTF-8. Each entry point below takes
 * the form its callers use (char * for UTF-8, wch * for UTF-16). FZ_FormBase reaches the
 * entries that only it calls through DllImport with CharSet.Unicode. A StringBuilder without a
 * size argument is filled with at most 1023 characters (the callers allocate 1024), or 255
 * where the caller allocates 256.
 *
 * Library names: Mono looks for lib<name>.so (".dll" dropped) in the folder of the assembly that
 * declares the call, so bin/ holds one copy per name. kernel32.dll is the exception: Mono's own
 * config maps it to the running process; stubs/host/dllmap.targets writes "<assembly>.config"
 * files that point it at bin/libkernel32.so.
 */
#define _GNU_SOURCE
#include <stdio.h>
#include <stdlib.h>
#include <stdint.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <errno.h>
#include <math.h>
#include <dirent.h>
#include <dlfcn.h>
#include <fcntl.h>
#include <unistd.h>
#include <pthread.h>
#include <sys/file.h>
#include <sys/stat.h>
#include <sys/statvfs.h>
#include <sys/types.h>
#include <sys/wait.h>

#define EXPORT __attribute__((visibility("default")))
typedef uint16_t wch;
#define BUFCAP 1023
#define SMALLCAP 255
#define PATHMAX 4096

/* ---------------------------------------------------------------- strings */

/* UTF-16 (from Mono) to a new UTF-8 string; NULL stays NULL. */
static char *w2u(const wch *w)
{
    if (!w) return NULL;
    size_t n = 0;
    while (w[n]) n++;
    char *o = malloc(n * 3 + 1), *p = o;
    for (size_t i = 0; i < n; i++) {
        uint32_t c = w[i];
        if (c >= 0xD800 && c < 0xDC00 && i + 1 < n && w[i + 1] >= 0xDC00 && w[i + 1] < 0xE000) {
            c = 0x10000 + ((c - 0xD800) << 10) + (w[i + 1] - 0xDC00);
            i++;
        }
        if (c < 0x80) *p++ = (char)c;
        else if (c < 0x800) { *p++ = 0xC0 | (c >> 6); *p++ = 0x80 | (c & 0x3F); }
        else if (c < 0x10000) { *p++ = 0xE0 | (c >> 12); *p++ = 0x80 | ((c >> 6) & 0x3F); *p++ = 0x80 | (c & 0x3F); }
        else { *p++ = 0xF0 | (c >> 18); *p++ = 0x80 | ((c >> 12) & 0x3F); *p++ = 0x80 | ((c >> 6) & 0x3F); *p++ = 0x80 | (c & 0x3F); }
    }
    *p = 0;
    return o;
}

/* UTF-8 to UTF-16 into out (cap characters plus the null); returns the characters written. */
static int u2w(const char *u, wch *out, int cap)
{
    int n = 0;
    if (!out) return 0;
    if (!u) u = "";
    const unsigned char *s = (const unsigned char *)u;
    while (*s && n < cap) {
        uint32_t c = *s++;
        if (c >= 0xF0 && s[0] && s[1] && s[2]) { c = ((c & 7) << 18) | ((s[0] & 0x3F) << 12) | ((s[1] & 0x3F) << 6) | (s[2] & 0x3F); s += 3; }
        else if (c >= 0xE0 && s[0] && s[1]) { c = ((c & 0xF) << 12) | ((s[0] & 0x3F) << 6) | (s[1] & 0x3F); s += 2; }
        else if (c >= 0xC0 && s[0]) { c = ((c & 0x1F) << 6) | (s[0] & 0x3F); s += 1; }
        if (c >= 0x10000) {
            if (n + 2 > cap) break;
            c -= 0x10000;
            out[n++] = 0xD800 + (c >> 10);
            out[n++] = 0xDC00 + (c & 0x3FF);
        } else out[n++] = (wch)c;
    }
    out[n] = 0;
    return n;
}

/* Copies UTF-8 into a UTF-8 buffer of size bytes (null included), cut at a whole character. */
static int u2a(const char *u, char *out, int size)
{
    if (!out || size <= 0) return 0;
    if (!u) u = "";
    int n = (int)strlen(u);
    if (n > size - 1) {
        n = size - 1;
        while (n > 0 && ((unsigned char)u[n] & 0xC0) == 0x80) n--;
    }
    memcpy(out, u, n);
    out[n] = 0;
    return n;
}

static char *xstrdup(const char *s) { return strdup(s ? s : ""); }

/* A ByVal String of a VB Declare statement (Unicode, Ansi or neither): Mono passes it as UTF-8
 * and afterwards copies the buffer back into the caller's string, decoding only as many bytes as
 * the string has characters. Returns a copy of the whole text (NULL stays NULL); then the buffer
 * is cut at a whole character within that many bytes (the rest zeroed), so that the copy-back of
 * non-ASCII text cannot stop on a partial character. Strings from DllImport (no copy-back) pass
 * through unchanged in effect. */
static char *vbstr(char *s)
{
    if (!s) return NULL;
    char *copy = xstrdup(s);
    size_t bytes = strlen(s), units = 0;
    for (size_t i = 0; i < bytes; i++) {
        unsigned char c = (unsigned char)s[i];
        if ((c & 0xC0) != 0x80) units += c >= 0xF0 ? 2 : 1;
    }
    if (bytes > units) {
        size_t k = units;
        while (k > 0 && ((unsigned char)s[k] & 0xC0) == 0x80) k--;
        memset(s + k, 0, units - k);
    }
    return copy;
}

/* ---------------------------------------------------------------- data folder, locking */

static pthread_mutex_t g_mutex = PTHREAD_RECURSIVE_MUTEX_INITIALIZER_NP;
static int g_lockfd = -1, g_lockdepth = 0;

static void mkdirs(const char *path)
{
    char tmp[PATHMAX];
    snprintf(tmp, sizeof tmp, "%s", path);
    for (char *p = tmp + 1; *p; p++)
        if (*p == '/') { *p = 0; mkdir(tmp, 0777); *p = '/'; }
    mkdir(tmp, 0777);
}

static const char *data_dir(void)
{
    static char dir[PATHMAX];
    const char *e = getenv("FZ_HOST_DATA");
    snprintf(dir, sizeof dir, "%s", (e && *e) ? e : "/tmp/fzhost");
    size_t n = strlen(dir);
    while (n > 1 && dir[n - 1] == '/') dir[--n] = 0;
    mkdirs(dir);
    return dir;
}

/* Builds <data>/<rel> and creates its parent folder. */
static char *dpath(char *out, const char *fmt, ...) __attribute__((format(printf, 2, 3)));
#include <stdarg.h>
static char *dpath(char *out, const char *fmt, ...)
{
    char rel[PATHMAX];
    va_list ap;
    va_start(ap, fmt);
    vsnprintf(rel, sizeof rel, fmt, ap);
    va_end(ap);
    snprintf(out, PATHMAX, "%s/%s", data_dir(), rel);
    char *slash = strrchr(out, '/');
    if (slash) { *slash = 0; mkdirs(out); *slash = '/'; }
    return out;
}

/* One lock for all processes (flock on <data>/.lock) and threads; reentrant in a process. */
static void lock(void)
{
    pthread_mutex_lock(&g_mutex);
    if (g_lockdepth++ == 0) {
        char p[PATHMAX];
        dpath(p, ".lock");
        g_lockfd = open(p, O_RDWR | O_CREAT | O_CLOEXEC, 0666);
        if (g_lockfd >= 0) flock(g_lockfd, LOCK_EX);
    }
}

static void unlock(void)
{
    if (--g_lockdepth == 0 && g_lockfd >= 0) {
        flock(g_lockfd, LOCK_UN);
        close(g_lockfd);
        g_lockfd = -1;
    }
    pthread_mutex_unlock(&g_mutex);
}

/* Windows-style path from a caller to a local one, as MONO_IOMAP=all treats it in the programs:
 * a drive letter is dropped and backslashes become slashes. */
static char *local_path(const char *p)
{
    if (p && isalpha((unsigned char)p[0]) && p[1] == ':') p += 2;
    char *s = xstrdup(p);
    for (char *q = s; *q; q++) if (*q == '\\') *q = '/';
    return s;
}

/* ---------------------------------------------------------------- key=value files */

typedef struct { char **v; int n, cap; } Lines;

static void lines_add(Lines *L, const char *s)
{
    if (L->n == L->cap) { L->cap = L->cap ? L->cap * 2 : 32; L->v = realloc(L->v, L->cap * sizeof(char *)); }
    L->v[L->n++] = xstrdup(s);
}

static void lines_free(Lines *L)
{
    for (int i = 0; i < L->n; i++) free(L->v[i]);
    free(L->v);
    L->v = NULL; L->n = L->cap = 0;
}

static int lines_read(const char *path, Lines *L)
{
    memset(L, 0, sizeof *L);
    FILE *f = fopen(path, "r");
    if (!f) return -1;
    char *line = NULL;
    size_t cap = 0;
    ssize_t len;
    while ((len = getline(&line, &cap, f)) >= 0) {
        while (len > 0 && (line[len - 1] == '\n' || line[len - 1] == '\r')) line[--len] = 0;
        lines_add(L, line);
    }
    free(line);
    fclose(f);
    return 0;
}

static int lines_write(const char *path, Lines *L)
{
    char tmp[PATHMAX + 32];
    snprintf(tmp, sizeof tmp, "%s.tmp%d", path, (int)getpid());
    FILE *f = fopen(tmp, "w");
    if (!f) return -1;
    for (int i = 0; i < L->n; i++) fprintf(f, "%s\n", L->v[i]);
    fclose(f);
    return rename(tmp, path);
}

static char *escape(const char *s, int iskey)
{
    char *o = malloc(strlen(s) * 2 + 1), *p = o;
    for (; *s; s++) {
        if (*s == '\\') { *p++ = '\\'; *p++ = '\\'; }
        else if (*s == '\n') { *p++ = '\\'; *p++ = 'n'; }
        else if (*s == '\r') { *p++ = '\\'; *p++ = 'r'; }
        else if (iskey && *s == '=') { *p++ = '\\'; *p++ = '='; }
        else *p++ = *s;
    }
    *p = 0;
    return o;
}

static char *unescape(const char *s, size_t n)
{
    char *o = malloc(n + 1), *p = o;
    for (size_t i = 0; i < n; i++) {
        if (s[i] == '\\' && i + 1 < n) {
            char c = s[i + 1];
            if (c == '\\' || c == '=') { *p++ = c; i++; continue; }
            if (c == 'n') { *p++ = '\n'; i++; continue; }
            if (c == 'r') { *p++ = '\r'; i++; continue; }
        }
        *p++ = s[i];
    }
    *p = 0;
    return o;
}

/* Position of the first unescaped '=' in a line, or -1. */
static int split_at(const char *line)
{
    for (int i = 0; line[i]; i++) {
        if (line[i] == '\\' && line[i + 1]) { i++; continue; }
        if (line[i] == '=') return i;
    }
    return -1;
}

static int kv_index(Lines *L, const char *key)
{
    for (int i = 0; i < L->n; i++) {
        int e = split_at(L->v[i]);
        if (e < 0) continue;
        char *k = unescape(L->v[i], e);
        int same = strcmp(k, key) == 0;
        free(k);
        if (same) return i;
    }
    return -1;
}

/* Value of key in file (new string), or NULL when the file or key is missing. */
static char *kv_get(const char *path, const char *key)
{
    Lines L;
    char *val = NULL;
    lock();
    if (lines_read(path, &L) == 0) {
        int i = kv_index(&L, key);
        if (i >= 0) {
            const char *v = L.v[i] + split_at(L.v[i]) + 1;
            val = unescape(v, strlen(v));
        }
        lines_free(&L);
    }
    unlock();
    return val;
}

/* Sets key in file (value NULL removes it); the file is rewritten at once. */
static int kv_set(const char *path, const char *key, const char *value)
{
    Lines L;
    lock();
    lines_read(path, &L);
    int i = kv_index(&L, key);
    if (value) {
        char *k = escape(key, 1), *v = escape(value, 0);
        char *line = malloc(strlen(k) + strlen(v) + 2);
        sprintf(line, "%s=%s", k, v);
        if (i >= 0) { free(L.v[i]); L.v[i] = line; }
        else { lines_add(&L, line); free(line); }
        free(k); free(v);
    } else if (i >= 0) {
        free(L.v[i]);
        memmove(&L.v[i], &L.v[i + 1], (L.n - i - 1) * sizeof(char *));
        L.n--;
    }
    int r = lines_write(path, &L);
    lines_free(&L);
    unlock();
    return r;
}

static int kv_get_int(const char *path, const char *key, int def)
{
    char *v = kv_get(path, key);
    int r = def;
    if (v && *v) r = (int)strtod(v, NULL);
    free(v);
    return r;
}

static int kv_set_int(const char *path, const char *key, int value)
{
    char b[32];
    snprintf(b, sizeof b, "%d", value);
    return kv_set(path, key, b);
}

/* Shortest text that reads back as the same double. */
static void fmt_double(char *b, size_t n, double d)
{
    for (int prec = 15; prec <= 17; prec++) {
        snprintf(b, n, "%.*g", prec, d);
        if (strtod(b, NULL) == d) return;
    }
}

/* ---------------------------------------------------------------- state */

static char *state_path(char *p) { return dpath(p, "state.txt"); }

static int state_int(const char *key, int def)
{
    char p[PATHMAX];
    return kv_get_int(state_path(p), key, def);
}

static int state_set_int(const char *key, int v)
{
    char p[PATHMAX];
    return kv_set_int(state_path(p), key, v);
}

static char *state_str(const char *key)
{
    char p[PATHMAX];
    return kv_get(state_path(p), key);
}

static int state_set_str(const char *key, const char *v)
{
    char p[PATHMAX];
    return kv_set(state_path(p), key, v);
}

static int cur_scene(void) { return state_int("sceneNo", 0); }
/* The number of scenes: system data Configuration/sceneCount where set (056 sets it to change the
 * count in effect), else state.txt sceneCount. */
static int scene_count(void)
{
    char p[PATHMAX];
    return kv_get_int(dpath(p, "system.txt"), "Configuration/sceneCount", state_int("sceneCount", 128));
}
static int group_count(void) { return state_int("sceneGroupCount", 32); }

static char *scene_dir(char *p, int scene) { return dpath(p, "scenes/%d/x", scene < 0 ? cur_scene() : scene); }
static char *scene_file(char *p, int scene) { return dpath(p, "scenes/%d/scene.txt", scene < 0 ? cur_scene() : scene); }
static char *unit_file(char *p, int scene, int unit) { return dpath(p, "scenes/%d/unit%d.txt", scene < 0 ? cur_scene() : scene, unit); }
static char *group_file(char *p, int group) { return dpath(p, "scenegroups/%d.txt", group < 0 ? state_int("sceneGroupNo", 0) : group); }

static int file_exists(const char *p)
{
    struct stat st;
    return stat(p, &st) == 0 && S_ISREG(st.st_mode);
}

static int dir_exists(const char *p)
{
    struct stat st;
    return stat(p, &st) == 0 && S_ISDIR(st.st_mode);
}

static int unit_count_in(int scene)
{
    char p[PATHMAX];
    int n = 0;
    while (file_exists(unit_file(p, scene, n))) n++;
    return n;
}

static int unit_exists(int scene, int unit)
{
    char p[PATHMAX];
    return unit >= 0 && file_exists(unit_file(p, scene, unit));
}

static int copy_file(const char *src, const char *dst)
{
    FILE *in = fopen(src, "rb");
    if (!in) return -1;
    char tmp[PATHMAX + 32];
    snprintf(tmp, sizeof tmp, "%s.tmp%d", dst, (int)getpid());
    FILE *out = fopen(tmp, "wb");
    if (!out) { fclose(in); return -1; }
    char buf[65536];
    size_t n;
    while ((n = fread(buf, 1, sizeof buf, in)) > 0) fwrite(buf, 1, n, out);
    fclose(in);
    fclose(out);
    return rename(tmp, dst);
}

/* Unit key for a data ident: unitTitle is the title line, the rest are "d:" lines. */
static char *unit_data_key(const char *ident)
{
    if (strcmp(ident, "unitTitle") == 0) return xstrdup("title");
    char *k = malloc(strlen(ident) + 3);
    sprintf(k, "d:%s", ident);
    return k;
}

static char *unit_get(int scene, int unit, const char *key)
{
    char p[PATHMAX];
    if (!unit_exists(scene, unit)) return NULL;
    return kv_get(unit_file(p, scene, unit), key);
}

static int unit_set(int scene, int unit, const char *key, const char *value)
{
    char p[PATHMAX];
    if (!unit_exists(scene, unit)) return -1;
    return kv_set(unit_file(p, scene, unit), key, value) == 0 ? 0 : -1;
}

/* ---------------------------------------------------------------- unit data (FZ-VBSupport) */

EXPORT int GetUnitCount(void) { return unit_count_in(-1); }

static char *key_list(const char *path, const char *prefix, int filled);

/* Per-index unit data (038: the characters' parameters). Of a unit that holds operateIndexNo i,
 * ident X stands for the unit's X<i as two digits> where the unit holds it when i >= 0; when i is
 * -1 a number written to X goes to every X<ii> it holds, and a string read of X lists them as
 * 3-digit fields. operate_index gives i, or -2 where the unit holds no operateIndexNo. */
static int operate_index(int unitNo)
{
    char *op = unit_get(-1, unitNo, "d:operateIndexNo");
    int r = op ? (int)strtod(op, NULL) : -2;
    free(op);
    return r;
}

static char *indexed_get(int unitNo, const char *key, int i, char *k)
{
    sprintf(k, "%s%02d", key, i);
    return unit_get(-1, unitNo, k);
}

EXPORT int GetUnitDataS(int unitNo, const wch *dataIdent, wch *data, int size)
{
    char *ident = w2u(dataIdent), *key = unit_data_key(ident), p[PATHMAX];
    char *v = NULL, *f, *k = malloc(strlen(key) + 16);
    for (int j = 0; operate_index(unitNo) != -2 && (f = indexed_get(unitNo, key, j, k)); j++) {
        v = realloc(v, 3 * j + 8);
        sprintf(v + 3 * j, "%03d", (int)strtod(f, NULL));
        free(f);
    }
    free(k);
    if (!v) v = unit_get(-1, unitNo, key);
    if (!v && strcmp(ident, "refVar") == 0 && unit_exists(-1, unitNo))
        v = key_list(unit_file(p, -1, unitNo), "d:refVar:", 1);
    int r = v ? 0 : -1;
    if (v) u2w(v, data, size - 1);
    free(v); free(key); free(ident);
    return r;
}

EXPORT int SetUnitDataS(int unitNo, const wch *dataIdent, const wch *data)
{
    char *ident = w2u(dataIdent), *key = unit_data_key(ident), *v = w2u(data);
    int r = unit_set(-1, unitNo, key, v ? v : "");
    free(v); free(key); free(ident);
    return r;
}

EXPORT int GetUnitDataN(int unitNo, const wch *dataIdent, double *data)
{
    char *ident = w2u(dataIdent), *key = unit_data_key(ident), *k = malloc(strlen(key) + 16);
    int i = operate_index(unitNo);
    char *v = i >= 0 ? indexed_get(unitNo, key, i, k) : NULL;
    if (!v) v = unit_get(-1, unitNo, key);
    int r = v ? 0 : -1;
    if (v && data) *data = strtod(v, NULL);
    free(v); free(k); free(key); free(ident);
    return r;
}

EXPORT int SetUnitDataN(int unitNo, const wch *dataIdent, double data)
{
    char *ident = w2u(dataIdent), *key = unit_data_key(ident), b[64], *k = malloc(strlen(key) + 16), *v;
    fmt_double(b, sizeof b, data);
    int i = operate_index(unitNo);
    if (i >= 0 && (v = indexed_get(unitNo, key, i, k))) free(v);
    else {
        for (int j = 0; i == -1 && (v = indexed_get(unitNo, key, j, k)); j++) { free(v); unit_set(-1, unitNo, k, b); }
        strcpy(k, key);
    }
    int r = unit_set(-1, unitNo, k, b);
    free(k); free(key); free(ident);
    return r;
}

EXPORT int GetUnitDataNoS(int unitNo, int dataNo, wch *data, int size)
{
    char key[32];
    snprintf(key, sizeof key, "n:%d", dataNo);
    char *v = unit_get(-1, unitNo, key);
    int r = v ? 0 : -1;
    if (v) u2w(v, data, size - 1);
    free(v);
    return r;
}

EXPORT int SetUnitDataNoS(int unitNo, int dataNo, const wch *data)
{
    char key[32], *v = w2u(data);
    snprintf(key, sizeof key, "n:%d", dataNo);
    int r = unit_set(-1, unitNo, key, v ? v : "");
    free(v);
    return r;
}

EXPORT int GetUnitDataNoN(int unitNo, int dataNo, double *data)
{
    char key[32];
    snprintf(key, sizeof key, "n:%d", dataNo);
    char *v = unit_get(-1, unitNo, key);
    int r = v ? 0 : -1;
    if (v && data) *data = strtod(v, NULL);
    free(v);
    return r;
}

EXPORT int SetUnitDataNoN(int unitNo, int dataNo, double data)
{
    char key[32], b[64];
    snprintf(key, sizeof key, "n:%d", dataNo);
    fmt_double(b, sizeof b, data);
    return unit_set(-1, unitNo, key, b);
}

/* Item ident of a unit of scene sceneNo (-1: the current scene); "" and -1 when no such unit. */
EXPORT int GetUnitItemIdent(int sceneNo, int unitNo, wch *itemIdent, int size)
{
    char *v = unit_get(sceneNo, unitNo, "itemIdent");
    u2w(v ? v : "", itemIdent, size - 1);
    int r = v ? 0 : -1;
    free(v);
    return r;
}

/* Title of a unit of the current scene into a StringBuilder (042 Initialize). */
EXPORT int GetUnitTitle(int unitNo, wch *unitTitle)
{
    char *v = unit_get(-1, unitNo, "title");
    u2w(v ? v : "", unitTitle, BUFCAP);
    int r = unit_exists(-1, unitNo) ? 0 : -1;
    free(v);
    return r;
}

EXPORT int GetUnitTitle2(int sceneNo, int unitNo, wch *unitTitle, int size)
{
    char *v = unit_get(sceneNo, unitNo, "title");
    u2w(v ? v : "", unitTitle, size - 1);
    int r = unit_exists(sceneNo, unitNo) ? 0 : -1;
    free(v);
    return r;
}

EXPORT int SetUnitTitle(int unitNo, const wch *unitTitle)
{
    char *v = w2u(unitTitle);
    int r = unit_set(-1, unitNo, "title", v ? v : "");
    free(v);
    return r;
}

/* Figure figureNo of a unit: its type into *type and up to size values into data; returns the
 * number of values the figure holds (so a call with size 0 asks for the length), -1 if none. */
EXPORT int GetUnitFigure(int unitNo, int figureNo, int *type, int32_t *data, int size)
{
    char key[32];
    snprintf(key, sizeof key, "f%d", figureNo);
    char *v = unit_get(-1, unitNo, key);
    if (!v) return -1;
    char *p = v, *end;
    int t = (int)strtol(p, &end, 10), n = 0;
    if (type) *type = t;
    p = end;
    while (*p == ',') {
        long x = strtol(p + 1, &end, 10);
        if (data && n < size) data[n] = (int32_t)x;
        n++;
        p = end;
    }
    free(v);
    return n;
}

/* Stores the values of a figure; the figure keeps the type it had (0 for a new one). */
EXPORT int SetUnitFigure(int unitNo, int figureNo, const int32_t *data, int count)
{
    char key[32];
    int type = 0;
    snprintf(key, sizeof key, "f%d", figureNo);
    lock();
    char *old = unit_get(-1, unitNo, key);
    if (old) type = (int)strtol(old, NULL, 10);
    free(old);
    char *b = malloc(16 + (size_t)(count > 0 ? count : 0) * 13), *p = b;
    p += sprintf(p, "%d", type);
    for (int i = 0; i < count; i++) p += sprintf(p, ",%d", (int)data[i]);
    int r = unit_set(-1, unitNo, key, b);
    free(b);
    unlock();
    return r;
}

/* Unit information kind of a unit ("i:<kind>" line), or defaultValue when it has none. */
EXPORT int GetUnitInfo(int sceneNo, int unitNo, int kind, int defaultValue)
{
    char key[32];
    snprintf(key, sizeof key, "i:%d", kind);
    char *v = unit_get(sceneNo, unitNo, key);
    int r = v ? (int)strtod(v, NULL) : defaultValue;
    free(v);
    return r;
}

/* Judge of the unit's last measurement (unit data "judge": 1 OK, -1 NG, 0 none). */
EXPORT int GetUnitJudge(int unitNo)
{
    char *v = unit_get(-1, unitNo, "d:judge");
    int r = v ? (int)strtod(v, NULL) : 0;
    free(v);
    return r;
}

/* The disable flag is unit information kind 0 (unitMask). */
EXPORT int DisableUnit(int unitNo, int disabled)
{
    return unit_set(-1, unitNo, "i:0", disabled ? "1" : "0");
}

/* Renames the unit files from..n-1 of a scene by delta (+1 or -1); n is the unit count taken
 * before any file of the change was moved. */
static void shift_units(int scene, int from, int n, int delta)
{
    char a[PATHMAX], b[PATHMAX];
    if (delta > 0)
        for (int i = n - 1; i >= from; i--) rename(unit_file(a, scene, i), unit_file(b, scene, i + 1));
    else
        for (int i = from; i < n; i++) rename(unit_file(a, scene, i), unit_file(b, scene, i - 1));
}

static int write_new_unit(int scene, int unitNo, const char *ident)
{
    char p[PATHMAX];
    Lines L = {0};
    char *k = escape(ident, 0), *line = malloc(strlen(k) + 16);
    sprintf(line, "itemIdent=%s", k);
    lines_add(&L, line);
    sprintf(line, "title=%s", k);
    lines_add(&L, line);
    int r = lines_write(unit_file(p, scene, unitNo), &L);
    lines_free(&L);
    free(line); free(k);
    return r;
}

/* The block items and the end item that the controller puts right after each. */
static const char *const block_ends[][2] = {
    {"Folder", "FolderEnd"}, {"If", "IfEnd"}, {"Select", "SelectEnd"}, {"Loop", "LoopEnd"},
    {"Parallelize", "ParallelizeEnd"}, {"MultiImaging", "MultiImagingEnd"}, {"FreeBlock", "FreeBlockEnd"}};

/* Puts a new unit of item itemIdent at unitNo (appended at the end when unitNo >= count); a block
 * item gets its end item right after it, which its i:8 names. The block ends (i:8) of the units
 * there follow the units they name. */
EXPORT int InsertUnit(int unitNo, char *itemIdent)
{
    char *ident = vbstr(itemIdent), b[16];
    const char *end = NULL;
    for (size_t i = 0; ident && i < sizeof block_ends / sizeof block_ends[0]; i++)
        if (strcmp(ident, block_ends[i][0]) == 0) end = block_ends[i][1];
    lock();
    int n = unit_count_in(-1), r = 0;
    if (unitNo < 0 || unitNo > n) unitNo = n;
    for (int u = 0; u < n; u++) {
        char *v = unit_get(-1, u, "i:8");
        if (v && atoi(v) >= unitNo) {
            snprintf(b, sizeof b, "%d", atoi(v) + (end ? 2 : 1));
            unit_set(-1, u, "i:8", b);
        }
        free(v);
    }
    if (end) {
        shift_units(-1, unitNo, n++, +1);
        r = write_new_unit(-1, unitNo, end);
    }
    shift_units(-1, unitNo, n, +1);
    if (r == 0) r = write_new_unit(-1, unitNo, ident ? ident : "");
    snprintf(b, sizeof b, "%d", unitNo + 1);
    if (r == 0 && end) r = unit_set(-1, unitNo, "i:8", b);
    unlock();
    free(ident);
    return r;
}

/* Replaces unit unitNo with a new unit of item itemIdent (appends when unitNo == count). */
EXPORT int AssignUnit(int unitNo, char *itemIdent)
{
    char *ident = vbstr(itemIdent);
    lock();
    int n = unit_count_in(-1), r = -1;
    if (unitNo >= 0 && unitNo <= n) r = write_new_unit(-1, unitNo, ident ? ident : "");
    unlock();
    free(ident);
    return r;
}

EXPORT int DeleteUnit(int unitNo)
{
    char p[PATHMAX];
    lock();
    int r = -1, n = unit_count_in(-1);
    if (unit_exists(-1, unitNo)) {
        unlink(unit_file(p, -1, unitNo));
        shift_units(-1, unitNo + 1, n, -1);
        r = 0;
    }
    unlock();
    return r;
}

/* Copies unit srcUnitNo of scene srcScene to destUnitNo of the current scene: mode 1 inserts the
 * copy before destUnitNo, any other mode overwrites destUnitNo. */
static int copy_unit(int srcScene, int srcUnitNo, int destUnitNo, int mode)
{
    char a[PATHMAX], b[PATHMAX], tmp[PATHMAX];
    lock();
    int r = -1, n = unit_count_in(-1);
    if (unit_exists(srcScene, srcUnitNo) && destUnitNo >= 0 && destUnitNo <= n) {
        dpath(tmp, "scenes/copy%d.tmp", (int)getpid());
        copy_file(unit_file(a, srcScene, srcUnitNo), tmp);
        if (mode == 1) shift_units(-1, destUnitNo, n, +1);
        r = rename(tmp, unit_file(b, -1, destUnitNo));
    }
    unlock();
    return r;
}

EXPORT int CopyUnit(int srcUnitNo, int destUnitNo, int mode) { return copy_unit(-1, srcUnitNo, destUnitNo, mode); }
EXPORT int CopyUnit2(int srcSceneNo, int srcUnitNo, int destUnitNo, int mode) { return copy_unit(srcSceneNo, srcUnitNo, destUnitNo, mode); }

/* Moves a unit so that it ends up at destUnitNo. */
EXPORT int MoveUnit(int srcUnitNo, int destUnitNo)
{
    char a[PATHMAX], b[PATHMAX], tmp[PATHMAX];
    lock();
    int r = -1, n = unit_count_in(-1);
    if (unit_exists(-1, srcUnitNo) && destUnitNo >= 0 && destUnitNo < n) {
        dpath(tmp, "scenes/move%d.tmp", (int)getpid());
        rename(unit_file(a, -1, srcUnitNo), tmp);
        shift_units(-1, srcUnitNo + 1, n, -1);
        shift_units(-1, destUnitNo, n - 1, +1);
        r = rename(tmp, unit_file(b, -1, destUnitNo));
    }
    unlock();
    return r;
}

/* ---------------------------------------------------------------- scene and system variables */
/*
 * Scene variables live in a scene's scene data, system variables in the system data of section
 * Macro_SY. Key variableListEx holds the list "<identWithSize>:<RW|RO|RO_HDN>:<comment>:<initial>"
 * joined by ';' in the order of addition; each value set is held under its data text, upper-cased
 * ("COUNT&", "BUF&(2)", "M#(1,0)"). A value never set reads as its part of the initial value.
 * Commands (Set...Data): setVariable "<identWithSize>:<comment>:<initial>" adds a variable or
 * redefines the one of that name; deleteVariable "<identWithSize>" removes it and its values;
 * setVariableComment "<identWithSize>:<comment>". Lists (Get...Data): variableListEx, and
 * variableList / variableListRO / variableListRW as "<identWithSize>:<comment>:<initial>" records.
 */
#define VAR_PASS 1

/* Length of the name part "NAME&" of a variable ident or data text ("NAME&(1,2)"), 0 if s is none. */
static size_t var_name_len(const char *s)
{
    size_t n = 0;
    while (isalnum((unsigned char)s[n]) || s[n] == '_' || s[n] == '.') n++;
    size_t m = n;
    while (s[m] && strchr("&#$!", s[m]) && m - n < 2) m++;
    if (m == n) return 0;
    if (s[m] == 0) return m;
    if (s[m] == '(' && s[strlen(s) - 1] == ')') return m;
    return 0;
}

static char *upper_dup(const char *s)
{
    char *o = xstrdup(s);
    for (char *p = o; *p; p++) *p = toupper((unsigned char)*p);
    return o;
}

/* Record of variable name (name part only) in list: start and end offsets; -1 when missing. */
static int var_find(const char *list, const char *name, size_t nlen, size_t *end)
{
    size_t i = 0, L = strlen(list);
    while (i < L) {
        size_t e = i;
        while (e < L && list[e] != ';') e++;
        char *rec = strndup(list + i, e - i);
        char *colon = strchr(rec, ':');
        if (colon) *colon = 0;
        size_t k = var_name_len(rec);
        int same = k == nlen && strncasecmp(rec, name, nlen) == 0;
        free(rec);
        if (same) { *end = e; return (int)i; }
        i = e + 1;
    }
    return -1;
}

static char *var_key(const char *pfx, const char *k)
{
    char *o = malloc(strlen(pfx) + strlen(k) + 1);
    sprintf(o, "%s%s", pfx, k);
    return o;
}

static char *var_list(const char *path, const char *pfx)
{
    char *k = var_key(pfx, "variableListEx"), *v = kv_get(path, k);
    free(k);
    return v ? v : xstrdup("");
}

static int var_list_set(const char *path, const char *pfx, const char *list)
{
    char *k = var_key(pfx, "variableListEx");
    int r = kv_set(path, k, list);
    free(k);
    return r == 0 ? 0 : -1;
}

/* Field f (0..3) of a variableListEx record, as a new string. */
static char *var_field(const char *rec, size_t len, int f)
{
    size_t i = 0;
    for (int n = 0; n < f; n++) {
        while (i < len && rec[i] != ':') i++;
        if (i < len) i++;
    }
    size_t e = i;
    while (e < len && (f == 3 || rec[e] != ':')) e++;
    return strndup(rec + i, e - i);
}

/* Removes every stored value of the variable name (name part, upper-cased keys). */
static void var_drop_values(const char *path, const char *pfx, const char *name, size_t nlen)
{
    Lines L;
    lines_read(path, &L);
    size_t pl = strlen(pfx);
    for (int i = 0; i < L.n; i++) {
        const char *k = L.v[i];
        if (strncmp(k, pfx, pl) != 0) continue;
        k += pl;
        if (strncasecmp(k, name, nlen) == 0 && (k[nlen] == '=' || k[nlen] == '(')) {
            free(L.v[i]);
            memmove(&L.v[i], &L.v[i + 1], (L.n - i - 1) * sizeof(char *));
            L.n--; i--;
        }
    }
    lines_write(path, &L);
    lines_free(&L);
}

/* Value of a data text that names no stored value: its part of the variable's initial value. */
static char *var_initial(const char *rec, size_t len, const char *elem)
{
    char *ident = var_field(rec, len, 0), *init = var_field(rec, len, 3);
    size_t nl = var_name_len(ident);
    char *res = NULL;
    if (!*elem) { res = init; init = NULL; }
    else if (ident[nl] == '(') {
        /* sizes are highest indices: "(2,3)" is 3 x 4; the element "i,j" is entry i * 4 + j */
        long idx = 0;
        const char *s = ident + nl + 1, *e = elem;
        int ok = 1;
        while (ok && *s && *s != ')') {
            long hi = strtol(s, (char **)&s, 10), at = strtol(e, (char **)&e, 10);
            if (at < 0 || at > hi) ok = 0;
            idx = idx * (hi + 1) + at;
            if (*s == ',') s++;
            if (*e == ',') e++;
        }
        if (ok && *e == 0) {
            const char *p = init;
            for (long n = 0; n < idx && p; n++) { p = strchr(p, ','); if (p) p++; }
            if (p) res = strndup(p, strcspn(p, ","));
        }
    }
    free(ident); free(init);
    return res;
}

static char *var_get_u(const char *path, const char *pfx, const char *key, int *status)
{
    *status = VAR_PASS;
    char *res = NULL;
    if (strcmp(key, "variableListEx") == 0) { *status = 0; return var_list(path, pfx); }
    int ro = strcmp(key, "variableListRO") == 0, rw = strcmp(key, "variableListRW") == 0;
    if (ro || rw || strcmp(key, "variableList") == 0) {
        char *list = var_list(path, pfx), *p = list;
        res = xstrdup("");
        while (*p) {
            size_t len = strcspn(p, ";");
            char *mode = var_field(p, len, 1);
            if ((!ro && !rw) || (ro == (strncasecmp(mode, "RO", 2) == 0))) {
                char *f0 = var_field(p, len, 0), *f2 = var_field(p, len, 2), *f3 = var_field(p, len, 3);
                res = realloc(res, strlen(res) + strlen(f0) + strlen(f2) + strlen(f3) + 4);
                if (*res) strcat(res, ";");
                strcat(res, f0); strcat(res, ":"); strcat(res, f2); strcat(res, ":"); strcat(res, f3);
                free(f0); free(f2); free(f3);
            }
            free(mode);
            p += len;
            if (*p) p++;
        }
        free(list);
        *status = 0;
        return res;
    }
    size_t nl = var_name_len(key);
    if (!nl) return NULL;
    char *list = var_list(path, pfx), *u = upper_dup(key), *k = var_key(pfx, u);
    size_t end;
    int at = var_find(list, key, nl, &end);
    *status = -1;
    if (at >= 0) {
        res = kv_get(path, k);
        if (!res) {
            char *elem = key[nl] == '(' ? strndup(key + nl + 1, strlen(key) - nl - 2) : xstrdup("");
            res = var_initial(list + at, end - at, elem);
            free(elem);
        }
        if (res) *status = 0;
    } else if ((res = kv_get(path, k)) != NULL) {
        *status = 0; /* a name of no variable: a value a direct command line keeps (scene_direct) */
    }
    free(list); free(u); free(k);
    return res;
}

static int var_get(const char *path, const char *pfx, const wch *ident, wch *out, int size)
{
    char *key = w2u(ident);
    int status;
    lock();
    char *v = var_get_u(path, pfx, key ? key : "", &status);
    unlock();
    if (status != VAR_PASS) u2w(v ? v : "", out, size - 1);
    free(v); free(key);
    return status;
}

static int var_set(const char *path, const char *pfx, const wch *ident, const wch *data)
{
    char *key = w2u(ident), *val = w2u(data);
    if (!key) key = xstrdup("");
    if (!val) val = xstrdup("");
    int r = VAR_PASS;
    lock();
    int add = strcmp(key, "setVariable") == 0, del = strcmp(key, "deleteVariable") == 0;
    int com = strcmp(key, "setVariableComment") == 0;
    if (add || del || com) {
        size_t il = strcspn(val, ":");
        char *ident = strndup(val, il);
        size_t nl = var_name_len(ident);
        r = -1;
        if (nl) {
            char *list = var_list(path, pfx), *rec = NULL;
            size_t end;
            int at = var_find(list, val, nl, &end);
            if (add) {
                char *mode = at >= 0 ? var_field(list + at, end - at, 1) : xstrdup("RW");
                const char *rest = val[il] ? val + il + 1 : "";
                size_t cl = strcspn(rest, ":");
                rec = malloc(strlen(val) + strlen(mode) + 4);
                sprintf(rec, "%s:%s:%.*s:%s", ident, mode, (int)cl, rest, rest[cl] ? rest + cl + 1 : "");
                free(mode);
            } else if (com && at >= 0) {
                char *mode = var_field(list + at, end - at, 1), *init = var_field(list + at, end - at, 3);
                char *o = var_field(list + at, end - at, 0);
                const char *c = val[il] ? val + il + 1 : "";
                rec = malloc(strlen(o) + strlen(mode) + strlen(c) + strlen(init) + 4);
                sprintf(rec, "%s:%s:%s:%s", o, mode, c, init);
                free(mode); free(init); free(o);
            }
            if (at >= 0 || add) {
                /* the list with the record replaced, appended, or (delete) dropped with one ';' */
                size_t L = strlen(list), st = at >= 0 ? (size_t)at : L;
                const char *after = at >= 0 ? list + end : list + L;
                char *out = malloc(L + (rec ? strlen(rec) : 0) + 2);
                memcpy(out, list, st);
                out[st] = 0;
                if (rec) {
                    if (at < 0 && L) strcat(out, ";");
                    strcat(out, rec);
                } else if (*after == ';') after++;
                else if (st > 0) out[st - 1] = 0;
                strcat(out, after);
                r = var_list_set(path, pfx, out);
                if (r == 0 && del) var_drop_values(path, pfx, val, nl);
                free(out);
            }
            free(list); free(rec);
        }
        free(ident);
    } else {
        size_t nl = var_name_len(key);
        if (nl) {
            char *list = var_list(path, pfx);
            size_t end;
            r = -1;
            if (var_find(list, key, nl, &end) >= 0) {
                char *u = upper_dup(key), *k = var_key(pfx, u);
                r = kv_set(path, k, val) == 0 ? 0 : -1;
                free(u); free(k);
            }
            free(list);
        }
    }
    unlock();
    free(key); free(val);
    return r;
}

/* ---------------------------------------------------------------- scene, scene group, system, global data */

static int get_file_str(const char *path, const char *key, wch *out, int size)
{
    char *v = kv_get(path, key);
    u2w(v ? v : "", out, size - 1);
    int r = v ? 0 : -1;
    free(v);
    return r;
}

static int set_file_str(const char *path, const char *key, const wch *value)
{
    char *v = w2u(value);
    int r = kv_set(path, key, v ? v : "");
    free(v);
    return r == 0 ? 0 : -1;
}

/* Lists that the controller keeps of named items: the names of the keys "<prefix><name>" of a file, joined by ','; with
 * filled, only those with a value. Scene data unitLabel lists the unit labels (unitLabel:<label> holds the unit a label names,
 * -1 for none); scene data and unit data refVar list a macro's reference values (refVar:<name> holds what it refers to, ""
 * for a removed one). Where the data holds a list of its own under that ident, that one is read. */
static char *key_list(const char *path, const char *prefix, int filled)
{
    Lines L;
    char *list = xstrdup("");
    size_t pl = strlen(prefix);
    lock();
    if (lines_read(path, &L) == 0) {
        for (int i = 0; i < L.n; i++) {
            int e = split_at(L.v[i]);
            char *k = e < 0 ? NULL : unescape(L.v[i], e);
            if (k && strncmp(k, prefix, pl) == 0 && k[pl] && (!filled || L.v[i][e + 1])) {
                list = realloc(list, strlen(list) + strlen(k) + 2);
                if (*list) strcat(list, ",");
                strcat(list, k + pl);
            }
            free(k);
        }
        lines_free(&L);
    }
    unlock();
    return list;
}

/* The scene data "direct" carries out a macro command line on the scene data (the macro engine is the controller's and is not
 * rebuilt; these two commands are): SetSceneData "<ident>",<value> sets an item (a value in quotes stands without them);
 * GetSceneData "<ident>",<variable> keeps the item's value under the variable's name, as scene data <variable> reads it.
 * Any other line gives -1. */
static int scene_direct(const char *path, const char *cmd)
{
    char ident[1024], arg[4096];
    if (sscanf(cmd, " SetSceneData \"%1023[^\"]\" , %4095[^\n]", ident, arg) == 2) {
        size_t n = strlen(arg);
        while (n && arg[n - 1] == ' ') arg[--n] = 0;
        if (n >= 2 && arg[0] == '"' && arg[n - 1] == '"') { arg[n - 1] = 0; memmove(arg, arg + 1, n - 1); }
        return kv_set(path, ident, arg) == 0 ? 0 : -1;
    }
    if (sscanf(cmd, " GetSceneData \"%1023[^\"]\" , %4095[^ \n]", ident, arg) == 2) {
        char *v = kv_get(path, ident), *u = upper_dup(arg);
        int r = kv_set(path, u, v ? v : "") == 0 ? 0 : -1;
        free(v); free(u);
        return r;
    }
    return -1;
}

/* Scene data of scene sceneNo (-1: the current scene). */
EXPORT int GetSceneDataS(int sceneNo, const wch *dataIdent, wch *data, int size)
{
    char p[PATHMAX], *k;
    int vr = var_get(scene_file(p, sceneNo), "", dataIdent, data, size);
    if (vr != VAR_PASS) return vr;
    k = w2u(dataIdent);
    if (strcmp(k, "unitLabel") == 0 || strcmp(k, "refVar") == 0) {
        char *own = kv_get(p, k), *list = own ? own : key_list(p, k[0] == 'u' ? "unitLabel:" : "refVar:", k[0] == 'r');
        u2w(list, data, size - 1);
        free(list); free(k);
        return 0;
    }
    int r = get_file_str(scene_file(p, sceneNo), k, data, size);
    free(k);
    return r;
}

EXPORT int SetSceneDataS(int sceneNo, const wch *dataIdent, const wch *data)
{
    char p[PATHMAX], *k;
    int vr = var_set(scene_file(p, sceneNo), "", dataIdent, data);
    if (vr != VAR_PASS) return vr;
    k = w2u(dataIdent);
    if (strcmp(k, "direct") == 0) {
        char *cmd = w2u(data);
        int r = scene_direct(p, cmd ? cmd : "");
        free(cmd); free(k);
        return r;
    }
    int r = set_file_str(scene_file(p, sceneNo), k, data);
    free(k);
    return r;
}

static int scene_item(int sceneNo, const char *key, wch *out, int size)
{
    char p[PATHMAX];
    if (sceneNo < 0 || sceneNo >= scene_count()) { u2w("", out, 0); return -1; }
    get_file_str(scene_file(p, sceneNo), key, out, size);
    return 0;
}

static int set_scene_item(int sceneNo, const char *key, char *v)
{
    char p[PATHMAX], *t = vbstr(v);
    int r = -1;
    if (sceneNo >= 0 && sceneNo < scene_count()) r = kv_set(scene_file(p, sceneNo), key, t ? t : "") == 0 ? 0 : -1;
    free(t);
    return r;
}

EXPORT int GetSceneTitle(int sceneNo, wch *t) { return scene_item(sceneNo, "sceneTitle", t, BUFCAP + 1); }
EXPORT int SetSceneTitle(int sceneNo, char *t) { return set_scene_item(sceneNo, "sceneTitle", t); }
EXPORT int GetSceneMaker(int sceneNo, wch *t) { return scene_item(sceneNo, "sceneMaker", t, BUFCAP + 1); }
EXPORT int SetSceneMaker(int sceneNo, char *t) { return set_scene_item(sceneNo, "sceneMaker", t); }
EXPORT int GetSceneDescription(int sceneNo, wch *t) { return scene_item(sceneNo, "sceneDescription", t, BUFCAP + 1); }
EXPORT int SetSceneDescription(int sceneNo, char *t) { return set_scene_item(sceneNo, "sceneDescription", t); }
EXPORT int GetSceneCount(void) { return scene_count(); }
EXPORT int GetSceneNo(void) { return cur_scene(); }

EXPORT int ChangeScene(int sceneNo)
{
    if (sceneNo < 0 || sceneNo >= scene_count()) return -1;
    return state_set_int("sceneNo", sceneNo) == 0 ? 0 : -1;
}

static void remove_tree(const char *path)
{
    DIR *d = opendir(path);
    if (d) {
        struct dirent *e;
        char p[PATHMAX];
        while ((e = readdir(d))) {
            if (!strcmp(e->d_name, ".") || !strcmp(e->d_name, "..")) continue;
            snprintf(p, sizeof p, "%s/%s", path, e->d_name);
            remove_tree(p);
        }
        closedir(d);
        rmdir(path);
    } else unlink(path);
}

static void copy_tree(const char *src, const char *dst)
{
    DIR *d = opendir(src);
    if (!d) { copy_file(src, dst); return; }
    mkdirs(dst);
    struct dirent *e;
    char a[PATHMAX], b[PATHMAX];
    while ((e = readdir(d))) {
        if (!strcmp(e->d_name, ".") || !strcmp(e->d_name, "..")) continue;
        snprintf(a, sizeof a, "%s/%s", src, e->d_name);
        snprintf(b, sizeof b, "%s/%s", dst, e->d_name);
        copy_tree(a, b);
    }
    closedir(d);
}

static char *scene_folder(char *p, int sceneNo)
{
    scene_dir(p, sceneNo);
    *strrchr(p, '/') = 0;
    return p;
}

EXPORT int ClearScene(int sceneNo)
{
    char p[PATHMAX];
    if (sceneNo < 0 || sceneNo >= scene_count()) return -1;
    lock();
    remove_tree(scene_folder(p, sceneNo));
    unlock();
    return 0;
}

EXPORT int CopyScene(int srcSceneNo, int destSceneNo)
{
    char a[PATHMAX], b[PATHMAX];
    int n = scene_count();
    if (srcSceneNo < 0 || srcSceneNo >= n || destSceneNo < 0 || destSceneNo >= n) return -1;
    if (srcSceneNo == destSceneNo) return 0;
    lock();
    remove_tree(scene_folder(b, destSceneNo));
    copy_tree(scene_folder(a, srcSceneNo), b);
    unlock();
    return 0;
}

/* Titles of scenes from sceneNo on, packed as null-terminated UTF-16 strings in one block; the
 * callers read *count titles and hand the block back to the ...2 call. */
typedef struct { int total; wch *buf; size_t cap; } TitleBlock;

static wch *pack_titles(int first, int total, int *count, int kind)
{
    size_t cap = 0, used = 0;
    wch *buf = NULL;
    int n = 0;
    for (int i = first; i < total; i++, n++) {
        wch t[BUFCAP + 1];
        char p[PATHMAX];
        if (kind == 1) get_file_str(group_file(p, i), "title", t, BUFCAP + 1);
        else {
            /* A scene reads "<sceneNo>.<title>"; a scene left out by kind (2: only scenes with
             * units, 3: only scenes without) is an empty entry. */
            int units = unit_exists(i, 0);
            char no[16];
            t[0] = 0;
            snprintf(no, sizeof no, "%d.", i);
            if (kind == 0 || (kind == 2 && units) || (kind == 3 && !units)) {
                int k = u2w(no, t, BUFCAP);
                get_file_str(scene_file(p, i), "sceneTitle", t + k, BUFCAP + 1 - k);
            }
        }
        size_t len = 0;
        while (t[len]) len++;
        if (used + len + 1 > cap) { cap = (used + len + 1) * 2 + 256; buf = realloc(buf, cap * sizeof(wch)); }
        memcpy(buf + used, t, (len + 1) * sizeof(wch));
        used += len + 1;
    }
    if (!buf) buf = calloc(1, sizeof(wch));
    *count = n;
    return buf;
}

/* The block from the first call is kept for the follow-up calls, which take it by value. */
static int titles0(int first, int *total, int *count, wch **data, int kind)
{
    int all = kind == 1 ? group_count() : scene_count();
    if (first < 0) first = 0;
    wch *b = pack_titles(first, all, count, kind);
    *total = all - first;
    /* the titles go into a block that keeps its length in front of it: titles2 frees it from there */
    size_t need = 0;
    for (int i = 0; i < *count; i++) { while (b[need]) need++; need++; }
    wch *blk = malloc((need + 1) * sizeof(wch) + sizeof(size_t));
    *(size_t *)blk = need + 1;
    memcpy((char *)blk + sizeof(size_t), b, need * sizeof(wch));
    free(b);
    *data = (wch *)((char *)blk + sizeof(size_t));
    return 0;
}

static int titles1(int first, int *count, wch *data, int kind)
{
    /* Everything was returned by the first call. */
    (void)first; (void)data; (void)kind;
    *count = 0;
    return 0;
}

static int titles2(wch *data)
{
    if (data) free((char *)data - sizeof(size_t));
    return 0;
}

EXPORT int GetSceneTitleAll0(int sceneNo, int *totalSceneCount, int *sceneCount, wch **data) { return titles0(sceneNo, totalSceneCount, sceneCount, data, 0); }
EXPORT int GetSceneTitleAll1(int sceneNo, int *sceneCount, wch *data) { return titles1(sceneNo, sceneCount, data, 0); }
EXPORT int GetSceneTitleAll2(wch *data) { return titles2(data); }
/* mode 1: the scenes that hold units; mode 2: the empty scenes; else all. */
EXPORT int GetSceneTitleAllEx0(int mode, int sceneNo, int *totalSceneCount, int *sceneCount, wch **data) { return titles0(sceneNo, totalSceneCount, sceneCount, data, mode == 1 ? 2 : mode == 2 ? 3 : 0); }
EXPORT int GetSceneTitleAllEx1(int mode, int sceneNo, int *sceneCount, wch *data) { (void)mode; return titles1(sceneNo, sceneCount, data, 0); }
EXPORT int GetSceneTitleAllEx2(wch *data) { return titles2(data); }
EXPORT int GetSceneGroupTitleAll0(int groupNo, int *total, int *count, wch **data) { return titles0(groupNo, total, count, data, 1); }
EXPORT int GetSceneGroupTitleAll1(int groupNo, int *count, wch *data) { return titles1(groupNo, count, data, 1); }
EXPORT int GetSceneGroupTitleAll2(wch *data) { return titles2(data); }

EXPORT int GetSceneGroupNo(void) { return state_int("sceneGroupNo", 0); }
EXPORT int GetSceneGroupCount(void) { return group_count(); }

EXPORT int ChangeSceneGroup(int sceneGroupNo, int sceneNo)
{
    if (sceneGroupNo < 0 || sceneGroupNo >= group_count() || sceneNo < 0 || sceneNo >= scene_count()) return -1;
    state_set_int("sceneGroupNo", sceneGroupNo);
    return state_set_int("sceneNo", sceneNo) == 0 ? 0 : -1;
}

/* scenes/ holds the scenes of the current group: clearing that group clears them too. */
EXPORT int ClearSceneGroup(int sceneGroupNo)
{
    char p[PATHMAX];
    if (sceneGroupNo < 0 || sceneGroupNo >= group_count()) return -1;
    lock();
    unlink(group_file(p, sceneGroupNo));
    if (sceneGroupNo == GetSceneGroupNo()) remove_tree(dpath(p, "scenes"));
    unlock();
    return 0;
}

EXPORT int CopySceneGroup(int src, int dest)
{
    char a[PATHMAX], b[PATHMAX];
    if (src < 0 || src >= group_count() || dest < 0 || dest >= group_count()) return -1;
    lock();
    group_file(a, src);
    group_file(b, dest);
    if (file_exists(a)) copy_file(a, b); else unlink(b);
    unlock();
    return 0;
}

EXPORT int SetSceneGroupTitle(int g, char *t)
{
    char p[PATHMAX], *v = vbstr(t);
    int r = -1;
    if (g >= 0 && g < group_count()) r = kv_set(group_file(p, g), "title", v ? v : "") == 0 ? 0 : -1;
    free(v);
    return r;
}

EXPORT int GetSceneGroupTitle(int g, wch *t)
{
    char p[PATHMAX];
    if (g < 0 || g >= group_count()) { u2w("", t, 0); return -1; }
    get_file_str(group_file(p, g), "title", t, BUFCAP + 1);
    return 0;
}

/* Scene group data of group sceneGroupNo (-1: the current group). */
EXPORT int GetSceneGroupDataS(int sceneGroupNo, const wch *dataIdent, wch *data, int size)
{
    char p[PATHMAX], *k = w2u(dataIdent);
    int r = get_file_str(group_file(p, sceneGroupNo), k, data, size);
    free(k);
    return r;
}

EXPORT int SetSceneGroupDataS(int sceneGroupNo, const wch *dataIdent, const wch *data)
{
    char p[PATHMAX], *k = w2u(dataIdent);
    int r = set_file_str(group_file(p, sceneGroupNo), k, data);
    free(k);
    return r;
}

static char *sys_key(const wch *section, const wch *ident)
{
    char *s = w2u(section), *i = w2u(ident);
    char *k = malloc(strlen(s ? s : "") + strlen(i ? i : "") + 2);
    sprintf(k, "%s/%s", s ? s : "", i ? i : "");
    free(s); free(i);
    return k;
}

EXPORT int GetSystemDataS(const wch *section, const wch *dataIdent, wch *data, int size)
{
    char p[PATHMAX], *k = sys_key(section, dataIdent);
    if (strncmp(k, "Macro_SY/", 9) == 0) {
        int vr = var_get(dpath(p, "system.txt"), "Macro_SY/", dataIdent, data, size);
        if (vr != VAR_PASS) { free(k); return vr; }
    }
    int r = get_file_str(dpath(p, "system.txt"), k, data, size);
    free(k);
    return r;
}

EXPORT int SetSystemDataS(const wch *section, const wch *dataIdent, const wch *data)
{
    char p[PATHMAX], *k = sys_key(section, dataIdent);
    if (strcmp(k, "Macro_IO/save") == 0 || strcmp(k, "Macro_IO/load") == 0) {
        /* The scene's macro code is scenes/<S>/macro.mcr: "save" copies it to the file named by
         * the value (an empty file when the scene has none), "load" copies that file in. */
        char *f = w2u(data), *lp = local_path(f);
        int save = k[9] == 's';
        dpath(p, "scenes/%d/macro.mcr", cur_scene());
        if (save && !file_exists(p)) { FILE *e = fopen(p, "ab"); if (e) fclose(e); }
        int r = save ? copy_file(p, lp) : copy_file(lp, p);
        free(f); free(lp); free(k);
        return r == 0 ? 0 : -1;
    }
    if (strcmp(k, "Macro_SY/saveData") == 0 || strcmp(k, "Macro_SY/loadData") == 0) {
        /* The system variables (the Macro_SY/ lines of system.txt, but the base file's name
         * "base"): "saveData" writes them to the file named by the value (a .sym: a pack of
         * system.txt), "loadData" puts those of that file in place of the present ones. */
        char *f = w2u(data), *lp = local_path(f ? f : "");
        int save = k[9] == 's', r = -1;
        Lines S, F = {0}, O = {0};
        lock();
        lines_read(dpath(p, "system.txt"), &S);
        if (save || lines_read(lp, &F) == 0) {
            if (save) lines_add(&O, "@@file system.txt");
            for (int i = 0; i < S.n; i++) {
                int var = strncmp(S.v[i], "Macro_SY/", 9) == 0 && strncmp(S.v[i], "Macro_SY/base=", 14) != 0;
                if (var == save) lines_add(&O, S.v[i]);
            }
            for (int i = 0; !save && i < F.n; i++)
                if (strncmp(F.v[i], "Macro_SY/", 9) == 0 && strncmp(F.v[i], "Macro_SY/base=", 14) != 0) lines_add(&O, F.v[i]);
            r = lines_write(save ? lp : p, &O) == 0 ? 0 : -1;
        }
        unlock();
        lines_free(&S); lines_free(&F); lines_free(&O);
        free(f); free(lp); free(k);
        return r;
    }
    if (strncmp(k, "Macro_SY/", 9) == 0) {
        int vr = var_set(dpath(p, "system.txt"), "Macro_SY/", dataIdent, data);
        if (vr != VAR_PASS) { free(k); return vr; }
    }
    int r = set_file_str(dpath(p, "system.txt"), k, data);
    free(k);
    return r;
}

/* Adds a system data item with its first value; an item that is already there keeps its value. */
EXPORT int AddSystemData(const wch *section, const wch *dataIdent, const wch *data)
{
    char p[PATHMAX], *k = sys_key(section, dataIdent);
    lock();
    char *old = kv_get(dpath(p, "system.txt"), k);
    int r = old ? 0 : set_file_str(p, k, data);
    unlock();
    free(old); free(k);
    return r;
}

EXPORT int GetGlobalDataS(const wch *dataIdent, wch *data, int size)
{
    char p[PATHMAX], *k = w2u(dataIdent);
    int r = get_file_str(dpath(p, "global.txt"), k, data, size);
    free(k);
    return r;
}

EXPORT int SetGlobalDataS(const wch *dataIdent, const wch *data)
{
    char p[PATHMAX], *k = w2u(dataIdent);
    int r = set_file_str(dpath(p, "global.txt"), k, data);
    free(k);
    return r;
}

/* ---------------------------------------------------------------- text data */

typedef struct { uint32_t magic; char ident[1]; } TextHandle;
#define TEXT_MAGIC 0x54455854u

/* Opens the text data text/<ident>.txt; the handle names it, GetText reads the file. */
EXPORT void *OpenTextData(char *ident)
{
    char *s = vbstr(ident);
    TextHandle *h = malloc(sizeof(TextHandle) + strlen(s ? s : ""));
    h->magic = TEXT_MAGIC;
    strcpy(h->ident, s ? s : "");
    free(s);
    return h;
}

EXPORT int CloseTextData(void *handle)
{
    TextHandle *h = handle;
    if (!h || h->magic != TEXT_MAGIC) return -1;
    h->magic = 0;
    free(h);
    return 0;
}

/* Text textIdent of the opened text data; "" and -1 when it holds none. */
EXPORT int GetText(void *handle, const wch *textIdent, wch *text, int size)
{
    TextHandle *h = handle;
    if (!h || h->magic != TEXT_MAGIC) { u2w("", text, 0); return -1; }
    char p[PATHMAX], *k = w2u(textIdent);
    int r = get_file_str(dpath(p, "text/%s.txt", h->ident), k, text, size);
    free(k);
    return r;
}

/* ---------------------------------------------------------------- program start, setup of a unit */

/* The running program's n-th argument after the .exe (from /proc/self/cmdline). */
EXPORT int GetCommandArg(int argNo, wch *argv)
{
    FILE *f = fopen("/proc/self/cmdline", "rb");
    if (!f) return -1;
    char buf[65536];
    size_t n = fread(buf, 1, sizeof buf - 1, f);
    fclose(f);
    buf[n] = 0;
    /* skip up to and including the first *.exe argument (mono [options] program.exe args) */
    size_t pos = 0;
    int found = 0;
    while (pos < n) {
        size_t len = strlen(buf + pos);
        int isexe = len > 4 && strcasecmp(buf + pos + len - 4, ".exe") == 0;
        pos += len + 1;
        if (isexe) { found = 1; break; }
    }
    if (!found) pos = strlen(buf) + 1;
    for (int i = 0; pos < n; i++) {
        size_t len = strlen(buf + pos);
        if (i == argNo) { u2w(buf + pos, argv, BUFCAP); return 0; }
        pos += len + 1;
    }
    u2w("", argv, 0);
    return -1;
}

/* The unit's data as it was when its setup began, so that a cancel can put it back. */
static char *backup_file(char *p, int unitNo) { return dpath(p, "setup/unit%d.txt", unitNo); }

EXPORT int BeginSetupUnit2(int unitNo)
{
    char a[PATHMAX], b[PATHMAX];
    lock();
    int r = -1;
    if (unit_exists(-1, unitNo)) {
        r = copy_file(unit_file(a, -1, unitNo), backup_file(b, unitNo)) == 0 ? 0 : -1;
        state_set_int("setupUnitNo", unitNo);
    }
    unlock();
    return r;
}

/* exitMode 1 (OK) keeps the unit's data, any other mode puts back the data from the begin. */
EXPORT int EndSetupUnit2(int unitNo, int exitMode)
{
    char a[PATHMAX], b[PATHMAX];
    lock();
    int r = -1;
    backup_file(b, unitNo);
    if (file_exists(b)) {
        if (exitMode != 1) rename(b, unit_file(a, -1, unitNo));
        else unlink(b);
        r = 0;
    }
    state_set_int("setupExitMode", exitMode);
    state_set_int("setupUnitNo", -1);
    unlock();
    return r;
}

EXPORT int BeginSetupUnit(int unitNo) { return BeginSetupUnit2(unitNo); }
EXPORT int EndSetupUnit(int exitMode) { return EndSetupUnit2(state_int("setupUnitNo", -1), exitMode); }
EXPORT int GetSetupUnitStatus(void) { return state_int("setupUnitStatus", 0); }
EXPORT int SetSetupUnitStatus(int status) { return state_set_int("setupUnitStatus", status); }
EXPORT int GetSetupUnitCount(void) { return state_int("setupUnitNo", -1) >= 0 ? 1 : 0; }
EXPORT int SetSetupUnitWindow(int kind, int unitNo, void *hWnd) { (void)kind; (void)unitNo; (void)hWnd; return 0; }

/* Folder of this library (bin/), with a trailing '/'. */
static const char *lib_dir(void)
{
    static char dir[PATHMAX];
    Dl_info info;
    if (!dir[0] && dladdr((void *)lib_dir, &info) && info.dli_fname) {
        snprintf(dir, sizeof dir, "%s", info.dli_fname);
        char *s = strrchr(dir, '/');
        if (s) s[1] = 0; else strcpy(dir, "./");
    }
    return dir;
}

/* Starts "mono <program> <args split at spaces>" (a program without a folder is looked up in
 * bin/); waits for it when wait is set. Returns 0 when it started (and exited with 0), else -1.
 * A program not waited for leaves its process id in *child when child is given. */
static int run_program_pid(const char *program, const char *args, int wait, pid_t *child)
{
    char *prog = local_path(program);
    char path[PATHMAX];
    if (!strchr(prog, '/')) snprintf(path, sizeof path, "%s%s", lib_dir(), prog);
    else snprintf(path, sizeof path, "%s", prog);
    free(prog);
    if (!file_exists(path)) return -1;
    char *a = xstrdup(args);
    char *argv[64];
    int n = 0;
    int isexe = strlen(path) > 4 && strcasecmp(path + strlen(path) - 4, ".exe") == 0;
    if (isexe) argv[n++] = "mono";
    argv[n++] = path;
    for (char *t = strtok(a, " "); t && n < 62; t = strtok(NULL, " ")) argv[n++] = t;
    argv[n] = NULL;
    fflush(NULL);
    pid_t pid = fork();
    if (pid == 0) {
        if (!wait) setsid();
        execvp(argv[0], argv);
        _exit(127);
    }
    free(a);
    if (pid < 0) return -1;
    if (child) *child = pid;
    if (!wait) return 0;
    int st = 0;
    while (waitpid(pid, &st, 0) < 0 && errno == EINTR) {}
    return (WIFEXITED(st) && WEXITSTATUS(st) != 127) ? 0 : -1;
}

static int run_program(const char *program, const char *args, int wait) { return run_program_pid(program, args, wait, NULL); }

/* A unit's setup program runs beside the program that started it, as on the controller:
 * _SetupUnit2 starts it and returns; when it has ended, the controller's event 4 (setup ended)
 * with the unit number tells that program's event windows. A unit whose setup program still
 * runs is not started twice. */
#define SETUP_RUNS 64
static pid_t setup_runs[SETUP_RUNS];
EXPORT int RaiseOptionEvent(int coreRANo, int eventNo, int parameter);

static void *setup_wait(void *arg)
{
    int unitNo = (int)(intptr_t)arg, st;
    while (waitpid(setup_runs[unitNo], &st, 0) < 0 && errno == EINTR) {}
    setup_runs[unitNo] = 0;
    RaiseOptionEvent(-1, (int)0x80000004u, unitNo);
    return NULL;
}

EXPORT int _SetupUnit2(int unitNo, char *exeName, char *argument)
{
    char *e = vbstr(exeName), *a = vbstr(argument);
    int r = 0;
    if (unitNo < 0 || unitNo >= SETUP_RUNS) r = -1;
    else if (!setup_runs[unitNo]) {
        pthread_t t;
        r = run_program_pid(e ? e : "", a ? a : "", 0, &setup_runs[unitNo]);
        if (r == 0 && pthread_create(&t, NULL, setup_wait, (void *)(intptr_t)unitNo) == 0) pthread_detach(t);
    }
    free(e); free(a);
    return r;
}

/* Starts a program and waits for it (Execute) or not (Execute2). */
EXPORT int ExecuteProgram(const wch *fileName, const wch *argument, int wait)
{
    char *e = w2u(fileName), *a = w2u(argument);
    int r = run_program(e ? e : "", a ? a : "", wait);
    free(e); free(a);
    return r;
}

/* ---------------------------------------------------------------- measurement and display: nothing is measured */

EXPORT int MeasureStart(void) { return state_set_int("measureStopped", 0); }
EXPORT int MeasureStop(void) { return state_set_int("measureStopped", 1); }
EXPORT int MeasureStop2(int timeout) { (void)timeout; return state_set_int("measureStopped", 1); }
/* Declared (timeout) in one part and (coreRANo, timeout) in another: neither argument is used. */
EXPORT int LockMeasureStop(int coreRANo, int timeout) { (void)coreRANo; (void)timeout; return 0; }
EXPORT int UnlockMeasureStop(int coreRANo) { (void)coreRANo; return 0; }
EXPORT int Measure(int wait) { (void)wait; return 0; }
EXPORT int ReMeasure0(int preImageNo, int wait) { (void)preImageNo; (void)wait; return 0; }
EXPORT int ReMeasure1(char *fileName, int wait) { free(vbstr(fileName)); (void)wait; return 0; }

/* A test measurement measures nothing: no processing time entries. */
EXPORT int TestMeasure0(int mode, int preImageNo, char *fileName, int parallelExecute, void **commData, int *count)
{
    (void)mode; (void)preImageNo; (void)parallelExecute;
    free(vbstr(fileName));
    if (commData) *commData = NULL;
    if (count) *count = 0;
    return 0;
}
EXPORT int TestMeasure1(void *commData) { (void)commData; return 0; }
EXPORT int SetMeasureOut(int mode) { return state_set_int("measureOut", mode); }
EXPORT int GetMeasureOut(void) { return state_int("measureOut", 0); }
EXPORT int ClearMeasureData(int unitNo) { (void)unitNo; return 0; }

EXPORT int SetImageWindow0(int windowNo, void *handle) { (void)windowNo; (void)handle; return 0; }

EXPORT int SetImageWindow(int windowNo, int x, int y, int w, int h, int unitNo, int subNo, double mag, int ox, int oy, int update, int visible)
{
    char key[32], v[256], m[64];
    snprintf(key, sizeof key, "imageWindow%d", windowNo);
    fmt_double(m, sizeof m, mag);
    snprintf(v, sizeof v, "%d,%d,%d,%d,%d,%d,%s,%d,%d,%d,%d", x, y, w, h, unitNo, subNo, m, ox, oy, update, visible);
    return state_set_str(key, v);
}

EXPORT int GetImageWindow(int windowNo, int *x, int *y, int *w, int *h, int *unitNo, int *subNo, double *mag, int *ox, int *oy, int *update, int *visible)
{
    char key[32];
    snprintf(key, sizeof key, "imageWindow%d", windowNo);
    char *v = state_str(key);
    int a[10] = {0};
    double m = 1.0;
    if (v) sscanf(v, "%d,%d,%d,%d,%d,%d,%lf,%d,%d,%d,%d", &a[0], &a[1], &a[2], &a[3], &a[4], &a[5], &m, &a[6], &a[7], &a[8], &a[9]);
    *x = a[0]; *y = a[1]; *w = a[2]; *h = a[3]; *unitNo = a[4]; *subNo = a[5]; *mag = m;
    *ox = a[6]; *oy = a[7]; *update = a[8]; *visible = a[9];
    free(v);
    return v ? 0 : -1;
}

EXPORT int GetImageWindowMagnification(int windowNo, double *mag)
{
    int a[10];
    return GetImageWindow(windowNo, &a[0], &a[1], &a[2], &a[3], &a[4], &a[5], mag, &a[6], &a[7], &a[8], &a[9]);
}

EXPORT int SetTextWindow0(void *handle) { (void)handle; return 0; }

EXPORT int SetTextWindow(int unitNo, int subNo, int update, int visible)
{
    char v[128];
    snprintf(v, sizeof v, "%d,%d,%d,%d", unitNo, subNo, update, visible);
    return state_set_str("textWindow", v);
}

EXPORT int GetTextWindow(int *unitNo, int *subNo, int *update, int *visible)
{
    char *v = state_str("textWindow");
    int a[4] = {0};
    if (v) sscanf(v, "%d,%d,%d,%d", &a[0], &a[1], &a[2], &a[3]);
    *unitNo = a[0]; *subNo = a[1]; *update = a[2]; *visible = a[3];
    free(v);
    return v ? 0 : -1;
}

EXPORT int SetDisplayUnitNo(int unitNo) { return state_set_int("displayUnitNo", unitNo); }
EXPORT int GetDisplayUnitNo(void) { return state_int("displayUnitNo", 0); }
EXPORT int SetJudgeWindow(void *h, int x, int y, int f) { (void)h; (void)x; (void)y; (void)f; return 0; }
EXPORT int SetTimeWindow(void *h, int x, int y, int f) { (void)h; (void)x; (void)y; (void)f; return 0; }
EXPORT int RefreshTextWindow(void) { return 0; }
EXPORT int RefreshJudgeWindow(void) { return 0; }
EXPORT int RefreshTimeWindow(void) { return 0; }
/* Window messages of the controller's events. The controller posts an event to the windows
 * registered for its kind; here a process's own windows get the events raised in that process,
 * through the function that its UI toolkit hands in (SetPostMessage: posts a window message). */
typedef void (*post_fn)(void *hwnd, uint32_t msg, uint32_t wParam, int32_t lParam);
static post_fn post_message;
#define EVENT_KINDS 9
#define EVENT_WINDOWS 64
static void *event_windows[EVENT_KINDS][EVENT_WINDOWS];
EXPORT void SetPostMessage(post_fn f) { post_message = f; }
EXPORT int AddEventWindow(int eventKind, void *handle)
{
    if (eventKind < 0 || eventKind >= EVENT_KINDS) return -1;
    for (int i = 0; i < EVENT_WINDOWS; i++)
        if (!event_windows[eventKind][i] || event_windows[eventKind][i] == handle) { event_windows[eventKind][i] = handle; return 0; }
    /* All slots taken (windows that went away without removing themselves): the oldest gives way. */
    static int oldest[EVENT_KINDS];
    event_windows[eventKind][oldest[eventKind]] = handle;
    oldest[eventKind] = (oldest[eventKind] + 1) % EVENT_WINDOWS;
    return 0;
}
EXPORT int RemoveEventWindow(int eventKind, void *handle)
{
    if (eventKind < 0 || eventKind >= EVENT_KINDS) return -1;
    for (int i = 0; i < EVENT_WINDOWS; i++)
        if (event_windows[eventKind][i] == handle) event_windows[eventKind][i] = NULL;
    return 0;
}
static void post_event(int kind, uint32_t msg, uint32_t wParam, int32_t lParam)
{
    for (int i = 0; post_message && i < EVENT_WINDOWS; i++)
        if (event_windows[kind][i]) post_message(event_windows[kind][i], msg, wParam, lParam);
}
EXPORT int DeleteMessage(uint32_t message) { (void)message; return 0; }
EXPORT int SetThroughProcMask(uint32_t enabled) { (void)enabled; return 0; }

/* Records the option event; the controller passes it on to its event windows. */
EXPORT int RaiseOptionEvent(int coreRANo, int eventNo, int parameter)
{
    char v[64];
    (void)coreRANo;
    snprintf(v, sizeof v, "%d,%d", eventNo, parameter);
    /* EVENT_OPTIONEVENT, WM_OPTIONEVENT. The high bit marks the controller's own event raised
     * for it (065 SetupUnit2: &H80000004, a unit's setup ended without a setup screen); the
     * windows get it under its number (4: 061 MainFormView ends the unit's setup). */
    post_event(8, 0x400 + 9, (uint32_t)eventNo & 0x7FFFFFFFu, parameter);
    return state_set_str("lastOptionEvent", v);
}

/* ---------------------------------------------------------------- save and load (plain text packs) */

/* Writes the files under <data>/<rel> (a file or a folder) into out as "@@file" sections. */
static void pack_rel(FILE *out, const char *rel)
{
    char p[PATHMAX];
    snprintf(p, sizeof p, "%s/%s", data_dir(), rel);
    DIR *d = opendir(p);
    if (d) {
        struct dirent *e;
        char r[PATHMAX];
        while ((e = readdir(d))) {
            if (e->d_name[0] == '.') continue;
            snprintf(r, sizeof r, "%s/%s", rel, e->d_name);
            pack_rel(out, r);
        }
        closedir(d);
        return;
    }
    FILE *in = fopen(p, "r");
    if (!in) return;
    fprintf(out, "@@file %s\n", rel);
    char buf[65536];
    size_t n;
    int last = '\n';
    while ((n = fread(buf, 1, sizeof buf, in)) > 0) { fwrite(buf, 1, n, out); last = buf[n - 1]; }
    if (last != '\n') fputc('\n', out);
    fclose(in);
}

/* Reads a pack; "from"/"to" rename the leading part of each path (NULL: as written). */
static int unpack(const char *file, const char *from, const char *to)
{
    char *lp = local_path(file);
    FILE *in = fopen(lp, "r");
    free(lp);
    if (!in) return -1;
    lock();
    char *line = NULL;
    size_t cap = 0;
    FILE *out = NULL;
    while (getline(&line, &cap, in) >= 0) {
        if (strncmp(line, "@@file ", 7) == 0) {
            if (out) fclose(out);
            char *rel = line + 7, p[PATHMAX], r[PATHMAX];
            rel[strcspn(rel, "\r\n")] = 0;
            if (strstr(rel, "..")) { out = NULL; continue; }
            if (from && strncmp(rel, from, strlen(from)) == 0) snprintf(r, sizeof r, "%s%s", to, rel + strlen(from));
            else snprintf(r, sizeof r, "%s", rel);
            out = fopen(dpath(p, "%s", r), "w");
        } else if (out) fputs(line, out);
    }
    if (out) fclose(out);
    free(line);
    fclose(in);
    unlock();
    return 0;
}

static FILE *open_pack(const char *file)
{
    char *lp = local_path(file);
    char *slash = strrchr(lp, '/');
    if (slash && slash != lp) { *slash = 0; mkdirs(lp); *slash = '/'; }
    FILE *f = fopen(lp, "w");
    free(lp);
    return f;
}

static int save_rels(char *fileName, const char **rels, int n)
{
    char *fn = vbstr(fileName);
    FILE *out = open_pack(fn ? fn : "");
    free(fn);
    if (!out) return -1;
    lock();
    for (int i = 0; i < n; i++) pack_rel(out, rels[i]);
    unlock();
    fclose(out);
    return 0;
}

static int load_file(char *fileName, const char *from, const char *to)
{
    char *fn = vbstr(fileName);
    int r = unpack(fn ? fn : "", from, to);
    free(fn);
    return r;
}

EXPORT int SaveSystemData(char *fileName) { const char *r[] = {"system.txt"}; return save_rels(fileName, r, 1); }
EXPORT int SaveSystemData0(void) { return 0; }
EXPORT int LoadSystemData(char *fileName) { return load_file(fileName, NULL, NULL); }
EXPORT int SaveSceneGroup0(void) { return 0; }

EXPORT int SaveSceneGroup(int sceneGroupNo, char *fileName)
{
    char g[64];
    snprintf(g, sizeof g, "scenegroups/%d.txt", sceneGroupNo < 0 ? GetSceneGroupNo() : sceneGroupNo);
    const char *r[] = {g, "scenes"};
    return save_rels(fileName, r, 2);
}

EXPORT int LoadSceneGroup(int sceneGroupNo, char *fileName)
{
    char to[64];
    snprintf(to, sizeof to, "scenegroups/%d.txt", sceneGroupNo < 0 ? GetSceneGroupNo() : sceneGroupNo);
    char *fn = vbstr(fileName), *lp = local_path(fn ? fn : "");
    free(fn);
    /* the group file in the pack may carry another number: map any scenegroups/ entry to this one */
    FILE *in = fopen(lp, "r");
    if (!in) { free(lp); return -1; }
    char *line = NULL, from[PATHMAX] = "";
    size_t cap = 0;
    while (getline(&line, &cap, in) >= 0)
        if (strncmp(line, "@@file scenegroups/", 19) == 0) { snprintf(from, sizeof from, "%s", line + 7); from[strcspn(from, "\r\n")] = 0; break; }
    free(line);
    fclose(in);
    /* the loaded group's scenes replace those of the current group */
    char p[PATHMAX];
    lock();
    if (sceneGroupNo < 0 || sceneGroupNo == GetSceneGroupNo()) remove_tree(dpath(p, "scenes"));
    int r = unpack(lp, from[0] ? from : NULL, to);
    unlock();
    free(lp);
    return r;
}

EXPORT int SaveScene(int sceneNo, char *fileName)
{
    char s[64];
    snprintf(s, sizeof s, "scenes/%d", sceneNo < 0 ? cur_scene() : sceneNo);
    const char *r[] = {s};
    return save_rels(fileName, r, 1);
}

/* A scene pack loads into sceneNo whatever scene it was saved from. */
EXPORT int LoadScene(int sceneNo, char *fileName)
{
    char to[64], p[PATHMAX];
    if (sceneNo < 0) sceneNo = cur_scene();
    snprintf(to, sizeof to, "scenes/%d/", sceneNo);
    char *fn = vbstr(fileName), *lp = local_path(fn ? fn : "");
    free(fn);
    FILE *in = fopen(lp, "r");
    if (!in) { free(lp); return -1; }
    char *line = NULL, from[PATHMAX] = "";
    size_t cap = 0;
    while (getline(&line, &cap, in) >= 0)
        if (strncmp(line, "@@file scenes/", 14) == 0) {
            char *q = strchr(line + 14, '/');
            if (q) { snprintf(from, sizeof from, "%.*s", (int)(q + 1 - (line + 7)), line + 7); break; }
        }
    free(line);
    fclose(in);
    lock();
    remove_tree(scene_folder(p, sceneNo));
    int r = unpack(lp, from[0] ? from : NULL, to);
    unlock();
    free(lp);
    return r;
}

EXPORT int SaveUnitData(int sceneNo, int unitNo, int unitCount, char *fileName)
{
    char *fn = vbstr(fileName);
    FILE *out = open_pack(fn ? fn : "");
    free(fn);
    if (!out) return -1;
    if (sceneNo < 0) sceneNo = cur_scene();
    lock();
    for (int i = 0; i < unitCount; i++) {
        char r[64];
        snprintf(r, sizeof r, "unit%d.txt", i);
        char p[PATHMAX];
        if (!file_exists(unit_file(p, sceneNo, unitNo + i))) break;
        /* written under the relative number, so that a load can place them anywhere */
        FILE *in = fopen(p, "r");
        fprintf(out, "@@file %s\n", r);
        char buf[65536];
        size_t n;
        while ((n = fread(buf, 1, sizeof buf, in)) > 0) fwrite(buf, 1, n, out);
        fclose(in);
    }
    unlock();
    fclose(out);
    return 0;
}

/* Loads up to unitCount units (all when unitCount < 0) of a unit pack to unitNo..: mode 1
 * (LoadUnitDataMode.Insert) inserts them, any other mode overwrites the units there. */
EXPORT int LoadUnitData(int sceneNo, int unitNo, int unitCount, int mode, char *fileName)
{
    char *fn = vbstr(fileName), *lp = local_path(fn ? fn : "");
    free(fn);
    FILE *in = fopen(lp, "r");
    free(lp);
    if (!in) return -1;
    if (sceneNo < 0) sceneNo = cur_scene();
    lock();
    char *line = NULL;
    size_t cap = 0;
    FILE *out = NULL;
    int k = -1;
    while (getline(&line, &cap, in) >= 0) {
        if (strncmp(line, "@@file unit", 11) == 0) {
            if (out) fclose(out);
            out = NULL;
            k++;
            if (unitCount >= 0 && k >= unitCount) break;
            int n = unit_count_in(sceneNo), dest = unitNo + k;
            if (dest > n) dest = n;
            if (mode == 1) shift_units(sceneNo, dest, n, +1);
            char p[PATHMAX];
            out = fopen(unit_file(p, sceneNo, dest), "w");
        } else if (out) fputs(line, out);
    }
    if (out) fclose(out);
    free(line);
    fclose(in);
    unlock();
    return k >= 0 ? 0 : -1;
}

EXPORT int SaveBackupData(char *fileName)
{
    const char *r[] = {"system.txt", "global.txt", "scenegroups", "scenes", "accounts.txt"};
    return save_rels(fileName, r, 5);
}
EXPORT int LoadBackupData(char *fileName) { return load_file(fileName, NULL, NULL); }
EXPORT int SaveData(void) { return 0; }

/* Clears the setting data: all scenes, scene groups and system data. */
EXPORT int ClearSettingData(void)
{
    char p[PATHMAX];
    lock();
    snprintf(p, sizeof p, "%s/scenes", data_dir()); remove_tree(p);
    snprintf(p, sizeof p, "%s/scenegroups", data_dir()); remove_tree(p);
    snprintf(p, sizeof p, "%s/system.txt", data_dir()); unlink(p);
    unlock();
    return 0;
}
EXPORT int SyncData(int src, int dest) { (void)src; (void)dest; return 0; }
EXPORT int NonstopSync(void) { return 0; }

static int copy_u8(const char *a, const char *b)
{
    char *la = local_path(a), *lb = local_path(b);
    int r = copy_file(la, lb);
    free(la); free(lb);
    return r == 0 ? 0 : -1;
}

EXPORT int CopyImageFile(char *src, char *dst)
{
    char *a = vbstr(src), *b = vbstr(dst);
    int r = copy_u8(a ? a : "", b ? b : "");
    free(a); free(b);
    return r;
}

/* No image is held: nothing to save. */
EXPORT int SaveImage(int preImageNo, char *fileName) { (void)preImageNo; free(vbstr(fileName)); return -1; }

/* ---------------------------------------------------------------- system, folders, files */

EXPORT int GetApplicationVersion(int kind, wch *versionInfo)
{
    char key[32];
    snprintf(key, sizeof key, "applicationVersion%d", kind);
    char *v = state_str(key);
    u2w(v ? v : "", versionInfo, SMALLCAP);
    free(v);
    return v ? 0 : -1;
}

EXPORT int SetLcdBacklight(int state) { return state_set_int("lcdBacklight", state); }
EXPORT int ExitFzProcess(void) { return 0; }
EXPORT int SystemReset(void) { return 0; }
EXPORT int GetCoreRACount2(void) { return state_int("coreRACount", 1); }
/* The controller line this program runs on: state.txt coreRANo (0 when unset; 512-1023 edit templates). */
EXPORT int GetCoreRANo2(void) { return state_int("coreRANo", 0); }
EXPORT int SetCurrentCoreRA(int coreRANo) { (void)coreRANo; return 0; }
EXPORT int IsRemoteOperation(void) { return 0; }

EXPORT int GetRemoteOperationInfo(int kind, wch *info)
{
    (void)kind;
    u2w("", info, 0);
    return -1;
}

/* Memory left on this machine in KB (kind -1 and any other: MemAvailable). */
static int mem_available_kb(void)
{
    FILE *f = fopen("/proc/meminfo", "r");
    char line[256];
    long kb = 0;
    if (!f) return 0;
    while (fgets(line, sizeof line, f))
        if (sscanf(line, "MemAvailable: %ld kB", &kb) == 1) break;
    fclose(f);
    return kb > 0x7fffffffL ? 0x7fffffff : (int)kb;
}

EXPORT int GetMemoryInfo2(int kind) { (void)kind; return mem_available_kb(); }
EXPORT int GetMemoryInfo(int coreRANo, int kind) { (void)coreRANo; (void)kind; return mem_available_kb(); }

/* The controller's folders: fz/ for kind 0 (the root), fz/<name>/ for the others. The names
 * follow FZ_FormBase.FzPathKind, in its order. DataStoragePath, the main memory's data folder,
 * is the TSDataDirect folder (063 writes main memory as the one and recognises it as the other). */
static const char *fzpath_names[] = {
    "", "System", "Global", "User", "UserData", "SceneFolder", "SCENE", "fzPath_TSDataDirect_",
    "CustomBlock", "FzRoot", "PdFunz", "FZPATH_TFOL", "RELATIVE", "FzPathKind_Lang", "JPnDA",
    "FZ_DATA", "SaveFolder_PROJECT", "fzPath_DirectLock_", "fzPath_TSDataDirect_", "App", "CONF",
    "Common", "FzLocal", "FznPackage", "VP_PATH", "ePathKindFz", "myDocuments", "RootPath", "Folder",
    "Setting"
};

static void fz_path(int kind, char *out)
{
    const char *name = (kind >= 0 && kind < (int)(sizeof fzpath_names / sizeof *fzpath_names)) ? fzpath_names[kind] : NULL;
    if (name && !*name) snprintf(out, PATHMAX, "%s/fz/", data_dir());
    else if (name) snprintf(out, PATHMAX, "%s/fz/%s/", data_dir(), name);
    else snprintf(out, PATHMAX, "%s/fz/kind%d/", data_dir(), kind);
    mkdirs(out);
    /* the RAM disk folder that callers name inside these folders ("<folder>RAMDisk\\") */
    static const char *ramdisk_in[] = {"", "System", "FzRoot", "JPnDA", "App", "Setting"};
    for (size_t i = 0; name && i < sizeof ramdisk_in / sizeof *ramdisk_in; i++)
        if (strcmp(name, ramdisk_in[i]) == 0) {
            char ram[PATHMAX + 8];
            snprintf(ram, sizeof ram, "%sRAMDisk/", out);
            mkdirs(ram);
        }
}

EXPORT int GetFzPath(int coreRANo, int kind, wch *pathName)
{
    char p[PATHMAX];
    (void)coreRANo;
    fz_path(kind, p);
    u2w(p, pathName, BUFCAP);
    return 0;
}

/* FZ-SharedData GetDataPath: a pointer to the path (UTF-16), valid until the next call. */
EXPORT const wch *GetDataPath(int kind)
{
    static wch buf[PATHMAX];
    char p[PATHMAX];
    fz_path(kind, p);
    u2w(p, buf, PATHMAX - 1);
    return buf;
}

/* Copies a file between the controller and this side: both are this machine. */
static int copy_w(const wch *src, const wch *dst)
{
    char *a = w2u(src), *b = w2u(dst);
    int r = copy_u8(a ? a : "", b ? b : "");
    free(a); free(b);
    return r;
}
EXPORT int PutFile(int coreRANo, const wch *src, const wch *dst) { (void)coreRANo; return copy_w(src, dst); }
EXPORT int GetFile(int coreRANo, const wch *src, const wch *dst) { (void)coreRANo; return copy_w(src, dst); }

/* File list: entries "name\\size\\yyyy/MM/dd HH:mm:ss" of the names matching the pattern of
 * fileName ("<folder>/<wildcard>"); mode 1 lists files, 2 folders, else both. */
#include <fnmatch.h>
#include <time.h>
static int list_files(const char *pattern, int mode, char ***names)
{
    char *lp = local_path(pattern), *dir, *pat = "*";
    char *slash = strrchr(lp, '/');
    if (dir_exists(lp)) dir = lp;
    else if (slash) { *slash = 0; pat = slash + 1; dir = *lp ? lp : "/"; }
    else { dir = "."; pat = lp; }
    DIR *d = opendir(dir);
    int n = 0;
    *names = NULL;
    if (d) {
        struct dirent *e;
        while ((e = readdir(d))) {
            if (!strcmp(e->d_name, ".") || !strcmp(e->d_name, "..")) continue;
            if (strcmp(pat, "*.*") != 0 && fnmatch(pat, e->d_name, FNM_CASEFOLD) != 0) continue;
            char full[PATHMAX], when[32], *entry;
            struct stat st;
            snprintf(full, sizeof full, "%s/%s", dir, e->d_name);
            if (stat(full, &st) != 0) continue;
            int isdir = S_ISDIR(st.st_mode);
            if ((mode == 1 && isdir) || (mode == 2 && !isdir)) continue;
            strftime(when, sizeof when, "%Y/%m/%d %H:%M:%S", localtime(&st.st_mtime));
            entry = malloc(strlen(e->d_name) + 64);
            sprintf(entry, "%s\\%lld\\%s", e->d_name, isdir ? 0LL : (long long)st.st_size, when);
            *names = realloc(*names, (n + 1) * sizeof(char *));
            (*names)[n++] = entry;
        }
        closedir(d);
    }
    free(lp);
    return d ? n : -1;
}

static int cmpstr(const void *a, const void *b) { return strcmp(*(char *const *)a, *(char *const *)b); }

EXPORT int GetFileList0(int coreRANo, const wch *fileName, int mode, void **hFind, int *endFlag, int *fileCount, wch **fileList)
{
    char *fn = w2u(fileName), **names;
    (void)coreRANo;
    int n = list_files(fn ? fn : "", mode, &names);
    free(fn);
    *hFind = NULL; *endFlag = 1; *fileCount = 0; *fileList = NULL;
    if (n < 0) return -1;
    qsort(names, n, sizeof *names, cmpstr);
    size_t used = 0, cap = 1;
    for (int i = 0; i < n; i++) cap += strlen(names[i]) * 2 + 1;
    wch *buf = malloc(cap * sizeof(wch));
    for (int i = 0; i < n; i++) { used += u2w(names[i], buf + used, (int)(cap - used - 1)) + 1; free(names[i]); }
    free(names);
    *fileCount = n;
    *fileList = buf;
    return 0;
}

EXPORT int GetFileList1(int coreRANo, void *hFind, int mode, int *endFlag, int *fileCount, wch *fileList)
{
    (void)coreRANo; (void)hFind; (void)mode; (void)fileList;
    *endFlag = 1; *fileCount = 0;
    return 0;
}

EXPORT int GetFileList2(int coreRANo, wch *fileList) { (void)coreRANo; free(fileList); return 0; }

/* Processing items: items.txt, else the <ident>_UI.dll files beside this library. */
static int item_list(char ***items)
{
    char p[PATHMAX];
    Lines L;
    int n = 0;
    *items = NULL;
    if (lines_read(dpath(p, "items.txt"), &L) == 0) {
        for (int i = 0; i < L.n; i++) {
            if (!L.v[i][0]) continue;
            *items = realloc(*items, (n + 1) * sizeof(char *));
            (*items)[n++] = xstrdup(L.v[i]);
        }
        lines_free(&L);
        return n;
    }
    DIR *d = opendir(lib_dir());
    if (!d) return 0;
    struct dirent *e;
    while ((e = readdir(d))) {
        size_t len = strlen(e->d_name);
        if (len > 7 && strcmp(e->d_name + len - 7, "_UI.dll") == 0) {
            *items = realloc(*items, (n + 1) * sizeof(char *));
            (*items)[n++] = strndup(e->d_name, len - 7);
        }
    }
    closedir(d);
    qsort(*items, n, sizeof **items, cmpstr);
    return n;
}

EXPORT int GetItemCount(void)
{
    char **it;
    int n = item_list(&it);
    for (int i = 0; i < n; i++) free(it[i]);
    free(it);
    return n;
}

EXPORT int GetItemIdent(int itemNo, wch *itemIdent)
{
    char **it;
    int n = item_list(&it), r = -1;
    if (itemNo >= 0 && itemNo < n) { it[itemNo][strcspn(it[itemNo], ",")] = 0; u2w(it[itemNo], itemIdent, SMALLCAP); r = 0; }
    else u2w("", itemIdent, 0);
    for (int i = 0; i < n; i++) free(it[i]);
    free(it);
    return r;
}

/* Group of an item (the number after a comma in items.txt, else 0); -1 for no such item. */
EXPORT int GetItemGroup(int itemNo)
{
    char **it;
    int n = item_list(&it), r = -1;
    if (itemNo >= 0 && itemNo < n) { char *c = strchr(it[itemNo], ','); r = c ? atoi(c + 1) : 0; }
    for (int i = 0; i < n; i++) free(it[i]);
    free(it);
    return r;
}

/* ---------------------------------------------------------------- accounts and access control (sign-in stand-in) */

static char *acc_path(char *p) { return dpath(p, "accounts.txt"); }

/* Level of a user whose password matches, or -1: nobody is let in without an account. */
static int check_user(const char *user, const char *password)
{
    char p[PATHMAX], key[512];
    snprintf(key, sizeof key, "user:%s", user ? user : "");
    char *v = kv_get(acc_path(p), key);
    if (!v) return -1;
    char *comma = strchr(v, ',');
    int level = (int)strtol(v, NULL, 10);
    int ok = comma && strcmp(comma + 1, password ? password : "") == 0;
    free(v);
    return ok ? level : -1;
}

EXPORT int UserLogin(const wch *userName, const wch *password)
{
    char *u = w2u(userName), *pw = w2u(password);
    int level = check_user(u, pw), r = -1;
    if (level >= 0) {
        state_set_str("loginUser", u);
        state_set_int("loginLevel", level);
        r = 0;
    }
    free(u); free(pw);
    return r;
}

EXPORT int UserLogout(void)
{
    state_set_str("loginUser", NULL);
    state_set_str("loginLevel", NULL);
    return 0;
}

/* Name of the user logged in ("" and -1 when nobody is); returns the user's level. */
EXPORT int GetUserLoginInfo(wch *userName, int size)
{
    char *u = state_str("loginUser");
    u2w(u ? u : "", userName, size - 1);
    int r = u ? state_int("loginLevel", -1) : -1;
    free(u);
    return r;
}

/* Whether the user logged in may use function: 0 yes, -1 no. A function without an access entry
 * (or with mask 0) is open to all; else it needs a logged-in user whose level bit is set in the
 * mask (bit 0 Administrator, bit 1 Supervisor, bit 2 Operator). */
EXPORT int CheckAccessControl(const wch *functionName)
{
    char p[PATHMAX], key[1024], *f = w2u(functionName);
    snprintf(key, sizeof key, "access:%s", f ? f : "");
    free(f);
    char *v = kv_get(acc_path(p), key);
    if (!v) return 0;
    int mask = (int)strtol(v, NULL, 0);
    free(v);
    if (mask == 0) return 0;
    char *u = state_str("loginUser");
    int level = u ? state_int("loginLevel", -1) : -1;
    free(u);
    return (level >= 0 && (mask & (1 << level))) ? 0 : -1;
}

/* Changes need an administrator's (level 0) name and password. */
static int admin_ok(const wch *user, const wch *password)
{
    char *u = w2u(user), *pw = w2u(password);
    int level = check_user(u, pw);
    free(u); free(pw);
    return level == 0;
}

EXPORT int SetAccessControl(const wch *user, const wch *password, const wch *functionName, int mask)
{
    char p[PATHMAX], key[1024], v[32], *f;
    if (!admin_ok(user, password)) return -1;
    f = w2u(functionName);
    snprintf(key, sizeof key, "access:%s", f ? f : "");
    free(f);
    snprintf(v, sizeof v, "%d", mask);
    return kv_set(acc_path(p), key, v);
}

EXPORT int SetUserAccount(const wch *user, const wch *password, const wch *accountName, int level, const wch *accountPassword)
{
    char p[PATHMAX], key[512], *n, *ap, *v;
    if (!admin_ok(user, password)) return -1;
    n = w2u(accountName); ap = w2u(accountPassword);
    /* The password policy: a password shorter than security parameter passwordMinLength is refused. */
    char *ml = kv_get(acc_path(p), "security:passwordMinLength");
    int minLen = ml ? atoi(ml) : 0, len = 0;
    free(ml);
    for (const char *c = ap ? ap : ""; *c; c++) len += (*c & 0xC0) != 0x80;
    if (len < minLen) { free(n); free(ap); return -1; }
    snprintf(key, sizeof key, "user:%s", n ? n : "");
    v = malloc(strlen(ap ? ap : "") + 16);
    sprintf(v, "%d,%s", level, ap ? ap : "");
    int r = kv_set(acc_path(p), key, v);
    free(n); free(ap); free(v);
    return r;
}

EXPORT int DeleteUserAccount(const wch *user, const wch *password, const wch *accountName)
{
    char p[PATHMAX], key[512], *n;
    if (!admin_ok(user, password)) return -1;
    n = w2u(accountName);
    snprintf(key, sizeof key, "user:%s", n ? n : "");
    free(n);
    return kv_set(acc_path(p), key, NULL);
}

/* Accounts as "name=level,password" lines into list (size characters). */
EXPORT int GetUserAccountList(const wch *user, const wch *password, wch *list, int size)
{
    char p[PATHMAX];
    Lines L;
    if (!admin_ok(user, password)) { u2w("", list, 0); return -1; }
    lock();
    lines_read(acc_path(p), &L);
    unlock();
    size_t cap = 1;
    for (int i = 0; i < L.n; i++) cap += strlen(L.v[i]) + 2;
    char *out = calloc(cap, 1);
    int n = 0;
    for (int i = 0; i < L.n; i++) {
        if (strncmp(L.v[i], "user:", 5) != 0) continue;
        int e = split_at(L.v[i]);
        if (e < 0) continue;
        char *name = unescape(L.v[i] + 5, e - 5);
        strcat(out, name);
        strcat(out, "=");
        char *value = unescape(L.v[i] + e + 1, strlen(L.v[i] + e + 1));
        strcat(out, value);
        strcat(out, "\n");
        free(name); free(value);
        n++;
    }
    u2w(out, list, size - 1);
    free(out);
    lines_free(&L);
    return n;
}

/* Access entries as "function=mask" lines. */
EXPORT int GetAccessControlList(const wch *user, const wch *password, wch *list, int size)
{
    char p[PATHMAX];
    Lines L;
    if (!admin_ok(user, password)) { u2w("", list, 0); return -1; }
    lock();
    lines_read(acc_path(p), &L);
    unlock();
    size_t cap = 1;
    for (int i = 0; i < L.n; i++) cap += strlen(L.v[i]) + 2;
    char *out = calloc(cap, 1);
    int n = 0;
    for (int i = 0; i < L.n; i++) {
        if (strncmp(L.v[i], "access:", 7) != 0) continue;
        int e = split_at(L.v[i]);
        if (e < 0) continue;
        char *name = unescape(L.v[i] + 7, e - 7);
        strcat(out, name);
        strcat(out, "=");
        strcat(out, L.v[i] + e + 1);
        strcat(out, "\n");
        free(name);
        n++;
    }
    u2w(out, list, size - 1);
    free(out);
    lines_free(&L);
    return n;
}

EXPORT int GetSecurityParameter(const wch *user, const wch *password, const wch *ident, wch *value, int size)
{
    char p[PATHMAX], key[512], *i;
    if (!admin_ok(user, password)) { u2w("", value, 0); return -1; }
    i = w2u(ident);
    snprintf(key, sizeof key, "security:%s", i ? i : "");
    free(i);
    return get_file_str(acc_path(p), key, value, size);
}

EXPORT int SetSecurityParameter(const wch *user, const wch *password, const wch *ident, const wch *value)
{
    char p[PATHMAX], key[512], *i;
    if (!admin_ok(user, password)) return -1;
    i = w2u(ident);
    snprintf(key, sizeof key, "security:%s", i ? i : "");
    free(i);
    return set_file_str(acc_path(p), key, value);
}

/* Security data (accounts, access control, parameters) to and from a file; "" is the host's own. */
EXPORT int SaveSecurityData(const wch *user, const wch *password, const wch *fileName)
{
    char p[PATHMAX], *fn, *lp;
    if (!admin_ok(user, password)) return -1;
    fn = w2u(fileName);
    if (!fn || !*fn) { free(fn); return 0; }
    lp = local_path(fn);
    int r = copy_file(acc_path(p), lp);
    free(fn); free(lp);
    return r == 0 ? 0 : -1;
}

EXPORT int LoadSecurityData(const wch *user, const wch *password, const wch *fileName)
{
    char p[PATHMAX], *fn, *lp;
    if (!admin_ok(user, password)) return -1;
    fn = w2u(fileName);
    lp = local_path(fn ? fn : "");
    int r = file_exists(lp) ? copy_file(lp, acc_path(p)) : -1;
    free(fn); free(lp);
    return r == 0 ? 0 : -1;
}

/* mode bits: 1 the user accounts, 2 the access control, 4 the other security settings. */
EXPORT int ClearSecurityData(const wch *user, const wch *password, int mode)
{
    char p[PATHMAX];
    Lines L, K = {0};
    if (!admin_ok(user, password)) return -1;
    lock();
    lines_read(acc_path(p), &L);
    for (int i = 0; i < L.n; i++) {
        const char *s = L.v[i];
        if ((mode & 1) && !strncmp(s, "user:", 5)) continue;
        if ((mode & 2) && !strncmp(s, "access:", 7)) continue;
        if ((mode & 4) && !strncmp(s, "security:", 9)) continue;
        lines_add(&K, s);
    }
    lines_write(p, &K);
    unlock();
    lines_free(&L);
    lines_free(&K);
    return 0;
}

/* ---------------------------------------------------------------- expressions (Calculate) */

typedef struct { const char *s; int err; } Expr;
static double ex_sum(Expr *e);

static void ex_ws(Expr *e) { while (*e->s == ' ' || *e->s == '\t') e->s++; }

static double ex_atom(Expr *e)
{
    ex_ws(e);
    if (*e->s == '(') {
        e->s++;
        double v = ex_sum(e);
        ex_ws(e);
        if (*e->s == ')') e->s++; else e->err = 1;
        return v;
    }
    if (*e->s == '-') { e->s++; return -ex_atom(e); }
    if (*e->s == '+') { e->s++; return ex_atom(e); }
    if (isalpha((unsigned char)*e->s)) {
        char name[32];
        int n = 0;
        while (isalnum((unsigned char)*e->s) && n < 31) name[n++] = (char)toupper((unsigned char)*e->s++);
        name[n] = 0;
        ex_ws(e);
        if (*e->s != '(') { e->err = 1; return 0; }
        e->s++;
        double a = ex_sum(e), b = 0;
        ex_ws(e);
        if (*e->s == ',') { e->s++; b = ex_sum(e); ex_ws(e); }
        if (*e->s == ')') e->s++; else e->err = 1;
        if (!strcmp(name, "ABS")) return fabs(a);
        if (!strcmp(name, "SQRT")) return sqrt(a);
        if (!strcmp(name, "SIN")) return sin(a * M_PI / 180);
        if (!strcmp(name, "COS")) return cos(a * M_PI / 180);
        if (!strcmp(name, "ATAN")) return b != 0 || a == 0 ? atan2(a, b) * 180 / M_PI : atan(a) * 180 / M_PI;
        if (!strcmp(name, "MAX")) return a > b ? a : b;
        if (!strcmp(name, "MIN")) return a < b ? a : b;
        if (!strcmp(name, "INT")) return floor(a);
        if (!strcmp(name, "MOD")) return b != 0 ? fmod(a, b) : (e->err = 1, 0);
        e->err = 1;
        return 0;
    }
    char *end;
    double v = strtod(e->s, &end);
    if (end == e->s) e->err = 1;
    e->s = end;
    return v;
}

static double ex_pow(Expr *e)
{
    double v = ex_atom(e);
    ex_ws(e);
    if (*e->s == '^') { e->s++; v = pow(v, ex_pow(e)); }
    return v;
}

static double ex_prod(Expr *e)
{
    double v = ex_pow(e);
    for (;;) {
        ex_ws(e);
        if (*e->s == '*') { e->s++; v *= ex_pow(e); }
        else if (*e->s == '/') { e->s++; double d = ex_pow(e); if (d == 0) e->err = 1; else v /= d; }
        else return v;
    }
}

static double ex_sum(Expr *e)
{
    double v = ex_prod(e);
    for (;;) {
        ex_ws(e);
        if (*e->s == '+') { e->s++; v += ex_prod(e); }
        else if (*e->s == '-') { e->s++; v -= ex_prod(e); }
        else return v;
    }
}

/* Arithmetic on numbers: + - * / ^, parentheses and ABS SQRT SIN COS ATAN MAX MIN INT MOD
 * (angles in degrees). 0 and the value in *result when the whole text is an expression. */
EXPORT int Calculate(char *expression, int option, double *result)
{
    char *s = vbstr(expression);
    (void)option;
    Expr e = {s ? s : "", 0};
    double v = ex_sum(&e);
    ex_ws(&e);
    int ok = !e.err && *e.s == 0 && s && *s;
    free(s);
    if (!ok) return -1;
    *result = v;
    return 0;
}

/* ---------------------------------------------------------------- Macro_UI, FH-Driver */

/* The macro engine is the controller's and is not rebuilt: of a command line only the command
 * SetGlobalData "<ident>" "<value>" is carried out (-1, VB's True: 023 takes 0 as a failure);
 * any other gives 0. The command line is
 * read as UTF-8, as 023 passes it (Declare Unicode); 050 declares it with CharSet.Unicode but
 * never calls it. */
EXPORT void *Macro_CreateMacro_UI(int coreRANo) { (void)coreRANo; static int h; return &h; }
EXPORT int Macro_DirectExecute(void *hMacro, char *commandLine)
{
    char *c = vbstr(commandLine), ident[1024], value[4096], p[PATHMAX];
    int r = 0;
    (void)hMacro;
    if (c && sscanf(c, " SetGlobalData \"%1023[^\"]\" \"%4095[^\"]\"", ident, value) == 2)
        r = kv_set(dpath(p, "global.txt"), ident, value) == 0 ? -1 : 0;
    free(c);
    return r;
}

/* Device registers of the camera driver: kept in hw.txt, read back as written (0 if never). */
EXPORT int ReadDwordData(int driver, int kind, uint32_t offset)
{
    char p[PATHMAX], key[64];
    snprintf(key, sizeof key, "%d/%d/%u", driver, kind, offset);
    return kv_get_int(dpath(p, "hw.txt"), key, 0);
}

EXPORT int WriteDwordData(int driver, int kind, uint32_t offset, uint32_t data)
{
    char p[PATHMAX], key[64];
    snprintf(key, sizeof key, "%d/%d/%u", driver, kind, offset);
    return kv_set_int(dpath(p, "hw.txt"), key, (int)data) == 0 ? 0 : -1;
}

/* Parallel I/O ports: kept in state.txt as port:<ident>/<no>, read back as written. */
EXPORT int GetPort(const wch *ident, int portNo)
{
    char key[512], *i = w2u(ident);
    snprintf(key, sizeof key, "port:%s/%d", i ? i : "", portNo);
    free(i);
    return state_int(key, 0);
}

EXPORT int PutPort(const wch *ident, int portNo, int value)
{
    char key[512], *i = w2u(ident);
    snprintf(key, sizeof key, "port:%s/%d", i ? i : "", portNo);
    free(i);
    return state_set_int(key, value) == 0 ? 0 : -1;
}

/* ---------------------------------------------------------------- Windows: INI files */

static Lines ini_read(const char *file)
{
    Lines L;
    char *lp = local_path(file);
    lines_read(lp, &L);
    free(lp);
    return L;
}

static int ini_is_section(const char *line, const char *name)
{
    const char *s = line;
    while (*s == ' ' || *s == '\t') s++;
    if (*s != '[') return 0;
    const char *e = strchr(s, ']');
    if (!e) return 0;
    if (!name) return 1;
    return (size_t)(e - s - 1) == strlen(name) && strncasecmp(s + 1, name, e - s - 1) == 0;
}

/* Key of a "key=value" line (trimmed) into k; 0 when the line has none. */
static int ini_key(const char *line, char *k, size_t n)
{
    const char *eq = strchr(line, '=');
    if (!eq || line[0] == ';' || line[0] == '[') return 0;
    const char *s = line;
    while (*s == ' ' || *s == '\t') s++;
    size_t len = eq - s;
    while (len && (s[len - 1] == ' ' || s[len - 1] == '\t')) len--;
    if (len >= n) len = n - 1;
    memcpy(k, s, len);
    k[len] = 0;
    return 1;
}

/* Writes a list of null-terminated strings ending in an extra null (as Windows does). */
static int put_multi(char **items, int n, char *out, int size)
{
    int used = 0;
    if (size < 2) { if (size > 0) out[0] = 0; return 0; }
    for (int i = 0; i < n; i++) {
        int len = (int)strlen(items[i]);
        if (used + len + 2 > size) break;
        memcpy(out + used, items[i], len + 1);
        used += len + 1;
    }
    out[used] = 0;
    return used;
}

/* GetPrivateProfileString in UTF-8: the value (or default), section names (app NULL), or key
 * names (key NULL). Returns the characters copied. */
static int ini_get(const char *app, const char *key, const char *def, char *out, int size, const char *file)
{
    Lines L = ini_read(file);
    char *items[1024];
    int n = 0, in = 0, r;
    const char *val = NULL;
    char k[1024];
    for (int i = 0; i < L.n; i++) {
        const char *line = L.v[i];
        if (ini_is_section(line, NULL)) {
            if (!app && n < 1024) {
                const char *s = strchr(line, '[') + 1;
                items[n++] = strndup(s, strchr(s, ']') - s);
            }
            in = app && ini_is_section(line, app);
            continue;
        }
        if (!in || !ini_key(line, k, sizeof k)) continue;
        if (!key) { if (n < 1024) items[n++] = xstrdup(k); }
        else if (!val && strcasecmp(k, key) == 0) val = strchr(line, '=') + 1;
    }
    if (!app || !key) r = put_multi(items, n, out, size);
    else {
        const char *v = val ? val : (def ? def : "");
        while (*v == ' ' || *v == '\t') v++;
        char *copy = xstrdup(v);
        size_t len = strlen(copy);
        while (len && (copy[len - 1] == ' ' || copy[len - 1] == '\t')) copy[--len] = 0;
        if (len >= 2 && (copy[0] == '"' || copy[0] == '\'') && copy[len - 1] == copy[0]) { copy[len - 1] = 0; memmove(copy, copy + 1, len - 1); }
        r = u2a(copy, out, size);
        free(copy);
    }
    for (int i = 0; i < n; i++) free(items[i]);
    lines_free(&L);
    return r;
}

/* WritePrivateProfileString in UTF-8: key NULL removes the section, value NULL the key. */
static int ini_set(const char *app, const char *key, const char *value, const char *file)
{
    if (!app || !file) return 0;
    char *lp = local_path(file);
    Lines L, O = {0};
    lines_read(lp, &L);
    int in = 0, found_sec = 0, done = 0;
    char k[1024], *line = NULL;
    for (int i = 0; i < L.n; i++) {
        const char *s = L.v[i];
        if (ini_is_section(s, NULL)) {
            if (in && !done && key && value) {
                line = malloc(strlen(key) + strlen(value) + 2);
                sprintf(line, "%s=%s", key, value);
                /* before the blank lines that end the section */
                int j = O.n;
                while (j > 0 && O.v[j - 1][0] == 0) j--;
                lines_add(&O, "");
                memmove(&O.v[j + 1], &O.v[j], (O.n - 1 - j) * sizeof(char *));
                O.v[j] = line;
                done = 1;
            }
            in = ini_is_section(s, app);
            if (in) found_sec = 1;
            if (in && !key) continue;
        } else if (in) {
            if (!key) continue;
            if (ini_key(s, k, sizeof k) && strcasecmp(k, key) == 0) {
                if (!done && value) {
                    line = malloc(strlen(key) + strlen(value) + 2);
                    sprintf(line, "%s=%s", key, value);
                    lines_add(&O, line);
                    free(line);
                }
                done = 1;
                continue;
            }
        }
        lines_add(&O, s);
    }
    if (key && value && !done) {
        if (!found_sec) {
            line = malloc(strlen(app) + 3);
            sprintf(line, "[%s]", app);
            lines_add(&O, line);
            free(line);
        }
        line = malloc(strlen(key) + strlen(value) + 2);
        sprintf(line, "%s=%s", key, value);
        lines_add(&O, line);
        free(line);
    }
    char *slash = strrchr(lp, '/');
    if (slash && slash != lp) { *slash = 0; mkdirs(lp); *slash = '/'; }
    int r = lines_write(lp, &O) == 0;
    free(lp);
    lines_free(&L);
    lines_free(&O);
    return r;
}

/* The A calls take UTF-8 (a VB Declare's strings, see vbstr); out is a ByVal String, Byte() or
 * StringBuilder buffer of size bytes. */
EXPORT int GetPrivateProfileStringA(char *app, char *key, char *def, char *out, int size, char *file)
{
    char *a = vbstr(app), *k = vbstr(key), *d = vbstr(def), *f = vbstr(file);
    int r = ini_get(a, k, d, out, size, f);
    free(a); free(k); free(d); free(f);
    return r;
}

EXPORT int WritePrivateProfileStringA(char *app, char *key, char *value, char *file)
{
    char *a = vbstr(app), *k = vbstr(key), *v = vbstr(value), *f = vbstr(file);
    int r = ini_set(a, k, v, f);
    free(a); free(k); free(v); free(f);
    return r;
}

EXPORT int GetPrivateProfileSectionNamesA(char *out, int size, char *file)
{
    char *f = vbstr(file);
    int r = ini_get(NULL, NULL, NULL, out, size, f);
    free(f);
    return r;
}

/* The W calls are reached by Declare Unicode: the strings come as UTF-8 (see vbstr), the
 * StringBuilder out as UTF-16 of size characters. */
EXPORT int GetPrivateProfileStringW(char *app, char *key, char *def, wch *out, int size, char *file)
{
    char *a = vbstr(app), *k = vbstr(key), *d = vbstr(def), *f = vbstr(file);
    char *buf = malloc((size_t)(size > 0 ? size : 1) * 3 + 1);
    int n = ini_get(a, k, d, buf, size * 3, f);
    int r = 0;
    if (a && k) r = u2w(buf, out, size - 1);
    else {
        /* a list of names: each null-terminated, ending in an extra null */
        int pos = 0;
        for (int i = 0; i < n && buf[i]; i += (int)strlen(buf + i) + 1) {
            if (pos + 2 >= size) break;
            pos += u2w(buf + i, out + pos, size - pos - 2) + 1;
        }
        if (size > 0) out[pos] = 0;
        r = pos;
    }
    free(a); free(k); free(d); free(f); free(buf);
    return r;
}

EXPORT int WritePrivateProfileStringW(char *app, char *key, char *value, char *file)
{
    return WritePrivateProfileStringA(app, key, value, file);
}

/* ---------------------------------------------------------------- Windows: other calls on the paths */

/* Debug output goes to stderr. */
EXPORT void OutputDebugString(char *s)
{
    char *t = vbstr(s);
    if (t) fprintf(stderr, "%s\n", t);
    free(t);
}

/* Free and total space of the disk that holds the folder (UTF-16 path). */
EXPORT int GetDiskFreeSpaceEx(const wch *dir, int64_t *freeAvail, int64_t *total, int64_t *totalFree)
{
    char *d = w2u(dir), *lp = local_path(d ? d : "/");
    struct statvfs st;
    int ok = statvfs(*lp ? lp : "/", &st) == 0;
    free(d); free(lp);
    if (!ok) return 0;
    if (freeAvail) *freeAvail = (int64_t)st.f_bavail * st.f_frsize;
    if (total) *total = (int64_t)st.f_blocks * st.f_frsize;
    if (totalFree) *totalFree = (int64_t)st.f_bfree * st.f_frsize;
    return 1;
}

/* DRIVE_FIXED (3) for a folder that exists, DRIVE_NO_ROOT_DIR (1) otherwise. */
EXPORT int64_t GetDriveTypeA(const char *drive)
{
    char *lp = local_path(drive ? drive : "");
    int64_t r = dir_exists(lp) ? 3 : 1;
    free(lp);
    return r;
}

/* No devices to open here. */
EXPORT void *CreateFile(const char *name, int access, int share, void *sa, int disp, int flags, void *tmpl)
{
    (void)name; (void)access; (void)share; (void)sa; (void)disp; (void)flags; (void)tmpl;
    return (void *)(intptr_t)-1;
}
EXPORT int CloseHandle(void *h) { (void)h; return 1; }
EXPORT int DeviceIoControl(void *h, int code, void *in, int inSize, void *out, int outSize, int *returned, void *ov)
{
    (void)h; (void)code; (void)in; (void)inSize; (void)out; (void)outSize; (void)ov;
    if (returned) *returned = 0;
    return 0;
}

/* Calls that only tune Windows: nothing to do here. */
EXPORT void DisableProcessWindowsGhosting(void) {}
EXPORT int LockWindowUpdate(void *h) { (void)h; return 1; }
EXPORT int SetWindowPos(void *h, void *after, int x, int y, int cx, int cy, unsigned flags) { (void)h; (void)after; (void)x; (void)y; (void)cx; (void)cy; (void)flags; return 1; }
EXPORT int AttachThreadInput(int idAttach, int idAttachTo, int attach) { (void)idAttach; (void)idAttachTo; (void)attach; return 1; }
EXPORT void *GetForegroundWindow(void) { return NULL; }
EXPORT int GetWindowThreadProcessId(void *h, int *pid) { (void)h; if (pid) *pid = 0; return 0; }
EXPORT int GetSystemMetrics(int index) { (void)index; return 0; }
EXPORT int SendMessage(void *h, int msg, int w, int l) { (void)h; (void)msg; (void)w; (void)l; return 0; }
/* 104's editor posts a key press to pick the first item of its context menu as Windows opens it; Mono's menus open
 * their own way: nothing to do. */
EXPORT int PostMessageW(void *h, unsigned msg, intptr_t w, intptr_t l) { (void)h; (void)msg; (void)w; (void)l; return 1; }
EXPORT int GetScrollInfo(void *h, int bar, void *si) { (void)h; (void)bar; (void)si; return 0; }
EXPORT int SetScrollInfo(void *h, int bar, void *si, int redraw) { (void)h; (void)bar; (void)si; (void)redraw; return 0; }
EXPORT intptr_t GetWindowLong(void *h, int index) { (void)h; (void)index; return 0; }
EXPORT intptr_t SetWindowLong(void *h, int index, intptr_t v) { (void)h; (void)index; (void)v; return 0; }
EXPORT void keybd_event(uint8_t vk, uint8_t scan, int flags, int extra) { (void)vk; (void)scan; (void)flags; (void)extra; }
EXPORT int SipShowIM(int flags) { (void)flags; return 1; }
