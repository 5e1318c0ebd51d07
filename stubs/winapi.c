/* Stand-in for the Windows calls the program declares: user32 GetSystemMetrics and ShowCursor
   (bbinmain.vb) and winmm timeGetTime (bbinsys.vb). Mapped for Mono by dllmap in BBINGO7.exe.config.
   GetSystemMetrics(0/1) gives the X screen's real size, ShowCursor keeps the display counter,
   timeGetTime is a millisecond clock. */
#include <dlfcn.h>
#include <stdlib.h>
#include <time.h>

static int screen_size(int index)
{
    void *x = dlopen("libX11.so.6", RTLD_LAZY);
    if (!x) return 0;
    void *(*open_display)(const char *) = dlsym(x, "XOpenDisplay");
    int (*default_screen)(void *) = dlsym(x, "XDefaultScreen");
    int (*width)(void *, int) = dlsym(x, "XDisplayWidth");
    int (*height)(void *, int) = dlsym(x, "XDisplayHeight");
    int (*close_display)(void *) = dlsym(x, "XCloseDisplay");
    void *d = open_display(NULL);
    int size = 0;
    if (d) {
        int s = default_screen(d);
        size = index == 0 ? width(d, s) : height(d, s);
        close_display(d);
    }
    return size;
}

int GetSystemMetrics(int index)
{
    return index == 0 || index == 1 ? screen_size(index) : 0;
}

static int cursor_count = 0;

int ShowCursor(int show)
{
    cursor_count += show ? 1 : -1;
    return cursor_count;
}

unsigned int timeGetTime(void)
{
    struct timespec t;
    clock_gettime(CLOCK_MONOTONIC, &t);
    return (unsigned int)((long long)t.tv_sec * 1000 + t.tv_nsec / 1000000);
}
