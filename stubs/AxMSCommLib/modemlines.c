/* Stand-in for the modem-control lines (DTR, RTS, ...) of a serial port, which a pty (socat's
 * serial line here) does not have: Mono's SerialPort sets DTR and RTS when it opens a port, and a
 * pty answers those ioctls with ENOTTY, so the port would not open. Preloaded (LD_PRELOAD) beside
 * the program, it keeps the lines' state for such a descriptor; every other ioctl passes unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines[1024];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, void *);
    va_list a;
    void *arg;
    int r, *bits;
    va_start(a, request); arg = va_arg(a, void *); va_end(a);
    if (!real) real = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, request, arg);
    if (r != -1 || errno != ENOTTY || fd < 0 || fd >= 1024) return r;
    bits = arg;
    switch (request) {
    case TIOCMGET: *bits = lines[fd]; return 0;
    case TIOCMSET: lines[fd] = *bits; return 0;
    case TIOCMBIS: lines[fd] |= *bits; return 0;
    case TIOCMBIC: lines[fd] &= ~*bits; return 0;
    }
    return r;
}
