/* Stand-in for the Windows shell32.dll, which Mono on Linux cannot load. It holds only
   SHInvokePrinterCommandA, called for the printer's Properties: there is no Windows printer
   dialog here, so it names the printer on standard error and returns 1 (success). */
#include <stdio.h>

int SHInvokePrinterCommandA(int hwnd, int action, const char *printer, const char *port, int modal)
{
    fprintf(stderr, "printer properties (action %d): %s\n", action, printer ? printer : "");
    return 1;
}
