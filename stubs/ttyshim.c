/* Stand-in for the modem lines of a real serial port, loaded into mono with LD_PRELOAD.
 *
 * The radio stand-in (radio.py) gives the program a pseudo-terminal, which refuses the
 * modem-line calls that Mono's SerialPort makes for DtrEnable, RtsEnable and CtsHolding.
 * Where the real ioctl fails with ENOTTY, TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC are answered
 * from a remembered line state instead.
 *
 *   gcc -shared -fPIC -o stubs/libttyshim.so stubs/ttyshim.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

static int lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY) {
        switch (request) {
        case TIOCMGET: *(int *)arg = lines; return 0;
        case TIOCMSET: lines = *(int *)arg; return 0;
        case TIOCMBIS: lines |= *(int *)arg; return 0;
        case TIOCMBIC: lines &= ~*(int *)arg; return 0;
        }
    }
    return result;
}
