/* Stand-in for the Windows DLL functions ClockNet declares (dwmapi, kernel32, user32): there are
   no Windows DLLs here. Built from source with the program and mapped in App.config. The DWM
   answers "composition on" and keeps no frame; the counters give the time since boot;
   SendMessageA hands the message to the window through the hook the taskbar stand-in
   (stubs/Windows7.vb) registers, which calls the window's WndProc at once. */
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

typedef int64_t (*send_message_fn)(int64_t hwnd, uint32_t msg, int64_t wparam, int64_t lparam);
static send_message_fn send_message_hook;

void SetSendMessageHook(send_message_fn hook) { send_message_hook = hook; }
int64_t SendMessageA(int64_t hwnd, uint32_t msg, int64_t wparam, int64_t lparam)
{
    return send_message_hook ? send_message_hook(hwnd, msg, wparam, lparam) : 0;
}
