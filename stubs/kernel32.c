/* Stand-in for Windows' kernel32.dll, which is not there under Mono: only Sleep, as FrmMain declares it.
   The build compiles it into libkernel32.so beside BasicDrawing.exe, where Mono finds it for "kernel32". */
#include <time.h>

void Sleep(int dwMilliseconds)
{
    struct timespec t = { dwMilliseconds / 1000, (dwMilliseconds % 1000) * 1000000L };
    nanosleep(&t, NULL);
}
