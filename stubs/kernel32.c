/* Stand-in for the Windows kernel32.dll, which Mono on Linux cannot load. It holds only
   GetUserDefaultLCID, returning a long as the Declare reads it: 1041 (Japanese) when LANG starts with "ja", else 1033 (English, US). */
#include <stdlib.h>
#include <string.h>

long GetUserDefaultLCID(void)
{
    const char *lang = getenv("LANG");
    return (lang != NULL && strncmp(lang, "ja", 2) == 0) ? 1041 : 1033;
}
