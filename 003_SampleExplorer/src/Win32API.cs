/*
 * Calls WinHelp in user32.dll to open a help file at a context ID, or to close help for a window.
 * Each call reports success when WinHelp returns nonzero.
 */
using System;
using System.Runtime.InteropServices;

namespace SampleExplorer {
	public class Win32API
	{
		const int HELP_CONTEXT = 0x0001;
		const int HELP_QUIT = 0x0002;

		const String DLL32_USER = "user32.dll";
		[DllImport(DLL32_USER)]
		public static extern int WinHelp(int hWnd, String helpFileName, UInt32 type, int dwData);

		/* ヘルプ参照 */
		public static bool ShowHelp(IntPtr hWnd, String helpFileName, int context) { return (WinHelp(hWnd.ToInt32(), helpFileName, HELP_CONTEXT, context) != 0); }
		public static bool CloseHelp(IntPtr hWnd) { return (WinHelp(hWnd.ToInt32(), "", HELP_QUIT, 0) != 0); }
	}
}
