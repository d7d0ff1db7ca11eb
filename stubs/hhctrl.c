/* Stand-in for Windows' hhctrl.ocx, the HTML Help viewer, for running SetWindowSize under Mono.
   The viewer is not rebuilt: HtmlHelpA checks that the file is a compiled help file (it starts
   with "ITSF") and says on standard error which file and command it was asked to show. */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

intptr_t HtmlHelpA(intptr_t caller, const char *file, int command, int data)
{
    char magic[4];
    FILE *f = file ? fopen(file, "rb") : NULL;
    int ok = f && fread(magic, 1, 4, f) == 4 && memcmp(magic, "ITSF", 4) == 0;
    if (f)
        fclose(f);
    if (!ok)
        return 0;
    fprintf(stderr, "HtmlHelp: %s, command %d\n", file, command);
    return 1;
}
