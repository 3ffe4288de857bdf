/*
 * Stand-in for the CanBox's serial cable: loaded into mono with LD_PRELOAD, so that the program's
 * SerialPort can open the pseudo-terminal of the stand-in box (CanBoxStub). A pty has no modem
 * lines, so TIOCMGET and TIOCMSET fail on it with ENOTTY; for such a device this keeps the lines
 * that were last set and answers with them. Every other call passes through unchanged.
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    static int modem_lines;
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY && request == TIOCMGET) {
        *(int *)arg = modem_lines;
        return 0;
    }
    if (result == -1 && errno == ENOTTY && request == TIOCMSET) {
        modem_lines = *(int *)arg;
        return 0;
    }
    return result;
}
