/* Stand-in for a real serial port's modem lines (DTR, RTS, CTS, ...) and line settings,
 * preloaded with LD_PRELOAD. A pseudo-terminal has no modem lines, so Mono's SerialPort.Open
 * fails there with "Inappropriate ioctl for device". Where the real ioctl refuses TIOCMGET,
 * TIOCMSET, TIOCMBIS or TIOCMBIC, this keeps the line state it was given; every other call
 * passes through. A pseudo-terminal also keeps neither parity nor 5 to 7 data bits, and
 * glibc's tcsetattr then refuses with EINVAL; there this reports success, as a real port would. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

static int modem_lines;

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list args;
    va_start(args, request);
    void *arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = dlsym(RTLD_NEXT, "ioctl");
    int result = real_ioctl(fd, request, arg);
    if (result == -1 && (errno == ENOTTY || errno == EINVAL)) {
        int *bits = arg;
        switch (request) {
        case TIOCMGET: *bits = modem_lines; return 0;
        case TIOCMSET: modem_lines = *bits; return 0;
        case TIOCMBIS: modem_lines |= *bits; return 0;
        case TIOCMBIC: modem_lines &= ~*bits; return 0;
        }
    }
    return result;
}

int tcsetattr(int fd, int actions, const struct termios *settings)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    if (!real_tcsetattr)
        real_tcsetattr = dlsym(RTLD_NEXT, "tcsetattr");
    int result = real_tcsetattr(fd, actions, settings);
    if (result == -1 && errno == EINVAL)
        return 0;
    return result;
}
