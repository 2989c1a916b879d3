/*
 * ptyserial: a stand-in for the modem lines (DTR, RTS) of a serial port, so that a program
 * can use a pseudo-terminal as its COM port. Preloaded with LD_PRELOAD, it wraps ioctl: when
 * TIOCMGET, TIOCMSET, TIOCMBIS or TIOCMBIC fails with ENOTTY, as it does on a pty, it reports
 * success instead (TIOCMGET: no line set). Every other call, and every other failure, is the
 * real one. Build: gcc -shared -fPIC -o ptyserial.so ptyserial.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
