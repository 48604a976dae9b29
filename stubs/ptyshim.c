/* Stand-in LD_PRELOAD shim: lets Mono's SerialPort set modem lines on a pty (which refuses TIOCM* ioctls). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>
#include <unistd.h>

static int lines = TIOCM_DTR | TIOCM_RTS | TIOCM_DSR | TIOCM_CTS | TIOCM_CD;

int ioctl(int fd, unsigned long req, ...)
{
	static int (*real)(int, unsigned long, ...);
	va_list ap;
	va_start(ap, req);
	void *arg = va_arg(ap, void *);
	va_end(ap);
	if (!real)
		real = dlsym(RTLD_NEXT, "ioctl");
	int r = real(fd, req, arg), e = errno;
	if (r == 0 || (e != ENOTTY && e != EINVAL) || !isatty(fd))
		return errno = e, r;
	int *v = arg;
	switch (req) {
	case TIOCMGET: *v = lines; return 0;
	case TIOCMSET: lines = *v; return 0;
	case TIOCMBIS: lines |= *v; return 0;
	case TIOCMBIC: lines &= ~*v; return 0;
	}
	return errno = e, r;
}
