/* Stand-in for Windows' winmm.dll, built as libwinmm.so, which Mono loads for the program's
   Declare of timeGetTime from "winmm.dll": the milliseconds of a monotonic clock, returned as
   the 32-bit DWORD of Windows' timeGetTime, which wraps around after about 49.7 days. */
#include <stdint.h>
#include <time.h>

uint32_t timeGetTime(void)
{
    struct timespec now;

    clock_gettime(CLOCK_MONOTONIC, &now);
    return (uint32_t)((uint64_t)now.tv_sec * 1000 + now.tv_nsec / 1000000);
}
