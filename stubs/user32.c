/*
 * Stand-in for the user32 call that FrmDontShow.Picture1_Paint makes (mdlWindows declares it), for
 * running the program under Mono on Linux, where Mono looks the DLL up as libuser32.so. It stands
 * in for the Windows renderer, so it is plain: FillRect draws nothing and reports success.
 */
#include <stdint.h>

typedef struct {
    int32_t left;
    int32_t top;
    int32_t right;
    int32_t bottom;
} RECT;

int32_t FillRect(int32_t hdc, const RECT *lpRect, int32_t hBrush)
{
    (void)hdc;
    (void)lpRect;
    (void)hBrush;
    return 1;
}
