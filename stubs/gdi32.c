/*
 * Stand-in for the gdi32 call that FrmDontShow.Picture1_Paint makes (mdlWindows declares it), for
 * running the program under Mono on Linux. It stands in for the Windows renderer, so it is plain:
 * GetStockObject gives a handle for the stock object asked for, and nothing is drawn with it.
 * WL21A20.exe.config maps "gdi32" here, because Mono's own mapping sends it to libgdiplus.
 */
#include <stdint.h>

int32_t GetStockObject(int32_t nIndex)
{
    return 0x100 + nIndex;
}
