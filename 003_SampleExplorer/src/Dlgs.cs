/*
 * Wrappers for modal message boxes with Japanese captions for information, error and yes/no
 * confirmation. Overloads that take a form make the box owned by it, and the rest pass null. Ok
 * and Err always return false, so a caller can show a message and return failure in one statement.
 */
using System.Windows.Forms;

namespace SampleExplorer {
	public struct Dlgs {
		public static bool Ok(string msg, Form form) {
			MessageBox.Show(form, msg, "情報", MessageBoxButtons.OK, MessageBoxIcon.Information);
			return false;
		}
		public static bool Ok(string msg) { return Ok(msg, null); }

		public static bool Err(string msg, Form form) {
			MessageBox.Show(form, msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return false;
		}
		public static bool Err(string msg) { return Err(msg, null); }

		public static bool RunTimeErr(string msg) { return Err("[RunTimeError] at " + msg); }

		public static bool YesNo(string msg, Form form) {
			return (MessageBox.Show(form, msg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes);
		}
		public static bool YesNo(string msg) { return YesNo(msg, null); }
	}
}
