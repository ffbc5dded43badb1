using System;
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
		/// "file10". Off Windows there is no shlwapi.dll, so the same order is worked out here.
		/// </summary>
		public int Compare (string a, string b) =>
			Environment.OSVersion.Platform == PlatformID.Win32NT ? SafeNativeMethods.StrCmpLogicalW(a, b) : CompareLogical(a, b);

		/// <summary>
		/// Runs of digits compare by their number, everything else letter by letter ignoring case.
		/// </summary>
		private static int CompareLogical(string a, string b)
		{
			int i = 0, j = 0;
			while (i < a.Length && j < b.Length)
			{
				int result;
				if (char.IsDigit(a[i]) && char.IsDigit(b[j]))
				{
					int startA = i, startB = j;
					while (i < a.Length && char.IsDigit(a[i])) i++;
					while (j < b.Length && char.IsDigit(b[j])) j++;
					string numberA = a.Substring(startA, i - startA).TrimStart('0'), numberB = b.Substring(startB, j - startB).TrimStart('0');
					result = numberA.Length != numberB.Length ? numberA.Length.CompareTo(numberB.Length) : string.CompareOrdinal(numberA, numberB);
				}
				else
				{
					result = string.Compare(a, i++, b, j++, 1, StringComparison.CurrentCultureIgnoreCase);
				}
				if (result != 0) return result;
			}
			return (a.Length - i).CompareTo(b.Length - j);
		}
	}
}
