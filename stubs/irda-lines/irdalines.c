/*
 * irdalines.c - stand-in for the modem lines of the IrDA dongle, for testing the program
 * without hardware (together with stubs/actuator, which stands in for the actuator).
 *
 * Build:  gcc -shared -fPIC -o libirdalines.so irdalines.c -ldl
 * Use:    LD_PRELOAD=/path/to/libirdalines.so mono App.exe
 *
 * A pseudo-terminal has no modem lines: ioctl(TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC) fails with
 * ENOTTY (EINVAL on old kernels), and Mono's SerialPort.Open() then throws "Inappropriate ioctl
 * for device" when it sets DTR/RTS. This library answers exactly those failing calls on a pty
 * the way the dongle wires its lines: CTS follows RTS and DSR follows DTR. That is what
 * OpenPortIrda checks (serialclass.vb:82-92): after DTR off (RTS on) it wants CTS on, DSR off;
 * after DTR on, RTS off it wants DSR on (its "CtsHolding = 1" half is always False in VB).
 * Everything else, and every ioctl that the kernel answers itself, goes through unchanged.
 * The line state is kept per file descriptor; a new pty behind the same fd starts afresh with
 * DTR and RTS on, as the kernel raises them when a tty is opened.
 * Not thread safe (one SerialPort per thread is what the program does).
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <stddef.h>
#include <sys/ioctl.h>
#include <sys/stat.h>
#include <sys/sysmacros.h>

#define MAXFD 4096
static int lines[MAXFD];          /* TIOCM_DTR | TIOCM_RTS as last set */
static dev_t lines_dev[MAXFD];    /* which pty the state belongs to (0 = none yet) */

static int is_pty(int fd, dev_t *dev)
{
    struct stat st;
    if (fstat(fd, &st) != 0 || !S_ISCHR(st.st_mode)) return 0;
    *dev = st.st_rdev;
    /* 136..143: Unix98 pty slaves (/dev/pts/N); 5,2: /dev/ptmx (master side) */
    return (major(st.st_rdev) >= 136 && major(st.st_rdev) <= 143) ||
           (major(st.st_rdev) == 5 && minor(st.st_rdev) == 2);
}

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc, saved_errno, *p;
    dev_t dev;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);
    if (!real_ioctl) real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");

    saved_errno = errno;
    rc = real_ioctl(fd, request, arg);
    if (rc != -1 || (errno != ENOTTY && errno != EINVAL)) return rc;
    if (request != TIOCMGET && request != TIOCMSET && request != TIOCMBIS && request != TIOCMBIC)
        return rc;
    if (fd < 0 || fd >= MAXFD || arg == NULL || !is_pty(fd, &dev)) return rc;

    if (lines_dev[fd] != dev) {                 /* first use of this pty on this fd */
        lines_dev[fd] = dev;
        lines[fd] = TIOCM_DTR | TIOCM_RTS;
    }
    p = (int *)arg;
    switch (request) {
    case TIOCMGET:
        *p = lines[fd];
        if (lines[fd] & TIOCM_RTS) *p |= TIOCM_CTS;   /* CTS follows RTS */
        if (lines[fd] & TIOCM_DTR) *p |= TIOCM_DSR;   /* DSR follows DTR */
        break;
    case TIOCMSET: lines[fd] = *p & (TIOCM_DTR | TIOCM_RTS); break;
    case TIOCMBIS: lines[fd] |= *p & (TIOCM_DTR | TIOCM_RTS); break;
    case TIOCMBIC: lines[fd] &= ~(*p & (TIOCM_DTR | TIOCM_RTS)); break;
    }
    errno = saved_errno;
    return 0;
}
