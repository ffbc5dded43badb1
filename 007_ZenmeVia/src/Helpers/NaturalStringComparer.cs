using System.Collections.Generic;

namespace ZenmeVia.Helpers
{
	/// <summary>
	/// Compares two strings in natural sort order e.g. 1 2 22 100 991.
	/// </summary>
	public sealed class NaturalStringComparer : IComparer<string>
	{
		/// <summary>
		/// Returns negative, zero or positive like any comparer, e.g. "file2" sorts before
		/// "file10".
		/// </summary>
		public int Compare (string a, string b) => SafeNativeMethods.StrCmpLogicalW(a, b);
	}
}
