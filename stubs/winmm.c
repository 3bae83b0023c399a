/* Stand-in for Windows' winmm.dll, built as libwinmm.so, which Mono loads for the program's
   Declare of timeGetTime from "winmm.dll": the milliseconds of a monotonic clock, returned as
   the 64-bit Long that the Declare names. */
#include <time.h>

long long timeGetTime(void)
{
    struct timespec now;

    clock_gettime(CLOCK_MONOTONIC, &now);
    return (long long)now.tv_sec * 1000 + now.tv_nsec / 1000000;
}
