/* Stand-in for the one user32.dll function the engine imports, SetWindowLong, which Mono cannot
   find on Linux. Built beside the exe as libuser32.so; Mono's own WinForms keeps the window's
   look, so this only records the new extended style of each window and returns the old one. */
#include <stdint.h>

#define SLOTS 64
static intptr_t hwnds[SLOTS];
static int styles[SLOTS];

int SetWindowLong(intptr_t hWnd, int nIndex, int dwNewLong)
{
    int i, old;
    (void)nIndex;
    for (i = 0; i < SLOTS && hwnds[i] != 0 && hwnds[i] != hWnd; i++)
        ;
    if (i == SLOTS)
        return 0;
    hwnds[i] = hWnd;
    old = styles[i];
    styles[i] = dwNewLong;
    return old;
}
