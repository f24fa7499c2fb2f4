/* Stand-in for the one user32.dll function the engine imports, SetWindowLong, which Mono cannot
   find on Linux. Built beside the exe as libuser32.so. X11 has no extended window styles, so the
   call changes nothing and answers 0, as Windows does for a window that had none. */
#include <stdint.h>

int SetWindowLong(intptr_t hWnd, int nIndex, int dwNewLong)
{
    (void)hWnd;
    (void)nIndex;
    (void)dwNewLong;
    return 0;
}
