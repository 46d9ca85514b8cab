/* Stand-in for the two user32.dll calls in frmWeatherDesktop's Load (Windows only), built with gcc
 * into libuser32.so beside WeatherDesktop.exe, where Mono looks for "user32.dll". */
#include <stdint.h>

/* No Windows cursor can be made here, so no handle is returned, as for a file that can't load. */
intptr_t LoadCursorFromFile(const char *path)
{
    (void)path;
    return 0;
}

/* The pointer is left where it is; the call reports success. */
int SetCursorPos(int x, int y)
{
    (void)x;
    (void)y;
    return 1;
}
