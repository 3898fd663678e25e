/*
 * Stand-in for Windows drive paths under Mono (see README).
 *
 * The program names files as "c:\flinkneo\x", "C:\flinkneo\x" or "<folder>\log\x". Mono keeps "\"
 * and "c:" as plain name characters, so this small library, loaded with LD_PRELOAD, rewrites the
 * path arguments of the libc calls that Mono and libgdiplus make: every "\" becomes "/", and a
 * drive "X:" at the start of the path, or just after a "/" (Mono makes relative paths absolute
 * first), becomes "$WINROOT/x". mkdir also creates the missing parents of a mapped path. Paths
 * without "\" and without a drive are passed on unchanged.
 *
 * Mono keeps such a mapped name as one entry of the working folder ("/cwd/c:\flinkneo\x"), and
 * the VB runtime looks a file up again by listing its folder (FileSystem.GetLongPath). So when a
 * thread has just looked at a mapped path, a listing of the folder Mono thinks holds it also
 * yields that one name, after the real entries.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <dirent.h>
#include <unistd.h>
#include <utime.h>
#include <sys/time.h>
#include <pthread.h>

#define BUF (PATH_MAX * 2)

static int is_drive(const char *p)
{
    return ((p[0] >= 'a' && p[0] <= 'z') || (p[0] >= 'A' && p[0] <= 'Z')) && p[1] == ':' &&
           (p[2] == '/' || p[2] == '\\' || p[2] == '\0');
}

static __thread char last_path[BUF]; /* the last absolute path this thread had mapped */

/* Returns path itself when nothing is to be mapped, otherwise buf holding the mapped path. */
static const char *map(const char *path, char *buf)
{
    const char *root = getenv("WINROOT");
    const char *drive = NULL;
    size_t n;
    if (path == NULL || root == NULL || *root == '\0')
        return path;
    if (strchr(path, '\\') == NULL && strchr(path, ':') == NULL)
        return path;
    if (is_drive(path)) {
        drive = path;
    } else {
        for (const char *p = path; *p; p++)
            if ((*p == '/' || *p == '\\') && is_drive(p + 1))
                drive = p + 1; /* the last drive wins: Mono puts the working folder before it */
    }
    if (drive != NULL) {
        n = (size_t)snprintf(buf, BUF, "%s/%c%s", root, (drive[0] | 0x20), drive + 2);
    } else {
        n = (size_t)snprintf(buf, BUF, "%s", path);
    }
    if (n >= BUF)
        return path;
    if (path[0] == '/' && strlen(path) < BUF)
        strcpy(last_path, path);
    for (char *p = buf; *p; p++)
        if (*p == '\\')
            *p = '/';
    return buf;
}

