/* Stand-in for a serial device's modem lines (DTR/RTS), preloaded with LD_PRELOAD.
 * Mono's SerialPort.Open reads and sets the modem lines with TIOCMGET/TIOCMSET, which a
 * pseudo-terminal refuses with ENOTTY. On such a descriptor the two calls are answered as a
 * no-op (no line is set); every other ioctl goes through unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    __builtin_va_list args;
    void *arg;
    int result;

    __builtin_va_start(args, request);
    arg = __builtin_va_arg(args, void *);
    __builtin_va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}
