/* Stand-in for the modem lines of a serial port on a pseudo-terminal (socat pty pair).
   Loaded with LD_PRELOAD under mono: SerialPort.Open reads and sets the modem lines, which a pty
   refuses with ENOTTY. When TIOCMGET, TIOCMSET, TIOCMBIS or TIOCMBIC fails that way on a tty,
   the lines are kept here (one state for all ports) and the call succeeds.
   Build: gcc -shared -fPIC -o stubs/ptyshim.so stubs/ptyshim.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines;

int ioctl(int fd, unsigned long req, ...)
{
    static int (*real)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int r;

    va_start(ap, req);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real)
        real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    r = real(fd, req, arg);
    if (r != -1 || errno != ENOTTY || !isatty(fd))
        return r;
    switch (req) {
    case TIOCMGET: *(int *)arg = lines; return 0;
    case TIOCMSET: lines = *(int *)arg; return 0;
    case TIOCMBIS: lines |= *(int *)arg; return 0;
    case TIOCMBIC: lines &= ~*(int *)arg; return 0;
    }
    errno = ENOTTY;
    return -1;
}
