/* ptyioctl.c: LD_PRELOAD helper so Mono's System.IO.Ports.SerialPort.Open() works on a
 * pseudo-terminal (the socat link COM1 used with stubs/busstub). Mono reads and sets the modem
 * lines (TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC), which a pty refuses with ENOTTY; this ioctl()
 * passes every call on to the real one and turns only that refusal, for those four requests,
 * into success (TIOCMGET then reports DTR, RTS, CTS, DSR and CD as set).
 * Build: gcc -shared -fPIC -o ptyioctl.so ptyioctl.c -ldl
 * Use:   LD_PRELOAD=/path/to/ptyioctl.so mono CymeLin.exe COM1
 */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
    static int (*real_ioctl)(int, unsigned long, ...);
    va_list ap;
    void *arg;
    int rc;

    va_start(ap, request);
    arg = va_arg(ap, void *);
    va_end(ap);

    if (!real_ioctl)
        real_ioctl = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
    rc = real_ioctl(fd, request, arg);
    if (rc == -1 && errno == ENOTTY &&
        (request == TIOCMGET || request == TIOCMSET || request == TIOCMBIS || request == TIOCMBIC)) {
        if (request == TIOCMGET && arg)
            *(int *)arg = TIOCM_DTR | TIOCM_RTS | TIOCM_CTS | TIOCM_DSR | TIOCM_CD;
        errno = 0;
        return 0;
    }
    return rc;
}
