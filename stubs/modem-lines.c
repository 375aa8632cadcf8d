/* Stand-in for a serial adapter's modem lines (DTR, RTS and the rest). A pseudo-terminal has
   none, so ioctl TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC fail there with ENOTTY and Mono's
   SerialPort.Open gives up. Preloaded (LD_PRELOAD) into the process that opens the port, this
   keeps the line bits itself where the real call fails that way; every other call passes
   through untouched. Built by stubs/with-board. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int modem_lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    va_start(args, request);
    int *bits = va_arg(args, int *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, bits);
    if (result == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET: *bits = modem_lines; return 0;
        case TIOCMSET: modem_lines = *bits; return 0;
        case TIOCMBIS: modem_lines |= *bits; return 0;
        case TIOCMBIC: modem_lines &= ~*bits; return 0;
        }
    }
    return result;
}
