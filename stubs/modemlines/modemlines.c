/* modemlines.c - LD_PRELOAD stand-in for the modem lines of a real serial port.
 *
 * Mono's SerialPort.Open fails on a pseudo-terminal (the radio stand-in behind socat) because
 * the modem-line ioctls TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC fail there with ENOTTY. This library
 * wraps ioctl: when one of those four fails on a pseudo-terminal it answers success instead,
 * remembers DTR/RTS per fd, and reports CTS, DSR and CD as set. For a non-standard baud rate
 * (e.g. 14400) Mono also calls TIOCGSERIAL/TIOCSSERIAL, which fail on a pty too; those are
 * answered with success as well. Everything else passes through unchanged.
 *
 * Build: gcc -shared -fPIC -O2 -o libmodemlines.so modemlines.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <linux/serial.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>

#define MAXFD 1024

static int (*real_ioctl)(int, unsigned long, ...);
static int lines[MAXFD];   /* DTR/RTS as last set, +1 so that 0 means "never set" */

/* Unix98 pty slaves (/dev/pts/N) have majors 136..143, masters 128..135; /dev/ptmx is 5:2. */
static int is_pty(int fd)
{
    struct stat st;
    unsigned int ma, mi;

    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    ma = major(st.st_rdev);
    mi = minor(st.st_rdev);
    return (ma >= 128 && ma <= 143) || (ma == 5 && mi == 2);
}

int ioctl(int fd, unsigned long request, ...)
{
    va_list ap;
    void *arg;
    int r, *bits, out;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    r = real_ioctl(fd, request, arg);
    if (r == 0 || (errno != ENOTTY && errno != EINVAL))
        return r;
    if (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC
        && request != TIOCGSERIAL && request != TIOCSSERIAL)
        return r;
    if (fd < 0 || fd >= MAXFD || !is_pty(fd))
        return r;

    if (request == TIOCGSERIAL) {
        memset(arg, 0, sizeof(struct serial_struct));
        ((struct serial_struct *)arg)->baud_base = 115200;
        return 0;
    }
    if (request == TIOCSSERIAL)
        return 0;

    bits = (int *)arg;
    out = lines[fd] ? lines[fd] - 1 : (TIOCM_DTR | TIOCM_RTS);
    switch (request) {
    case TIOCMGET:
        *bits = out | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        return 0;
    case TIOCMSET:
        out = *bits;
        break;
    case TIOCMBIS:
        out |= *bits;
        break;
    case TIOCMBIC:
        out &= ~*bits;
        break;
    }
    lines[fd] = (out & (TIOCM_DTR | TIOCM_RTS)) + 1;
    return 0;
}
