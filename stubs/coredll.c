/* Stand-in for the two counter functions of coredll.dll, the Windows CE system library,
   built as libcoredll.so so that Mono finds it for Lib "coredll.dll".
   The counter is the machine's monotonic clock in nanoseconds. */
#include <stdint.h>
#include <time.h>

short QueryPerformanceCounter(int64_t *count)
{
    struct timespec now;
    clock_gettime(CLOCK_MONOTONIC, &now);
    *count = (int64_t)now.tv_sec * 1000000000 + now.tv_nsec;
    return 1;
}

short QueryPerformanceFrequency(int64_t *frequency)
{
    *frequency = 1000000000;
    return 1;
}
