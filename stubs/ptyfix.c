/* Stand-in for a serial port's modem lines, loaded with LD_PRELOAD: Mono's SerialPort.Open
   sets DTR and RTS with TIOCMGET and TIOCMSET, which a pseudo-terminal refuses (ENOTTY). */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <errno.h>
#include <asm/ioctls.h>

int ioctl(int fd, unsigned long request, int *arg)
{
    int (*real)(int, unsigned long, int *) = dlsym(RTLD_NEXT, "ioctl");
    int r = real(fd, request, arg);
    if (r < 0 && errno == ENOTTY && (request == TIOCMGET || request == TIOCMSET)) {
        if (request == TIOCMGET)
            *arg = 0;
        return 0;
    }
    return r;
}
