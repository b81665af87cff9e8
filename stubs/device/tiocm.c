/* Part of the device stand-in; not the program's code. Preloaded (LD_PRELOAD) into the program,
 * the stand-in and the tests so that Mono's SerialPort can open a pseudo-terminal: Open reads the
 * modem lines (TIOCMGET), which a pseudo-terminal lacks, and Mono takes only EINVAL as "no modem
 * lines". Where the device has none (ENOTTY), this answers as if the lines were clear. A real
 * serial port answers as before. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <stdarg.h>
#include <sys/ioctl.h>

int ioctl(int fd, unsigned long request, ...)
{
	static int (*real_ioctl)(int, unsigned long, void *);
	va_list ap;
	void *arg;
	int result;

	va_start(ap, request);
	arg = va_arg(ap, void *);
	va_end(ap);
	if (!real_ioctl)
		real_ioctl = (int (*)(int, unsigned long, void *))dlsym(RTLD_NEXT, "ioctl");
	result = real_ioctl(fd, request, arg);
	if (result == -1 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
		if (request == TIOCMGET)
			*(int *)arg = 0;
		result = 0;
	}
	return result;
}
