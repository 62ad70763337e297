/* Stand-in for the Windows file system's path rules, for the programs run under Mono (LD_PRELOAD).
 * The code names its files as "c:\MidaLin\..." in several letter cases (MidaLin, Midalin, midalin,
 * SAT, Sat ...). Mono's MONO_IOMAP maps the backslashes only when a file is opened, not for
 * File.Exists, Directory.* or images. Here every path holding a drive ("c:\", "C:/", also after a
 * folder, as Path.GetFullPath makes it) is taken as the folder "c:" of the current folder: backslashes
 * become slashes and each name is matched without regard to letter case, as Windows does. Other paths
 * pass unchanged. So does the program a process is started from (Shell, Process.Start); and as Mono's
 * MONO_IOMAP drops the drive of "c:\MidaLin\x" when it starts a program by the shell, leaving
 * "/MidaLin/x", a program whose first folder is not at the root is looked for in the "c:" folder. */
#define _GNU_SOURCE
#include <dirent.h>
#include <dlfcn.h>
#include <fcntl.h>
#include <stdarg.h>
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <sys/stat.h>
#include <sys/types.h>
#include <unistd.h>
#include <utime.h>
#include <sys/time.h>
#include <limits.h>

#define REAL(name) static __typeof__(name) *real_##name; if (!real_##name) real_##name = dlsym(RTLD_NEXT, #name)

static int exists(const char *p) {
    static int (*real_fstatat)(int, const char *, struct stat *, int);
    struct stat st;
    if (!real_fstatat) real_fstatat = dlsym(RTLD_NEXT, "fstatat");
    return real_fstatat(AT_FDCWD, p, &st, AT_SYMLINK_NOFOLLOW) == 0;
}

/* Gives back path itself, or buf holding the mapped path. */
static const char *map(const char *path, char *buf) {
    static DIR *(*real_opendir)(const char *);
    const char *drive = NULL;
    if (!path) return path;
    for (const char *p = path; p[0] && p[1] && p[2]; p++)
        if (((p[0] | 32) >= 'a' && (p[0] | 32) <= 'z') && p[1] == ':' && (p[2] == '\\' || p[2] == '/')
            && (p == path || p[-1] == '/' || p[-1] == '\\')) { drive = p; break; }
    if (!drive || strlen(path) >= PATH_MAX) return path;
    if (!real_opendir) real_opendir = dlsym(RTLD_NEXT, "opendir");
    size_t n = drive - path;
    memcpy(buf, path, n);
    buf[n] = 'c'; buf[n + 1] = ':'; buf[n + 2] = 0;
    const char *rest = drive + 3;
    while (*rest) {
        size_t len = strcspn(rest, "\\/");
        size_t end = strlen(buf);
        if (len > 0) {
            buf[end] = '/';
            memcpy(buf + end + 1, rest, len);
            buf[end + 1 + len] = 0;
            if (!exists(buf)) {
                buf[end] = 0;
                DIR *d = real_opendir(buf[0] ? buf : ".");
                struct dirent *e;
                buf[end] = '/';
                while (d && (e = readdir(d)))
                    if (strlen(e->d_name) == len && strncasecmp(e->d_name, rest, len) == 0) {
                        memcpy(buf + end + 1, e->d_name, len);
                        break;
                    }
                if (d) closedir(d);
            }
        }
        rest += len;
        if (*rest) {
            rest++;
            if (!*rest) strcat(buf, "/");
        }
    }
    return buf;
}

/* The path of a program to start (Mono checks it with stat and access, opens it to see whether it is a
 * .NET program, then runs it): mapped as above,
 * or, for "/Folder/x" when the root has no Folder, the file "c:/Folder/x" of the current folder when
 * there is one. */
static const char *map_program(const char *path, char *buf) {
    char first[PATH_MAX], drive[PATH_MAX];
    const char *m = map(path, buf);
    if (m != path || path[0] != '/' || strlen(path) + 3 >= PATH_MAX) return m;
    size_t len = strcspn(path + 1, "/");
    memcpy(first, path, len + 1);
    first[len + 1] = 0;
    if (len == 0 || exists(first)) return path;
    snprintf(drive, sizeof drive, "c:%s", path);
    m = map(drive, buf);
    return exists(m) ? m : path;
}

