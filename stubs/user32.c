/* Stand-in for Windows' user32.dll, which Linux lacks: the one function that WallpaperChanger
 * calls. For SPI_SETDESKWALLPAPER it records the picture's path as the desktop's wallpaper in
 * ~/.desktop-wallpaper and answers TRUE, or FALSE where the picture or the record can't be opened.
 * Mono passes the string as UTF-8. Build: cc -shared -fPIC -o stubs/libuser32.so stubs/user32.c */
#include <stdio.h>
#include <stdlib.h>

#define SPI_SETDESKWALLPAPER 0x0014

int SystemParametersInfo(unsigned int uiAction, unsigned int uiParam, const char *pvParam, unsigned int fWinIni)
{
    char record[4096];
    FILE *f;

    if (uiAction != SPI_SETDESKWALLPAPER || pvParam == NULL)
        return 0;
    /* An empty path takes the wallpaper away; any other must name a picture that can be read. */
    if (*pvParam != '\0') {
        if ((f = fopen(pvParam, "rb")) == NULL)
            return 0;
        fclose(f);
    }
    snprintf(record, sizeof record, "%s/.desktop-wallpaper", getenv("HOME"));
    if ((f = fopen(record, "w")) == NULL)
        return 0;
    fputs(pvParam, f);
    return fclose(f) == 0;
}
