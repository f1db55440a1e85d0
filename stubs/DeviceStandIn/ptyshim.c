/* Stands in for a serial driver's modem-control lines, which a pseudo-terminal lacks: Mono's SerialPort.Open
   reads and sets RTS/DTR (TIOCMGET/TIOCMSET), which a Linux pty refuses with ENOTTY. Preloaded into mono,
   this makes those two calls succeed on a pty so the program's RS-232C path can run against the stand-in. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long req, ...)
{
    static int (*real)(int, unsigned long, void *);
    va_list ap;
    va_start(ap, req);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real) real = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    int r = real(fd, req, arg);
    if (r == -1 && errno == ENOTTY && (req == TIOCMGET || req == TIOCMSET)) {
        if (req == TIOCMGET) *(int *)arg = 0;
        r = 0;
    }
    return r;
}
