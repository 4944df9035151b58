/*
 * Stand-in for a serial adapter's modem lines, loaded with LD_PRELOAD.
 * Mono's SerialPort.Open sets DTR and RTS, and a pseudo-terminal refuses the modem-line ioctls
 * ("Inappropriate ioctl for device"). Where the device refuses TIOCMGET, TIOCMSET, TIOCMBIS or
 * TIOCMBIC, this answers success (TIOCMGET reads no lines set); every other call is the real one.
 * A real serial adapter needs none of it.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
