/* Stand-in for FTDI's D2XX driver (FTD2XX.DLL): one device, named by FTD2XX_DESCRIPTION and
   FTD2XX_SERIAL, whose bytes go to the pty link FTD2XX_PORT (default ./USB0); no link, no device. */
#include <fcntl.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/stat.h>
#include <termios.h>
#include <unistd.h>

typedef uint32_t DWORD;
typedef DWORD FT_STATUS;
typedef void *FT_HANDLE;
enum { FT_OK, FT_INVALID_HANDLE, FT_DEVICE_NOT_FOUND, FT_DEVICE_NOT_OPENED, FT_IO_ERROR };

static struct { int fd, n; char buf[8192]; } dev = { -1 };

static const char *env(const char *name, const char *def)
{
	const char *s = getenv(name);
	return s ? s : def;
}

static const char *port(void) { return env("FTD2XX_PORT", "USB0"); }
static const char *descr(void) { return env("FTD2XX_DESCRIPTION", "QuareLin"); }
static const char *serial(void) { return env("FTD2XX_SERIAL", "FT000001"); }

static DWORD count(void)
{
	struct stat st;
	return stat(port(), &st) == 0;
}

static void fill(void)
{
	ssize_t r;
	while (dev.n < (int)sizeof dev.buf && (r = read(dev.fd, dev.buf + dev.n, sizeof dev.buf - dev.n)) > 0)
		dev.n += r;
}

#define CHECK(h) if ((h) != &dev || dev.fd < 0) return FT_INVALID_HANDLE

FT_STATUS FT_ListDevices(void *arg1, void *arg2, DWORD flags)
{
	if (flags & 0x80000000) {
		*(DWORD *)arg1 = count();
		return FT_OK;
	}
	if (!(flags & 0x40000000) || (DWORD)(uintptr_t)arg1 >= count())
		return FT_DEVICE_NOT_FOUND;
	if (flags & 1)
		snprintf(arg2, 16, "%s", serial());
	else
		snprintf(arg2, 64, "%s", descr());
	return FT_OK;
}

FT_STATUS FT_OpenEx(void *arg, DWORD flags, FT_HANDLE *h)
{
	struct termios t;
	if (!count() || strcmp(arg, flags == 1 ? serial() : descr()))
		return FT_DEVICE_NOT_FOUND;
	if (dev.fd >= 0 || (dev.fd = open(port(), O_RDWR | O_NOCTTY | O_NONBLOCK)) < 0)
		return FT_DEVICE_NOT_OPENED;
	tcgetattr(dev.fd, &t);
	cfmakeraw(&t);
	tcsetattr(dev.fd, TCSANOW, &t);
	dev.n = 0;
	*h = &dev;
	return FT_OK;
}

FT_STATUS FT_Close(FT_HANDLE h)
{
	CHECK(h);
	close(dev.fd);
	dev.fd = -1;
	return FT_OK;
}

FT_STATUS FT_ResetDevice(FT_HANDLE h) { CHECK(h); return FT_OK; }
FT_STATUS FT_SetBaudRate(FT_HANDLE h, DWORD baud) { CHECK(h); return FT_OK; }
FT_STATUS FT_SetDataCharacteristics(FT_HANDLE h, unsigned char bits, unsigned char stop, unsigned char parity) { CHECK(h); return FT_OK; }
FT_STATUS FT_SetFlowControl(FT_HANDLE h, unsigned short flow, unsigned char xon, unsigned char xoff) { CHECK(h); return FT_OK; }

FT_STATUS FT_Purge(FT_HANDLE h, DWORD mask)
{
	CHECK(h);
	if (mask & 1) {
		tcflush(dev.fd, TCIFLUSH);
		dev.n = 0;
	}
	if (mask & 2)
		tcflush(dev.fd, TCOFLUSH);
	return FT_OK;
}

FT_STATUS FT_Write(FT_HANDLE h, void *buf, DWORD n, DWORD *written)
{
	CHECK(h);
	ssize_t r = write(dev.fd, buf, n);
	*written = r < 0 ? 0 : r;
	return r < 0 ? FT_IO_ERROR : FT_OK;
}

FT_STATUS FT_GetQueueStatus(FT_HANDLE h, DWORD *rx)
{
	CHECK(h);
	fill();
	*rx = dev.n;
	return FT_OK;
}

FT_STATUS FT_Read(FT_HANDLE h, void *buf, DWORD n, DWORD *got)
{
	CHECK(h);
	fill();
	if (n > (DWORD)dev.n)
		n = dev.n;
	memcpy(buf, dev.buf, n);
	memmove(dev.buf, dev.buf + n, dev.n -= n);
	*got = n;
	return FT_OK;
}
