/* Stand-in for the Windows libraries User32.dll (GetDC, ReleaseDC) and gdi32.dll (GetDeviceCaps),
   which Mono doesn't have. LMWebCreatorMenuSystemRes9.dll.config sends both here. It answers the
   logical dpi Windows uses at normal scaling. */
#include <stdint.h>

#define LOGPIXELSX 88
#define LOGPIXELSY 90
#define SCREEN_DC 1

int32_t GetDC(intptr_t hwnd) { return SCREEN_DC; }

int32_t ReleaseDC(intptr_t hwnd, intptr_t hdc) { return 1; }

int32_t GetDeviceCaps(intptr_t hdc, int32_t index)
{
    return (index == LOGPIXELSX || index == LOGPIXELSY) ? 96 : 0;
}
