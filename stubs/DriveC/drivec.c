/* Stand-in for Windows' drive C: and its "\" separator, preloaded (LD_PRELOAD) into the program.
 * A path naming C:\ (alone or after the current folder that Mono puts before it) is mapped onto the
 * folder that the environment variable RV_DRIVE_C gives, and every "\" onto "/", for the file calls
 * that System.IO and System.Drawing (libgdiplus) make. Other paths pass unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <dirent.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <unistd.h>
#include <utime.h>
#include <sys/time.h>

static const char *map(const char *path, char *buf)
{
    const char *p, *root = getenv("RV_DRIVE_C"), *rest = NULL;
    char *b;
    if (!path) return path;
    for (p = path; *p; p++)
        if ((p == path || p[-1] == '/') && (*p == 'C' || *p == 'c') && p[1] == ':' && (p[2] == '\\' || p[2] == '/')) {
            rest = p + 2;
            break;
        }
    if (rest && root) snprintf(buf, PATH_MAX, "%s%s", root, rest);
    else if (strchr(path, '\\')) snprintf(buf, PATH_MAX, "%s", path);
    else return path;
    for (b = buf; *b; b++)
        if (*b == '\\') *b = '/';
    return buf;
}

#define REAL(name) static __typeof__(name) *real; if (!real) real = dlsym(RTLD_NEXT, #name)

int open(const char *path, int flags, ...)
{
    char buf[PATH_MAX]; va_list a; mode_t mode; REAL(open);
    va_start(a, flags); mode = va_arg(a, mode_t); va_end(a);
    return real(map(path, buf), flags, mode);
}
int open64(const char *path, int flags, ...)
{
    char buf[PATH_MAX]; va_list a; mode_t mode; REAL(open64);
    va_start(a, flags); mode = va_arg(a, mode_t); va_end(a);
    return real(map(path, buf), flags, mode);
}
int openat(int dir, const char *path, int flags, ...)
{
    char buf[PATH_MAX]; va_list a; mode_t mode; REAL(openat);
    va_start(a, flags); mode = va_arg(a, mode_t); va_end(a);
    return real(dir, map(path, buf), flags, mode);
}
FILE *fopen(const char *path, const char *mode) { char buf[PATH_MAX]; REAL(fopen); return real(map(path, buf), mode); }
FILE *fopen64(const char *path, const char *mode) { char buf[PATH_MAX]; REAL(fopen64); return real(map(path, buf), mode); }
int stat(const char *path, struct stat *st) { char buf[PATH_MAX]; REAL(stat); return real(map(path, buf), st); }
int lstat(const char *path, struct stat *st) { char buf[PATH_MAX]; REAL(lstat); return real(map(path, buf), st); }
int stat64(const char *path, struct stat64 *st) { char buf[PATH_MAX]; REAL(stat64); return real(map(path, buf), st); }
int lstat64(const char *path, struct stat64 *st) { char buf[PATH_MAX]; REAL(lstat64); return real(map(path, buf), st); }
int access(const char *path, int mode) { char buf[PATH_MAX]; REAL(access); return real(map(path, buf), mode); }
int mkdir(const char *path, mode_t mode) { char buf[PATH_MAX]; REAL(mkdir); return real(map(path, buf), mode); }
int rmdir(const char *path) { char buf[PATH_MAX]; REAL(rmdir); return real(map(path, buf)); }
int unlink(const char *path) { char buf[PATH_MAX]; REAL(unlink); return real(map(path, buf)); }
int chmod(const char *path, mode_t mode) { char buf[PATH_MAX]; REAL(chmod); return real(map(path, buf), mode); }
int utime(const char *path, const struct utimbuf *t) { char buf[PATH_MAX]; REAL(utime); return real(map(path, buf), t); }
int utimes(const char *path, const struct timeval t[2]) { char buf[PATH_MAX]; REAL(utimes); return real(map(path, buf), t); }
DIR *opendir(const char *path) { char buf[PATH_MAX]; REAL(opendir); return real(map(path, buf)); }
int rename(const char *from, const char *to)
{
    char a[PATH_MAX], b[PATH_MAX]; REAL(rename);
    return real(map(from, a), map(to, b));
}
