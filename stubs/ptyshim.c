/* Serial-line shim for the charger stand-in's pseudo-terminal (the scripts build it with gcc into
 * stubs/build/; no binary is kept). Preloaded (LD_PRELOAD) into the process that opens the
 * program's serial port, it lets Mono's SerialPort work on a pty as .NET's does on a serial port.
 * A descriptor counts as a serial port once the modem-line ioctls are used on it (SerialPort.Open
 * sets DTR and RTS); only such descriptors are treated as below.
 * - A pty has no modem lines: those ioctls fail with ENOTTY and SerialPort.Open fails. Here they
 *   succeed, and TIOCMGET reports the lines of a connected cable.
 * - With no read timeout, Mono's ReadExisting polls for input without end when nothing is
 *   buffered. Here that poll returns at once; a read that asks for bytes still waits for them,
 *   until they come or the port is closed (as a closed port ends a waiting read in .NET).
 * - A pty hands over at most 4095 bytes per read, where a serial driver holds a whole reply,
 *   and Mono's SerialPort has no ReceivedBytesThreshold (it throws), so the program's wait for
 *   the whole reply ends at once. Here a read goes on while more bytes come within 200 ms, up
 *   to the count asked for.
 * Every other call goes to the C library unchanged. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <poll.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

#define MAXFD 1024
static char serial[MAXFD];
static unsigned opened[MAXFD];

static int is_serial(int fd)
{
    return fd >= 0 && fd < MAXFD && serial[fd];
}

static int real_poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    static int (*f)(struct pollfd *, nfds_t, int);
    if (!f)
        f = (int (*)(struct pollfd *, nfds_t, int))dlsym(RTLD_NEXT, "poll");
    return f(fds, nfds, timeout);
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int result;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    result = real_ioctl(fd, request, arg);
    if (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC) {
        if (fd >= 0 && fd < MAXFD)
            serial[fd] = 1;
        if (result == -1 && errno == ENOTTY) {
            if (request == TIOCMGET)
                *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
            return 0;
        }
    }
    return result;
}

int close(int fd)
{
    static int (*real_close)(int);
    if (!real_close)
        real_close = (int (*)(int))dlsym(RTLD_NEXT, "close");
    if (fd >= 0 && fd < MAXFD) {
        serial[fd] = 0;
        opened[fd]++;
    }
    return real_close(fd);
}

int poll(struct pollfd *fds, nfds_t nfds, int timeout)
{
    if (nfds == 1 && timeout < 0 && is_serial(fds[0].fd) && fds[0].events == POLLIN) {
        fds[0].revents = POLLIN;
        return 1;
    }
    return real_poll(fds, nfds, timeout);
}

ssize_t read(int fd, void *buf, size_t count)
{
    static ssize_t (*real_read)(int, void *, size_t);
    struct pollfd in = { fd, POLLIN, 0 };
    unsigned open_count;
    ssize_t n, more;

    if (!real_read)
        real_read = (ssize_t (*)(int, void *, size_t))dlsym(RTLD_NEXT, "read");
    n = real_read(fd, buf, count);
    if (count == 0 || !is_serial(fd))
        return n;
    /* The poll above returned early: wait for the bytes, or for the port to be closed. */
    open_count = opened[fd];
    while (n == -1 && errno == EAGAIN) {
        real_poll(&in, 1, 100);
        if (opened[fd] != open_count) {
            errno = EBADF;
            return -1;
        }
        n = real_read(fd, buf, count);
    }
    while (n > 0 && (size_t)n < count && real_poll(&in, 1, 200) == 1) {
        more = real_read(fd, (char *)buf + n, count - n);
        if (more <= 0)
            break;
        n += more;
    }
    return n;
}
