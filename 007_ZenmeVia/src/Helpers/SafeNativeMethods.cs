/*
 * Declares the Windows shlwapi StrCmpLogicalW import used for natural string ordering on Windows.
 */
using System.Security;
using System.Runtime.InteropServices;

namespace ZenmeVia.Helpers
{
	[SuppressUnmanagedCodeSecurity]
	static class SafeNativeMethods
	{
		[DllImport("shlwapi.dll", CharSet = CharSet.Unicode)]
		public static extern int StrCmpLogicalW(string psz1, string psz2);
	}
}
