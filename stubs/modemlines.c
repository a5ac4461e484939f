/* Stand-in for a serial port's modem lines (RTS, DTR, CTS...) on a pseudo-terminal.
 * Loaded with LD_PRELOAD under mono: every ioctl passes through to the real one; only where
 * the real call fails with ENOTTY are TIOCMGET / TIOCMSET / TIOCMBIS / TIOCMBIC answered from
 * a kept bit mask, so that SerialPort can open a pty. Nothing else is changed. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    int *arg, rc;

    va_start(ap, request);
    arg = va_arg(ap, int *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real(fd, request, arg);
    if (rc == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET: *arg = lines; return 0;
        case TIOCMSET: lines = *arg; return 0;
        case TIOCMBIS: lines |= *arg; return 0;
        case TIOCMBIC: lines &= ~*arg; return 0;
        }
    }
    return rc;
}
