/* Stand-in for a serial line's modem-control lines: a pseudo-terminal has none, so Mono's
 * SerialPort.Open fails on one setting DTR and RTS. Preloaded (LD_PRELOAD), this ioctl passes
 * every call to the real one and, only for the four modem-line requests that the pty refuses,
 * reports success (and no lines set for TIOCMGET). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real(fd, request, arg);
    if (result != 0 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
