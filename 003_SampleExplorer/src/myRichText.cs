/*
 * A RichTextBox that loads a file through a TextFile helper into its Lines. It raises CaretMoved
 * with a 1-based line and column whenever the selection changes. If the helper reports failure,
 * FromFile returns false and keeps the existing text. If an exception is thrown, the box is
 * cleared instead. FileName is updated only after a successful load.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer {
	public class myRichText : System.Windows.Forms.RichTextBox {
		public delegate void CaretMovedEventHandler(object sender, int line, int pos);
		public event 	CaretMovedEventHandler CaretMoved;

		private TextFile FTextFile = null;
		private string FFileName = "";
		/// <summary> 
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;

		public myRichText() {
			//
			// Windows フォーム デザイナ サポートに必要です。
			//
			InitializeComponent();
			FTextFile = new TextFile();
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing ) {
			if( disposing ) {
				if(components != null) {
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region コンポーネント デザイナで生成されたコード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を 
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion

		public bool FromFile(string fname, bool showErr, bool binChk) {
			bool ret = false;
			try {
				if (FTextFile.FromFile(fname, showErr, binChk, false)) {
					this.Clear();
					this.Lines = FTextFile.ToStrings();
					FFileName = fname;
					ret = true;
				}
			}
			catch {
				this.Clear();
			}
			return ret;
		}
		protected void OnCaretMove(int line, int pos) {
			if (CaretMoved != null) {
				CaretMoved(this, line, pos);
			}
		}
		/// <summary>
		/// GetLineFromCharIndex is zero-based, so 1 is added.
		/// </summary>
		public int CurrentLine { get { return GetLineFromCharIndex(SelectionStart) + 1; } }
		/// <summary>
		/// Takes the caret's pixel point, moves X to 1 to land at the start of that displayed line,
		/// and counts characters from there. A caret at index 25 on a line starting at 20 gives 6.
		/// With word wrap on, the count starts at the wrapped line, not the text line.
		/// </summary>
		public int CurrentPos {
			get {
				Point pt = GetPositionFromCharIndex(SelectionStart);
				pt.X = 1;
				return SelectionStart - GetCharIndexFromPosition(pt) + 1;
			}
		}
		public string FileName { get { return FFileName; } }

		/// <summary>
		/// CaretMoved is raised before the base call, so its handlers run ahead of SelectionChanged
		/// subscribers.
		/// </summary>
		protected override void OnSelectionChanged(System.EventArgs e) {
			OnCaretMove(CurrentLine, CurrentPos);
			base.OnSelectionChanged(e);
		}
	}
}
