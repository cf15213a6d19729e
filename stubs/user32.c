/* Stand-in for Windows' user32, which Mono does not have: only the two functions that
 * frmASC2NUM declares to drag and resize its borderless window. Windows' window manager is not
 * rebuilt, so nothing moves; each call is printed to stderr and answered as Windows would
 * answer a call that did nothing. Build: gcc -shared -fPIC -o libuser32.so user32.c */
#include <stdint.h>
#include <stdio.h>

int ReleaseCapture(void)
{
    fprintf(stderr, "user32 stand-in: ReleaseCapture()\n");
    return 1;
}

int SendMessage(void *hWnd, int wMsg, intptr_t wParam, intptr_t lParam)
{
    fprintf(stderr, "user32 stand-in: SendMessage(msg=0x%X, wParam=0x%lX)\n",
            (unsigned)wMsg, (unsigned long)wParam);
    (void)hWnd;
    (void)lParam;
    return 0;
}
