/* Stand-in for the modem lines (DTR, RTS, CTS...) of the serial cable to the controller, where a socat
 * pseudo-terminal pair takes the cable's place (the device stand-in holds one end, the program opens the other).
 * Mono 6.8's SerialPort.Open sets DTR and RTS through TIOCMGET/TIOCMBIS; a Linux pty has no modem lines and
 * refuses them (ENOTTY), so the port would not open. Here those calls succeed and the lines read as off.
 * Build: gcc -shared -fPIC -o ptylines.so ptylines.c -ldl
 * Use:   LD_PRELOAD=/path/to/ptylines.so mono Program.exe */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long req, ...) {
  static int (*real)(int, unsigned long, ...);
  va_list ap;
  va_start(ap, req);
  void *arg = va_arg(ap, void *);
  va_end(ap);
  if (!real) real = dlsym(RTLD_NEXT, "ioctl");
  int r = real(fd, req, arg);
  if (r == -1 && errno == ENOTTY && (req == TIOCMGET || req == TIOCMSET || req == TIOCMBIS || req == TIOCMBIC)) {
    if (req == TIOCMGET) *(int *)arg = 0;
    return 0;
  }
  return r;
}
