/*
 * ptyserial.c - a small LD_PRELOAD library for running the program against
 * the stand-in controller (stubs/Simulator) over a pseudo-terminal pair.
 * It is test scaffolding, not part of the program.
 *
 * Mono's SerialPort.Open sets the RTS line, and SerialPort reads and sets
 * the modem lines with TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC. A pty has no
 * modem lines, so those calls fail with ENOTTY/EINVAL and Open throws
 * "Inappropriate ioctl for device". This ioctl lets those four requests
 * succeed on a terminal (TIOCMGET reports DTR, RTS, CTS, DSR and CD as on);
 * every other request, and every request on a real serial port that
 * handles them, goes to the real ioctl.
 *
 * Built by stubs/device.sh: gcc -shared -fPIC -O2 -o /tmp/ptyserial.so stubs/ptyserial.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>
#include <unistd.h>

typedef int (*ioctl_fn)(int, unsigned long, ...);

int ioctl(int fd, unsigned long request, ...)
{
    static ioctl_fn real_ioctl;
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (ioctl_fn)dlsym(RTLD_NEXT, "ioctl");

    rc = real_ioctl(fd, request, arg);
    if (rc != -1)
        return rc;

    switch (request) {
    case TIOCMGET:
    case TIOCMSET:
    case TIOCMBIS:
    case TIOCMBIC:
        if (errno == ENOTTY || errno == EINVAL) {
            int saved = errno;
            if (!isatty(fd)) {
                errno = saved;
                break;
            }
            if (request == TIOCMGET && arg)
                *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
            errno = 0;
            return 0;
        }
        break;
    }
    return rc;
}
