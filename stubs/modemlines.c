/*
 * STAND-IN for the serial cable's modem lines (DTR, RTS, CTS, DSR, CD), loaded with LD_PRELOAD.
 * Mono's SerialPort.Open sets and reads the modem lines with ioctls that a pseudo-terminal
 * refuses ("Inappropriate ioctl for device"). For a pseudo-terminal this library answers those
 * requests (TIOCMBIS, TIOCMBIC, TIOCMGET, TIOCMSET) itself, so that the PCLIO unit stand-in's
 * pseudo-terminal can take the place of the cable. Every other request goes to the real ioctl.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

/* The lines this end sets; the far end (the unit) always shows itself present and ready. */
static int lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    void *arg;
    struct stat status;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    result = real_ioctl(fd, request, arg);
    /* Only for the slave side of a pseudo-terminal (/dev/pts/N: majors 136 to 143). */
    if (result != -1 || errno != ENOTTY || fstat(fd, &status) != 0 || !S_ISCHR(status.st_mode)
        || major(status.st_rdev) < 136 || major(status.st_rdev) > 143)
        return result;
    switch (request) {
    case TIOCMBIS:
        lines |= *(int *)arg;
        return 0;
    case TIOCMBIC:
        lines &= ~*(int *)arg;
        return 0;
    case TIOCMSET:
        lines = *(int *)arg;
        return 0;
    case TIOCMGET:
        *(int *)arg = lines | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    }
    return result;
}