#define REAL(name) static __typeof__(name) *real_##name; \
    if (!real_##name) real_##name = (__typeof__(name) *)dlsym(RTLD_NEXT, #name)

static int make_parents(const char *mapped)
{
    char tmp[BUF];
    REAL(mkdir);
    snprintf(tmp, sizeof tmp, "%s", mapped);
    for (char *p = tmp + 1; *p; p++) {
        if (*p == '/') {
            *p = '\0';
            if (real_mkdir(tmp, 0777) != 0 && errno != EEXIST)
                return -1;
            *p = '/';
        }
    }
    return 0;
}

int mkdir(const char *path, mode_t mode)
{
    char b[BUF];
    const char *m = map(path, b);
    REAL(mkdir);
    if (m != path)
        make_parents(m);
    return real_mkdir(m, mode);
}

int mkdirat(int fd, const char *path, mode_t mode)
{
    char b[BUF];
    const char *m = map(path, b);
    REAL(mkdirat);
    if (m != path)
        make_parents(m);
    return real_mkdirat(fd, m, mode);
}

#define OPENLIKE(name) \
    int name(const char *path, int flags, ...) \
    { \
        char b[BUF]; \
        mode_t mode = 0; \
        REAL(name); \
        if (flags & (O_CREAT | O_TMPFILE)) { \
            va_list ap; va_start(ap, flags); mode = va_arg(ap, mode_t); va_end(ap); \
        } \
        return real_##name(map(path, b), flags, mode); \
    }
OPENLIKE(open)
OPENLIKE(open64)

#define OPENATLIKE(name) \
    int name(int fd, const char *path, int flags, ...) \
    { \
        char b[BUF]; \
        mode_t mode = 0; \
        REAL(name); \
        if (flags & (O_CREAT | O_TMPFILE)) { \
            va_list ap; va_start(ap, flags); mode = va_arg(ap, mode_t); va_end(ap); \
        } \
        return real_##name(fd, map(path, b), flags, mode); \
    }
OPENATLIKE(openat)
OPENATLIKE(openat64)

int __open_2(const char *path, int flags) { char b[BUF]; REAL(__open_2); return real___open_2(map(path, b), flags); }
int __open64_2(const char *path, int flags) { char b[BUF]; REAL(__open64_2); return real___open64_2(map(path, b), flags); }
int creat(const char *path, mode_t mode) { char b[BUF]; REAL(creat); return real_creat(map(path, b), mode); }
int creat64(const char *path, mode_t mode) { char b[BUF]; REAL(creat64); return real_creat64(map(path, b), mode); }
FILE *fopen(const char *path, const char *m) { char b[BUF]; REAL(fopen); return real_fopen(map(path, b), m); }
FILE *fopen64(const char *path, const char *m) { char b[BUF]; REAL(fopen64); return real_fopen64(map(path, b), m); }
FILE *freopen(const char *path, const char *m, FILE *f) { char b[BUF]; REAL(freopen); return real_freopen(map(path, b), m, f); }

int stat(const char *path, struct stat *st) { char b[BUF]; REAL(stat); return real_stat(map(path, b), st); }
int lstat(const char *path, struct stat *st) { char b[BUF]; REAL(lstat); return real_lstat(map(path, b), st); }
int stat64(const char *path, struct stat64 *st) { char b[BUF]; REAL(stat64); return real_stat64(map(path, b), st); }
int lstat64(const char *path, struct stat64 *st) { char b[BUF]; REAL(lstat64); return real_lstat64(map(path, b), st); }
int fstatat(int fd, const char *path, struct stat *st, int fl) { char b[BUF]; REAL(fstatat); return real_fstatat(fd, map(path, b), st, fl); }
int fstatat64(int fd, const char *path, struct stat64 *st, int fl) { char b[BUF]; REAL(fstatat64); return real_fstatat64(fd, map(path, b), st, fl); }
int __xstat(int v, const char *path, struct stat *st) { char b[BUF]; REAL(__xstat); return real___xstat(v, map(path, b), st); }
int __lxstat(int v, const char *path, struct stat *st) { char b[BUF]; REAL(__lxstat); return real___lxstat(v, map(path, b), st); }
int __xstat64(int v, const char *path, struct stat64 *st) { char b[BUF]; REAL(__xstat64); return real___xstat64(v, map(path, b), st); }
int __lxstat64(int v, const char *path, struct stat64 *st) { char b[BUF]; REAL(__lxstat64); return real___lxstat64(v, map(path, b), st); }
int statx(int fd, const char *path, int fl, unsigned int mask, struct statx *st) { char b[BUF]; REAL(statx); return real_statx(fd, map(path, b), fl, mask, st); }

int access(const char *path, int mode) { char b[BUF]; REAL(access); return real_access(map(path, b), mode); }
int euidaccess(const char *path, int mode) { char b[BUF]; REAL(euidaccess); return real_euidaccess(map(path, b), mode); }
int faccessat(int fd, const char *path, int mode, int fl) { char b[BUF]; REAL(faccessat); return real_faccessat(fd, map(path, b), mode, fl); }
int rmdir(const char *path) { char b[BUF]; REAL(rmdir); return real_rmdir(map(path, b)); }
int unlink(const char *path) { char b[BUF]; REAL(unlink); return real_unlink(map(path, b)); }
int unlinkat(int fd, const char *path, int fl) { char b[BUF]; REAL(unlinkat); return real_unlinkat(fd, map(path, b), fl); }
int rename(const char *a, const char *z) { char b1[BUF], b2[BUF]; REAL(rename); return real_rename(map(a, b1), map(z, b2)); }
int renameat(int fa, const char *a, int fz, const char *z) { char b1[BUF], b2[BUF]; REAL(renameat); return real_renameat(fa, map(a, b1), fz, map(z, b2)); }
int link(const char *a, const char *z) { char b1[BUF], b2[BUF]; REAL(link); return real_link(map(a, b1), map(z, b2)); }
int symlink(const char *a, const char *z) { char b1[BUF], b2[BUF]; REAL(symlink); return real_symlink(map(a, b1), map(z, b2)); }
ssize_t readlink(const char *path, char *out, size_t n) { char b[BUF]; REAL(readlink); return real_readlink(map(path, b), out, n); }
char *realpath(const char *path, char *out) { char b[BUF]; REAL(realpath); return real_realpath(map(path, b), out); }
int chdir(const char *path) { char b[BUF]; REAL(chdir); return real_chdir(map(path, b)); }
int chmod(const char *path, mode_t mode) { char b[BUF]; REAL(chmod); return real_chmod(map(path, b), mode); }
int truncate(const char *path, off_t len) { char b[BUF]; REAL(truncate); return real_truncate(map(path, b), len); }
int utime(const char *path, const struct utimbuf *t) { char b[BUF]; REAL(utime); return real_utime(map(path, b), t); }
int utimes(const char *path, const struct timeval t[2]) { char b[BUF]; REAL(utimes); return real_utimes(map(path, b), t); }
int utimensat(int fd, const char *path, const struct timespec t[2], int fl) { char b[BUF]; REAL(utimensat); return real_utimensat(fd, map(path, b), t, fl); }
int execve(const char *path, char *const argv[], char *const envp[]) { char b[BUF]; REAL(execve); return real_execve(map(path, b), argv, envp); }
int execv(const char *path, char *const argv[]) { char b[BUF]; REAL(execv); return real_execv(map(path, b), argv); }

/* Listings: remember which folder each open listing reads, to add the last mapped name. */
struct listing { DIR *dir; char path[BUF]; int done; };
static struct listing listings[32];
static pthread_mutex_t lock = PTHREAD_MUTEX_INITIALIZER;

DIR *opendir(const char *path)
{
    char b[BUF];
    DIR *d;
    REAL(opendir);
    d = real_opendir(map(path, b));
    if (d != NULL && path[0] == '/' && strlen(path) < BUF) {
        pthread_mutex_lock(&lock);
        for (int i = 0; i < 32; i++)
            if (listings[i].dir == NULL) {
                listings[i].dir = d;
                strcpy(listings[i].path, path);
                listings[i].done = 0;
                break;
            }
        pthread_mutex_unlock(&lock);
    }
    return d;
}

int closedir(DIR *d)
{
    REAL(closedir);
    pthread_mutex_lock(&lock);
    for (int i = 0; i < 32; i++)
        if (listings[i].dir == d)
            listings[i].dir = NULL;
    pthread_mutex_unlock(&lock);
    return real_closedir(d);
}

/* The entry to add at the end of listing d, or NULL. */
static struct dirent *extra(DIR *d)
{
    static __thread struct dirent ent;
    struct stat st;
    char b[BUF];
    const char *name = NULL;
    size_t n;
    REAL(stat);
    pthread_mutex_lock(&lock);
    for (int i = 0; i < 32; i++) {
        if (listings[i].dir != d || listings[i].done)
            continue;
        listings[i].done = 1;
        n = strlen(listings[i].path);
        while (n > 1 && listings[i].path[n - 1] == '/')
            n--;
        if (strncmp(last_path, listings[i].path, n) == 0 && last_path[n] == '/' &&
            strchr(last_path + n + 1, '/') == NULL && strlen(last_path + n + 1) < sizeof ent.d_name)
            name = last_path + n + 1;
    }
    pthread_mutex_unlock(&lock);
    if (name == NULL || real_stat(map(last_path, b), &st) != 0)
        return NULL;
    memset(&ent, 0, sizeof ent);
    ent.d_ino = st.st_ino;
    ent.d_type = S_ISDIR(st.st_mode) ? DT_DIR : DT_REG;
    strcpy(ent.d_name, name);
    return &ent;
}

int readdir_r(DIR *d, struct dirent *entry, struct dirent **result)
{
    int r;
    struct dirent *e;
    REAL(readdir_r);
    r = real_readdir_r(d, entry, result);
    if (r == 0 && *result == NULL && (e = extra(d)) != NULL) {
        memcpy(entry, e, sizeof *e);
        *result = entry;
    }
    return r;
}

struct dirent *readdir(DIR *d)
{
    struct dirent *e;
    REAL(readdir);
    e = real_readdir(d);
    return e != NULL ? e : extra(d);
}
