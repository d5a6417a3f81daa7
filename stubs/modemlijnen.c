/* Stand-in for the modem-control lines of the USB-serial chip (CH340): a pty has none, so
 * Mono's SerialPort.Open fails on TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC. Loaded with LD_PRELOAD,
 * this ioctl lets those four requests succeed when the real call fails.
 * Build: gcc -shared -fPIC -o modemlijnen.so modemlijnen.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*echt)(int, unsigned long, void *);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!echt) echt = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    int r = echt(fd, request, arg);
    if (r == -1 && (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET) *(int *)arg = 0;
        return 0;
    }
    return r;
}
