/* Stand-in for Shell32's SHInvokePrinterCommandA, built as libShell32.so so that Mono finds it
 * for Lib "Shell32.dll". There are no printer property pages here: it says which action and
 * printer were asked for, and returns success. */
#include <stdio.h>

int SHInvokePrinterCommandA(int hwnd, int action, const char *buf1, const char *buf2, int modal)
{
    fprintf(stderr, "SHInvokePrinterCommandA stand-in: action %d for printer \"%s\"\n",
            action, buf1 ? buf1 : "");
    return 1;
}
