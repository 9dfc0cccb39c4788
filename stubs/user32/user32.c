/* Stand-in for the Windows help engine (WinHelp in user32.dll), which Mono cannot load and which
   is not rebuilt: it reports the help file, command and context it was asked for on standard
   error and answers success. */
#include <stdio.h>

int WinHelp(int hWnd, const char *helpFileName, unsigned int type, int dwData)
{
	fprintf(stderr, "WinHelp file=\"%s\" command=%u context=%d\n", helpFileName, type, dwData);
	fflush(stderr);
	return 1;
}
