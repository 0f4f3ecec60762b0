/* Stand-in for the two functions of Windows' user32.dll that GSGameMenu calls. Built into
   libuser32.so beside the exe, which Mono loads for "user32.dll". There are no native scroll
   bars here, so no style bits are set; the icon spacing message is accepted and ignored. */
#include <stdint.h>

int GetWindowLong(void *hWnd, int nIndex)
{
    return 0;
}

intptr_t SendMessage(void *hWnd, unsigned int msg, intptr_t wParam, intptr_t lParam)
{
    return 0;
}
