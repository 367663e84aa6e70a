/* Stand-in for the modem lines of a real serial port, for a pty used as one: Mono 6.8's
   SerialPort.Open fails on a pty because TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC answer ENOTTY there.
   Loaded with LD_PRELOAD only when the program runs against the badge reader stand-in: on a tty
   that refuses those four requests it keeps the lines itself; every other call goes to ioctl. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CAR;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int r, *v, e = errno;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real) real = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, request, arg);
    if (r == -1 && (errno == ENOTTY || errno == EINVAL) && isatty(fd) &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        v = (int *)arg;
        if (request == TIOCMGET) *v = lines;
        else if (request == TIOCMSET) lines = *v;
        else if (request == TIOCMBIS) lines |= *v;
        else lines &= ~*v;
        errno = e;
        return 0;
    }
    return r;
}
