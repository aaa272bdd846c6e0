/* tiocm_shim.c - LD_PRELOAD shim that gives ptys fake modem lines for the radio stand-in.
 * Linux ptys reject TIOCMGET/TIOCMSET/TIOCMBIS/TIOCMBIC (ENOTTY), which makes .NET, Mono
 * and Wine serial code fail. When the real ioctl fails that way on a tty, this keeps one
 * per-process modem-line word instead: DTR/RTS as set, CTS/DSR/CD always clear (CTS low =
 * radio ready). All other ioctls pass through.
 * Build: gcc -shared -fPIC -O2 -o stubs/tiocm_shim.so stubs/tiocm_shim.c -ldl
 * Use:   LD_PRELOAD=$PWD/stubs/tiocm_shim.so <program> */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines = TIOCM_DTR | TIOCM_RTS;

int ioctl(int fd, unsigned long req, ...)
{
	static int (*real)(int, unsigned long, ...);
	va_list ap;
	va_start(ap, req);
	void *arg = va_arg(ap, void *);
	va_end(ap);
	if (!real)
		real = (int (*)(int, unsigned long, ...))dlsym(RTLD_NEXT, "ioctl");
	int r = real(fd, req, arg), e = errno;
	int *p = arg;
	if (r == 0 || (e != ENOTTY && e != EINVAL) || !p || !isatty(fd) ||
	    (req != TIOCMGET && req != TIOCMSET && req != TIOCMBIS && req != TIOCMBIC)) {
		errno = e;
		return r;
	}
	if (req == TIOCMGET)
		*p = lines & (TIOCM_DTR | TIOCM_RTS);
	else if (req == TIOCMSET)
		lines = *p;
	else if (req == TIOCMBIS)
		lines |= *p;
	else
		lines &= ~*p;
	errno = e;
	return 0;
}
