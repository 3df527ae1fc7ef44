/* Stand-in for the modem-control lines (DTR, RTS) of a serial port, loaded with LD_PRELOAD.
 * A pseudo-terminal has no such lines, so ioctl fails with ENOTTY for TIOCMGET, TIOCMSET,
 * TIOCMBIS and TIOCMBIC, and Mono's SerialPort.Open throws. Here those four requests answer
 * success instead (TIOCMGET: no line set); every other call passes through unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
