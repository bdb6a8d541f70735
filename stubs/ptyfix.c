/*
 * Stand-in for a real serial port's line handling, for Mono's SerialPort on a pseudo-terminal
 * (the port COM1 that stubs/com1.sh or a test makes with socat).
 *
 * 1. Modem lines (DTR, RTS, CTS, DSR, CD): SerialPort reads and sets them with the ioctls
 *    TIOCMGET, TIOCMSET, TIOCMBIS and TIOCMBIC. A pty has none and answers ENOTTY, so
 *    SerialPort.Open() fails. Here exactly those four calls succeed on a pty (TIOCMGET reports
 *    DTR|RTS|CTS|DSR|CD); every other ioctl goes to the real one unchanged.
 * 2. Empty input: Mono's ReadExisting() reads BytesToRead bytes but first polls for input, so
 *    with nothing to read it waits ReadTimeout and throws TimeoutException where a real
 *    (Windows) port returns "". For a pty whose modem lines were used above (so: a port opened
 *    by SerialPort), a poll for input alone with nothing pending reports it readable at once;
 *    the zero-byte read that follows returns 0. (A read of more bytes than are there would then
 *    fail at once, as the port is non-blocking; the program only ever reads BytesToRead bytes.)
 *
 * Loaded with LD_PRELOAD. Build: gcc -shared -fPIC -O2 -o ptyfix.so ptyfix.c -ldl
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <string.h>
#include <unistd.h>
#include <sys/ioctl.h>

#define MAX_FD 4096
/* pty fds whose modem lines were faked; poll checks again that the fd is still a pty, since an fd
 * closed without going through close() here may come back as, say, the X server's socket. */
static unsigned char serial_fd[MAX_FD];

static int is_pty(int fd)
{
    char *name = ttyname(fd);
    return name != NULL && strncmp(name, "/dev/pts/", 9) == 0;
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...) = NULL;
    va_list ap;
    void *arg;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (real_ioctl == NULL)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    if (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC) {
        int saved = errno;
        int pty = is_pty(fd);
        errno = saved;
        if (pty) {
            if (fd >= 0 && fd < MAX_FD)
                serial_fd[fd] = 1;
            if (request == TIOCMGET && arg != NULL)
                *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
            return 0;
        }
    }
    return real_ioctl(fd, request, arg);
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*real_poll)(struct pollfd *, nfds_t, int) = NULL;
    int pending = 0;

    if (real_poll == NULL)
        real_poll = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");

    if (nfds == 1 && fds[0].events == POLLIN && fds[0].fd >= 0 && fds[0].fd < MAX_FD
        && serial_fd[fds[0].fd] && is_pty(fds[0].fd)
        && ioctl(fds[0].fd, FIONREAD, &pending) == 0 && pending == 0) {
        fds[0].revents = POLLIN;
        return 1;
    }
    return real_poll(fds, nfds, timeout);
}

int close(int fd)
{
    static int (*real_close)(int) = NULL;

    if (real_close == NULL)
        real_close = (int (*)(int))dlsym(RTLD_NEXT, "close");
    if (fd >= 0 && fd < MAX_FD)
        serial_fd[fd] = 0;
    return real_close(fd);
}
