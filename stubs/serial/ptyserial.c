/*
 * Stand-in for the serial hardware's control lines (DTR, RTS, CTS, DSR, CD, break).
 *
 * LD_PRELOAD library that lets Mono's System.IO.Ports.SerialPort open a pseudo-terminal
 * (e.g. one end of a `socat pty,... pty,...` pair). Mono's native helper (libMonoPosixHelper)
 * sets DTR/RTS with TIOCMGET/TIOCMSET and the break state with TIOCSBRK/TIOCCBRK; a pty
 * refuses these ioctls, so SerialPort.Open throws. On a pty this library makes them succeed
 * and keeps the modem-line state per file descriptor (the far end is reported present:
 * CTS, DSR and CD are asserted). Every other call, and every call on a non-pty, is passed
 * through unchanged.
 *
 * Build: gcc -shared -fPIC -o stubs/serial/libptyserial.so stubs/serial/ptyserial.c -ldl
 * Use:   LD_PRELOAD=/path/to/libptyserial.so MONO_IOMAP=all mono Program.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>

#define MAX_FD 4096

static int (*real_ioctl)(int, unsigned long, ...);
static int lines[MAX_FD];   /* modem-line bits set through TIOCMSET/TIOCMBIS/TIOCMBIC */
static int known[MAX_FD];   /* 1 once lines[fd] holds a state for this fd */

/* Unix98 pty slaves have majors 136..143; the master multiplexer /dev/ptmx is 5:2;
   legacy BSD ptys use majors 2 (master) and 3 (slave). */
static int is_pty(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    unsigned int ma = major(st.st_rdev), mi = minor(st.st_rdev);
    return (ma >= 136 && ma <= 143) || (ma == 5 && mi == 2) || ma == 2 || ma == 3;
}

int ioctl(int fd, unsigned long request, ...)
{
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    switch (request) {
    case TIOCMGET: case TIOCMSET: case TIOCMBIS: case TIOCMBIC:
    case TIOCSBRK: case TIOCCBRK:
        break;
    default:
        return real_ioctl(fd, request, arg);
    }

    int saved = errno;
    int rc = real_ioctl(fd, request, arg);
    if (rc == 0 || fd < 0 || fd >= MAX_FD || !is_pty(fd))
        return rc;
    errno = saved;

    if (!known[fd]) {
        lines[fd] = TIOCM_DTR | TIOCM_RTS;
        known[fd] = 1;
    }
    int *bits = (int *)arg;
    switch (request) {
    case TIOCMGET:
        if (!bits) { errno = EFAULT; return -1; }
        *bits = lines[fd] | TIOCM_CTS | TIOCM_DSR | TIOCM_CAR;
        break;
    case TIOCMSET:
        if (!bits) { errno = EFAULT; return -1; }
        lines[fd] = *bits & (TIOCM_DTR | TIOCM_RTS);
        break;
    case TIOCMBIS:
        if (!bits) { errno = EFAULT; return -1; }
        lines[fd] |= *bits & (TIOCM_DTR | TIOCM_RTS);
        break;
    case TIOCMBIC:
        if (!bits) { errno = EFAULT; return -1; }
        lines[fd] &= ~*bits;
        break;
    default: /* TIOCSBRK / TIOCCBRK: a break on a pty has no line to hold; accept it */
        break;
    }
    return 0;
}
