/* Stand-in for the Windows DLL functions ClockNet declares (dwmapi, kernel32): there are no
   Windows DLLs here. Built from source with the program and mapped in App.config. The DWM
   answers "composition on" and keeps no frame; the counters give the time since boot. */
#include <time.h>
#include <stdint.h>

static int64_t boot_ns(void)
{
    struct timespec t;
    clock_gettime(CLOCK_BOOTTIME, &t);
    return (int64_t)t.tv_sec * 1000000000 + t.tv_nsec;
}

int DwmIsCompositionEnabled(int *enabled) { *enabled = 1; return 0; }
int DwmExtendFrameIntoClientArea(void *hwnd, void *margins) { return 0; }
int64_t QueryPerformanceCounter(int64_t *count) { *count = boot_ns(); return 1; }
int64_t QueryPerformanceFrequency(int64_t *freq) { *freq = 1000000000; return 1; }
uint32_t GetTickCount(void) { return (uint32_t)(boot_ns() / 1000000); }
