/*
 * Stand-in for user32.dll, the Windows library behind WindowsAPI.FlashWindow. It holds the one call
 * the program makes, FlashWindowEx, and is built as libuser32.so beside the program, where Mono
 * looks for "user32.dll". There is no Windows taskbar here to flash, so it flashes nothing and
 * answers as Windows does for a window that was not active before the call (zero).
 */
#include <stdint.h>

typedef struct {
    uint32_t cbSize;
    void *hwnd;
    uint32_t dwFlags;
    uint32_t uCount;
    uint32_t dwTimeout;
} FLASHWINFO;

int FlashWindowEx(const FLASHWINFO *pfwi)
{
    (void)pfwi;
    return 0;
}