#define PATH1(ret, name, params, args) \
    ret name params { char b[PATH_MAX]; REAL(name); return real_##name args; }

int open(const char *path, int flags, ...) {
    char b[PATH_MAX]; va_list a; va_start(a, flags); mode_t m = va_arg(a, int); va_end(a);
    REAL(open); return real_open(map_program(path, b), flags, m);
}
int open64(const char *path, int flags, ...) {
    char b[PATH_MAX]; va_list a; va_start(a, flags); mode_t m = va_arg(a, int); va_end(a);
    REAL(open64); return real_open64(map_program(path, b), flags, m);
}
int openat(int fd, const char *path, int flags, ...) {
    char b[PATH_MAX]; va_list a; va_start(a, flags); mode_t m = va_arg(a, int); va_end(a);
    REAL(openat); return real_openat(fd, map(path, b), flags, m);
}
PATH1(FILE *, fopen, (const char *p, const char *m), (map(p, b), m))
PATH1(FILE *, fopen64, (const char *p, const char *m), (map(p, b), m))
PATH1(int, stat, (const char *p, struct stat *s), (map_program(p, b), s))
PATH1(int, lstat, (const char *p, struct stat *s), (map(p, b), s))
PATH1(int, stat64, (const char *p, struct stat64 *s), (map(p, b), s))
PATH1(int, lstat64, (const char *p, struct stat64 *s), (map(p, b), s))
PATH1(int, fstatat, (int fd, const char *p, struct stat *s, int f), (fd, map(p, b), s, f))
PATH1(int, fstatat64, (int fd, const char *p, struct stat64 *s, int f), (fd, map(p, b), s, f))
PATH1(int, access, (const char *p, int m), (map_program(p, b), m))
PATH1(DIR *, opendir, (const char *p), (map(p, b)))
PATH1(int, mkdir, (const char *p, mode_t m), (map(p, b), m))
PATH1(int, rmdir, (const char *p), (map(p, b)))
PATH1(int, unlink, (const char *p), (map(p, b)))
PATH1(int, chmod, (const char *p, mode_t m), (map(p, b), m))
PATH1(int, utime, (const char *p, const struct utimbuf *t), (map(p, b), t))
PATH1(int, utimes, (const char *p, const struct timeval t[2]), (map(p, b), t))
PATH1(int, truncate, (const char *p, off_t l), (map(p, b), l))
PATH1(char *, realpath, (const char *p, char *r), (map(p, b), r))
int rename(const char *from, const char *to) {
    char b1[PATH_MAX], b2[PATH_MAX]; REAL(rename); return real_rename(map(from, b1), map(to, b2));
}
int link(const char *from, const char *to) {
    char b1[PATH_MAX], b2[PATH_MAX]; REAL(link); return real_link(map(from, b1), map(to, b2));
}
/* A .NET program that Mono starts runs as "mono <program>": the program's path in that argument is
 * mapped too, so that its folder (where its assemblies and .config lie) is its application folder,
 * as on Windows, and not the current folder. */
int execve(const char *p, char *const argv[], char *const envp[]) {
    char b[PATH_MAX], b1[PATH_MAX]; REAL(execve);
    int n = 0;
    while (argv[n]) n++;
    char *v[n + 1];
    memcpy(v, argv, sizeof v);
    if (n > 1 && strstr(p, "mono")) v[1] = (char *)map(argv[1], b1);
    return real_execve(map_program(p, b), v, envp);
}
int __xstat(int v, const char *p, struct stat *s) { char b[PATH_MAX]; REAL(__xstat); return real___xstat(v, map(p, b), s); }
int __lxstat(int v, const char *p, struct stat *s) { char b[PATH_MAX]; REAL(__lxstat); return real___lxstat(v, map(p, b), s); }
int __xstat64(int v, const char *p, struct stat64 *s) { char b[PATH_MAX]; REAL(__xstat64); return real___xstat64(v, map(p, b), s); }
int __lxstat64(int v, const char *p, struct stat64 *s) { char b[PATH_MAX]; REAL(__lxstat64); return real___lxstat64(v, map(p, b), s); }
