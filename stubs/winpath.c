/* Stand-in for the Windows file system: loaded with LD_PRELOAD, it turns every '\' into '/' in the
   paths that Mono's libraries hand to these calls, and its mkdir makes missing parent folders as
   Windows does. Build: gcc -shared -fPIC -o winpath.so winpath.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <fcntl.h>
#include <stdarg.h>
#include <stdio.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <sys/time.h>
#include <utime.h>
#include <dirent.h>
#include <unistd.h>
#include <stdlib.h>

static const char *fix(const char *p, char *buf) {
    if (!p || !strchr(p, '\\')) return p;
    strncpy(buf, p, 4095);
    buf[4095] = 0;
    for (char *c = buf; *c; c++) if (*c == '\\') *c = '/';
    return buf;
}

#define REAL(name) static typeof(name) *real; if (!real) real = dlsym(RTLD_NEXT, #name)
#define WRAP1(ret, name, T1) ret name(const char *p, T1 a) { REAL(name); char b[4096]; return real(fix(p, b), a); }

WRAP1(int, access, int)
WRAP1(int, chmod, mode_t)
WRAP1(FILE *, fopen, const char *)
WRAP1(FILE *, fopen64, const char *)
WRAP1(int, stat, struct stat *)
WRAP1(int, lstat, struct stat *)
WRAP1(int, stat64, struct stat64 *)
WRAP1(int, lstat64, struct stat64 *)
WRAP1(char *, realpath, char *)
WRAP1(int, utime, const struct utimbuf *)
WRAP1(int, utimes, const struct timeval *)

int chdir(const char *p) { REAL(chdir); char b[4096]; return real(fix(p, b)); }
int remove(const char *p) { REAL(remove); char b[4096]; return real(fix(p, b)); }
int rmdir(const char *p) { REAL(rmdir); char b[4096]; return real(fix(p, b)); }
int unlink(const char *p) { REAL(unlink); char b[4096]; return real(fix(p, b)); }
DIR *opendir(const char *p) { REAL(opendir); char b[4096]; return real(fix(p, b)); }
ssize_t readlink(const char *p, char *out, size_t n) { REAL(readlink); char b[4096]; return real(fix(p, b), out, n); }

#define WRAP2(name) int name(const char *p, const char *q) { REAL(name); char b[4096], c[4096]; return real(fix(p, b), fix(q, c)); }
WRAP2(rename)
WRAP2(link)
WRAP2(symlink)

#define WRAPOPEN(name) int name(const char *p, int flags, ...) { REAL(name); char b[4096]; va_list ap; va_start(ap, flags); \
    mode_t m = va_arg(ap, int); va_end(ap); return real(fix(p, b), flags, m); }
WRAPOPEN(open)
WRAPOPEN(open64)

int mkdir(const char *p, mode_t m) {
    REAL(mkdir);
    char b[4096];
    const char *f = fix(p, b);
    int r = real(f, m);
    if (r != 0 && errno == ENOENT) {
        char parent[4096];
        strncpy(parent, f, 4095);
        parent[4095] = 0;
        char *slash = strrchr(parent, '/');
        if (slash && slash != parent) {
            *slash = 0;
            if (mkdir(parent, m) == 0 || errno == EEXIST) r = real(f, m);
        }
    }
    return r;
}
