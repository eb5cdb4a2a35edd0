/* Stand-in for the modem lines of a serial port, for runs on a pseudo-terminal (socat pty pair).
 * A pty has no DTR/RTS lines, so Mono's SerialPort.Open fails with "Inappropriate ioctl for
 * device". Preloaded (LD_PRELOAD), this answers TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC with success
 * where the kernel says ENOTTY; every other ioctl goes to the real one. A pty also drops the
 * parity bits of the line settings and refuses some changes of them, which Mono reports as
 * "Invalid argument": parity and stop bits are kept here for each descriptor and given back as
 * a serial port would. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <termios.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, void *);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc < 0 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DSR | TIOCM_CTS | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return rc;
}

#define LINE (PARENB | PARODD | CSTOPB)
static tcflag_t line[1024];

int tcsetattr(int fd, int act, const struct termios *t)
{
    static int (*real_tcsetattr)(int, int, const struct termios *);
    struct termios copy = *t;
    if (!real_tcsetattr)
        real_tcsetattr = (int (*)(int, int, const struct termios *))dlsym(RTLD_NEXT, "tcsetattr");
    copy.c_cflag &= ~LINE;
    int rc = real_tcsetattr(fd, act, &copy);
    if (rc == 0 && fd >= 0 && fd < 1024)
        line[fd] = t->c_cflag & LINE;
    return rc;
}

int tcgetattr(int fd, struct termios *t)
{
    static int (*real_tcgetattr)(int, struct termios *);
    if (!real_tcgetattr)
        real_tcgetattr = (int (*)(int, struct termios *))dlsym(RTLD_NEXT, "tcgetattr");
    int rc = real_tcgetattr(fd, t);
    if (rc == 0 && fd >= 0 && fd < 1024)
        t->c_cflag = (t->c_cflag & ~LINE) | line[fd];
    return rc;
}
