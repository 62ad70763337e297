/*
 * Stand-in for the modem-control lines (RTS/DTR/CTS/DSR) of the serial port the receipt printer
 * hangs on. The port here is a pseudo-terminal (made by the "serialprinter" script), and a
 * pseudo-terminal has no such lines, so Mono's SerialPort.Open fails on them. Loaded with
 * LD_PRELOAD, this answers those requests as a ready printer's line would, and only where the
 * device itself has no answer for them (ENOTTY/EINVAL); every other request goes through as is.
 * Build: make -C stubs/SerialPrinter  (gives libmodemlines.so)
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long pedido, ...) {
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, pedido);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real) real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int r = real(fd, pedido, arg);
    if (r == -1 && (errno == ENOTTY || errno == EINVAL) &&
        (pedido == TIOCMGET || pedido == TIOCMSET || pedido == TIOCMBIS || pedido == TIOCMBIC)) {
        if (pedido == TIOCMGET) *(int *)arg = TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return r;
}
