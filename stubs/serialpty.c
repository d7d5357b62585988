/* Stand-in for what a real serial port does and a pseudo-terminal does not, preloaded into the
 * part's Mono process (LD_PRELOAD) so that the part can talk to the instrument stand-in through
 * socat:
 * - Mono's SerialPort sets RTS and DTR with ioctls that a pseudo-terminal refuses with ENOTTY;
 *   those four calls succeed here, reporting no lines set.
 * - Mono's ReadExisting, with nothing waiting, polls the port with no time limit and so blocks
 *   until the next byte, where a serial port driver returns at once with nothing. A poll of one
 *   terminal with no time limit and nothing waiting is answered "readable" here, so the read
 *   that follows takes the zero bytes waiting and ReadExisting returns an empty string.
 * Every other call is passed through. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list args;
    void *arg;
    int result;

    va_start(args, request);
    arg = va_arg(args, void *);
    va_end(args);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (result == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = 0;
        return 0;
    }
    return result;
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*real_poll)(struct pollfd *, nfds_t, int);
    int waiting = 0;

    if (!real_poll)
        real_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    if (nfds == 1 && timeout < 0 && (fds[0].events & POLLIN) && isatty(fds[0].fd) &&
        ioctl(fds[0].fd, FIONREAD, &waiting) == 0 && waiting == 0) {
        fds[0].revents = POLLIN;
        return 1;
    }
    return real_poll(fds, nfds, timeout);
}
