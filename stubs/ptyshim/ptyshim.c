/*
 * Stand-in for a real serial port's modem lines (an LD_PRELOAD shim), so OBLARIX can use a
 * pseudo-terminal as its serial port under Mono. Mono's SerialPort.Open, Write and Read call
 * ioctl TIOCMGET / TIOCMSET / TIOCMBIS / TIOCMBIC (DTR, RTS, CTS ...), which a pseudo-terminal
 * refuses with ENOTTY ("Inappropriate ioctl for device"). This shim passes every ioctl through
 * and, only when one of those four fails on a pseudo-terminal slave (/dev/pts/N), reports
 * success instead: TIOCMGET answers DSR | CTS | CD, the others do nothing.
 *
 * Build:  gcc -shared -fPIC -O2 -Wall -o stubs/ptyshim/libptyshim.so stubs/ptyshim/ptyshim.c -ldl
 * Use:    LD_PRELOAD=$PWD/stubs/ptyshim/libptyshim.so mono OBLARIX.exe
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <string.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>
#include <termios.h>
#include <unistd.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

static int is_pty_slave(int fd)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode))
        return 0;
    /* Unix98 pseudo-terminal slaves have majors 136 to 143. */
    return major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143;
}

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int result, saved;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == 0)
        return 0;

    saved = errno;
    if ((saved == ENOTTY || saved == EINVAL) && is_pty_slave(fd)) {
        switch (request) {
        case TIOCMGET:
            if (arg)
                *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CAR;
            return 0;
        case TIOCMSET:
        case TIOCMBIS:
        case TIOCMBIC:
            return 0;
        }
    }
    errno = saved;
    return result;
}
