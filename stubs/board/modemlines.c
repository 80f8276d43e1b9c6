/* Stand-in for a USB-serial adapter's modem lines (LD_PRELOAD). A Linux pseudo-terminal refuses
 * the modem-line ioctls, so Mono cannot open it as a serial port. Where the real ioctl refuses
 * TIOCMGET, TIOCMSET, TIOCMBIS or TIOCMBIC, this library answers it from a line state of its own
 * and prints each DTR or RTS change to standard error. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <stdio.h>
#include <sys/ioctl.h>

static int lines = 0;

static void report(int old)
{
    if ((old ^ lines) & TIOCM_DTR)
        fprintf(stderr, "modem lines: DTR %s\n", (lines & TIOCM_DTR) ? "on" : "off");
    if ((old ^ lines) & TIOCM_RTS)
        fprintf(stderr, "modem lines: RTS %s\n", (lines & TIOCM_RTS) ? "on" : "off");
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == 0 || (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC))
        return result;
    int old = lines;
    int *bits = (int *)arg;
    switch (request) {
    case TIOCMGET: *bits = lines; return 0;
    case TIOCMSET: lines = *bits; break;
    case TIOCMBIS: lines |= *bits; break;
    case TIOCMBIC: lines &= ~*bits; break;
    }
    report(old);
    return 0;
}
