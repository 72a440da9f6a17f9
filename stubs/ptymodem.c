/*
 * Stand-in for the modem lines (DTR, RTS, CTS ...) of a USB-to-UART bridge, for a bridge that is
 * a pseudo-terminal. Loaded with LD_PRELOAD, it lets TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC
 * succeed on a terminal where the kernel refuses them (a pty has no modem lines) and keeps the
 * lines' state for each descriptor. Every other call goes to the real ioctl unchanged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

#define MAX_FD 1024

static int modem_lines[MAX_FD];

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *argument;
    int result, saved_errno, *lines;

    va_start(args, request);
    argument = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    result = real_ioctl(fd, request, argument);
    if (result == 0 || fd < 0 || fd >= MAX_FD || argument == NULL)
        return result;
    if (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC)
        return result;
    saved_errno = errno;
    if ((saved_errno != ENOTTY && saved_errno != EINVAL) || !isatty(fd)) {
        errno = saved_errno;
        return result;
    }

    lines = (int *)argument;
    switch (request) {
    case TIOCMGET: *lines = modem_lines[fd]; break;
    case TIOCMSET: modem_lines[fd] = *lines; break;
    case TIOCMBIS: modem_lines[fd] |= *lines; break;
    case TIOCMBIC: modem_lines[fd] &= ~*lines; break;
    }
    return 0;
}
