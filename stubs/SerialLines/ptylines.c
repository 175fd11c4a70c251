/* Stand-in for the modem-control lines (DTR, RTS, CTS...) of a real serial port.
 * A pseudo-terminal pair from socat serves as the serial cable to the device stand-in, but a
 * pseudo-terminal has no modem lines, and Mono's SerialPort.Open sets DTR and RTS through ioctl,
 * which the kernel refuses on it ("Inappropriate ioctl for device"). Loaded with LD_PRELOAD, this
 * answers those requests, where a terminal refuses them, as a port with the lines low; every other ioctl,
 * and every ioctl on another file, goes to the C library as usual.
 * Build: gcc -shared -fPIC -o ptylines.so ptylines.c -ldl */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <stdarg.h>
#include <errno.h>
#include <unistd.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    va_start(ap, request);
    void *arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    int rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY && isatty(fd)) {
        if (request == TIOCMGET) { *(int *)arg = 0; return 0; }
        if (request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC) return 0;
    }
    return rc;
}
