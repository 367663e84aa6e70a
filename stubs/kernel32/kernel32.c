/* Stand-in for Sleep of the Windows DLL kernel32, which frmReadBadge declares
   (Declare Sub Sleep Lib "kernel32"); Mono finds libkernel32.so beside the exe. */
#include <unistd.h>

void Sleep(int dwMilliseconds)
{
    if (dwMilliseconds > 0) usleep((useconds_t)dwMilliseconds * 1000);
}
