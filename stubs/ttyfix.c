/* Stand-in for the serial line (with the socat pty pair of linea.sh): an LD_PRELOAD library that
 * lets Mono's SerialPort work on a pseudo-terminal as it does on a COM port under Windows.
 * 1. A pty has no modem lines, so TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC fail with ENOTTY and
 *    SerialPort.Open throws: here they succeed, and TIOCMGET reports no line set.
 * 2. SerialPort.ReadExisting asks FIONREAD, then polls with no timeout even when 0 bytes wait,
 *    and blocks for ever: after a thread's FIONREAD on a tty has reported 0, that thread's next
 *    poll of the same fd with no timeout answers "readable" at once, so the 0-byte read gives "".
 * Blocking ReadByte is untouched. Built by linea.sh with gcc. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <sys/ioctl.h>
#include <unistd.h>

static __thread int vuoto = -1;

int ioctl(int fd, unsigned long richiesta, ...)
{
    static int (*reale)(int, unsigned long, ...);
    __builtin_va_list ap;
    void *arg;
    int r;

    __builtin_va_start(ap, richiesta);
    arg = __builtin_va_arg(ap, void *);
    __builtin_va_end(ap);
    if (!reale)
        reale = dlsym(RTLD_NEXT, "ioctl");

    r = reale(fd, richiesta, arg);
    if (r < 0 && errno == ENOTTY && (richiesta == TIOCMGET || richiesta == TIOCMSET ||
                                     richiesta == TIOCMBIS || richiesta == TIOCMBIC)) {
        if (richiesta == TIOCMGET)
            *(int *)arg = 0;
        return 0;
    }
    if (richiesta == FIONREAD)
        vuoto = (r == 0 && *(int *)arg == 0 && isatty(fd)) ? fd : -1;
    return r;
}

int poll(struct pollfd *fds, nfds_t n, int timeout)
{
    static int (*reale)(struct pollfd *, nfds_t, int);

    if (!reale)
        reale = dlsym(RTLD_NEXT, "poll");
    if (n == 1 && timeout < 0 && fds[0].fd == vuoto) {
        vuoto = -1;
        fds[0].revents = POLLIN;
        return 1;
    }
    return reale(fds, n, timeout);
}
