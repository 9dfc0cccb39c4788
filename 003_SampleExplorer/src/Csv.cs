/*
 * Static helpers that convert between delimited strings and string or int arrays, with comma as
 * the default separator. They also store a Rectangle as a four-number "left,top,width,height"
 * string. StringToBounds returns a Rectangle of all -1 when the text does not hold exactly four
 * integers.
 */
using System;
using System.Drawing;

namespace SampleExplorer {
	public struct Csv {
		private static char fSep = ',';

		public static string[] ToStrings(string csv, char sep){
			return csv.Split(sep);
		}
		public static string[] ToStrings(string csv) { return ToStrings(csv, fSep); }
		public static string[] ToStrings(object[] objs) {
			string[] strs = new string[objs.Length];
			for(int i = 0;i<objs.Length;i++) {
				strs[i] = objs[i].ToString();
			}
			return strs;
		}

		public static int[] ToInts(string csv, char sep){
			string[] strs = ToStrings(csv, sep);
			try {
				int[] ints = new int[strs.Length];
				for (int i = 0; i < strs.Length; i++) {
					ints[i] = int.Parse(strs[i]);
				}
				return ints;
			}
			catch {
				// Any field that int.Parse rejects, such as an empty string from "" or "1,,2",
				// makes the whole result null rather than a partial array.
				return null;
			}
		}
		public static int[] ToInts(string csv) { return ToInts(csv, fSep); }
		
		public static string ToCsv(int[] ints, char sep){
			string s = "";
			for (int i = 0; i < ints.Length; i++) {
				s += ints[i].ToString() + sep;
			}
			// Drops the trailing separator; for {1,2} the loop builds "1,2," and "1,2" is
			// returned.
			return s.Remove(s.Length - 1, 1);
		}
		public static string ToCsv(int[] ints) { return ToCsv(ints, fSep); }

		public static Rectangle StringToBounds(string csv) {
			int[] ary = ToInts(csv);
			if ((ary != null) && (ary.Length == 4)) return new Rectangle(ary[0], ary[1], ary[2], ary[3]);
			else return new Rectangle(-1, -1, -1, -1);
		}
		public static string BoundsToString(Rectangle rc) {
			int[] ary = new int[4];
			ary[0] = rc.Left;
			ary[1] = rc.Top;
			ary[2] = rc.Width;
			ary[3] = rc.Height;
			return ToCsv(ary);
		}
		/// <summary>
		/// Removes the suffix at most once; RemoveEnd("a.txt", ".txt") gives "a", and a string
		/// without that ending comes back unchanged.
		/// </summary>
		public static string RemoveEnd(string str, string last) {
			if (!str.EndsWith(last)) return str;
			return str.Substring(0, str.Length - last.Length);
		}
	}
}
