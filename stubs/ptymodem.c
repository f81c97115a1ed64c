/*
 * Stand-in for a real serial port's modem lines, loaded with LD_PRELOAD (not part of the program).
 * Mono's SerialPort sets DTR and RTS with the ioctls TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC,
 * which a Linux pseudo-terminal refuses with ENOTTY. On a terminal that refuses them, this
 * library lets the four succeed and keeps the line state itself; every other call is unchanged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int modem_lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc != -1 || errno != ENOTTY || !isatty(fd))
        return rc;
    switch (request) {
    case TIOCMGET:
        *(int *)arg = modem_lines;
        return 0;
    case TIOCMSET:
        modem_lines = *(const int *)arg;
        return 0;
    case TIOCMBIS:
        modem_lines |= *(const int *)arg;
        return 0;
    case TIOCMBIC:
        modem_lines &= ~*(const int *)arg;
        return 0;
    default:
        errno = ENOTTY;
        return -1;
    }
}
