/* Stand-in for kernel32's Sleep, which GetReading calls on the probe path: no Windows DLL exists here. */
#include <time.h>

void Sleep(int dwMilliseconds)
{
    struct timespec t = { dwMilliseconds / 1000, (long)(dwMilliseconds % 1000) * 1000000L };
    nanosleep(&t, NULL);
}
