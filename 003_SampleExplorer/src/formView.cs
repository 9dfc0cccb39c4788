/*
 * A read-only text viewer window. The Load button or its context menu item picks a file with the
 * open-file dialog and loads it into a myRichText box. The status bar shows the caret line and
 * column and a hover hint. BuildupWindow restores window position, dialog filter index, word wrap
 * and right-to-left from Connect.Registry. SettleWindow writes the same values back before the
 * base class runs.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer {
	public class formView : myForm {
		private System.Windows.Forms.OpenFileDialog dlgOpen;
		private System.Windows.Forms.StatusBarPanel pnlBtn;
		private System.Windows.Forms.StatusBarPanel pnlPos;
		private System.Windows.Forms.StatusBarPanel pnlHint;
		private System.Windows.Forms.StatusBar barStatus;
		private System.Windows.Forms.Button btnLoad;
		private myRichText textBox;
		private System.Windows.Forms.ContextMenu menuEdit;
		private System.Windows.Forms.MenuItem menuCopy;
		private System.Windows.Forms.MenuItem menuSelectAll;
		private System.Windows.Forms.MenuItem menuWordWrap;
		private System.Windows.Forms.MenuItem menuRightToLeft;
		private System.Windows.Forms.MenuItem menuLoad;
		private System.Windows.Forms.MenuItem menuItem1;
		private System.Windows.Forms.MenuItem menuItem2;
		private System.Windows.Forms.MenuItem menuItem3;
		/// <summary> 
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;

		public formView() {
			//
			// Windows フォーム デザイナサポートに必要です。
			//
			InitializeComponent();
			// Runs after InitializeComponent, because pnlHint must already exist when it is handed
			// to the base class as the hint panel.
			CanClose = false;
			HintPanel = pnlHint;
			HelpContext = Inc.ctxViewHelp;
		}

		/// <summary>
		/// 使用されているすべてのリソースをクリーンアップします。
		/// </summary>
		protected override void Dispose( bool disposing ) {
			if( disposing ) {
				if(components != null) {
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Windows フォーム デザイナで生成されたコード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(formView));
			this.btnLoad = new System.Windows.Forms.Button();
			this.dlgOpen = new System.Windows.Forms.OpenFileDialog();
			this.barStatus = new System.Windows.Forms.StatusBar();
			this.pnlBtn = new System.Windows.Forms.StatusBarPanel();
			this.pnlPos = new System.Windows.Forms.StatusBarPanel();
			this.pnlHint = new System.Windows.Forms.StatusBarPanel();
			this.textBox = new SampleExplorer.myRichText();
			this.menuEdit = new System.Windows.Forms.ContextMenu();
			this.menuLoad = new System.Windows.Forms.MenuItem();
			this.menuItem1 = new System.Windows.Forms.MenuItem();
			this.menuCopy = new System.Windows.Forms.MenuItem();
			this.menuItem2 = new System.Windows.Forms.MenuItem();
			this.menuSelectAll = new System.Windows.Forms.MenuItem();
			this.menuItem3 = new System.Windows.Forms.MenuItem();
			this.menuWordWrap = new System.Windows.Forms.MenuItem();
			this.menuRightToLeft = new System.Windows.Forms.MenuItem();
			((System.ComponentModel.ISupportInitialize)(this.pnlBtn)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlPos)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlHint)).BeginInit();
			this.SuspendLayout();
			// 
			// btnLoad
			// 
			this.btnLoad.Location = new System.Drawing.Point(2, 281);
			this.btnLoad.Name = "btnLoad";
			this.btnLoad.Size = new System.Drawing.Size(72, 20);
			this.btnLoad.TabIndex = 1;
			this.btnLoad.TabStop = false;
			this.btnLoad.Text = "読込(&L)";
			this.btnLoad.Click += new System.EventHandler(this.btnLoad_Click);
			this.btnLoad.MouseMove += new System.Windows.Forms.MouseEventHandler(btnLoad_MouseMove);
			// 
			// dlgOpen
			// 
			this.dlgOpen.AddExtension = false;
			this.dlgOpen.Filter = "C#ファイル(cs;resx;sln)|*.cs;*.resx;*.sln|VBファイル(vb;resx;sln)|*.vb;*.resx;*.sln" +
				"|C++ファイル(cpp;h,sln;vc)|*.cpp;*.h;*.sln;*.vcproj|すべてのファイル(*.*)|*.*";
			this.dlgOpen.Title = "読み込むテキストファイルを選択してください。";
			// 
			// barStatus
			// 
			this.barStatus.Location = new System.Drawing.Point(0, 278);
			this.barStatus.Name = "barStatus";
			this.barStatus.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {
																						 this.pnlBtn,
																						 this.pnlPos,
																						 this.pnlHint});
			this.barStatus.ShowPanels = true;
			this.barStatus.Size = new System.Drawing.Size(292, 24);
			this.barStatus.TabIndex = 2;
			this.barStatus.MouseMove += new System.Windows.Forms.MouseEventHandler(this.ctrl_MouseMove);
			// 
			// pnlBtn
			// 
			this.pnlBtn.Width = 75;
			// 
			// pnlPos
			// 
			this.pnlPos.Alignment = System.Windows.Forms.HorizontalAlignment.Center;
			this.pnlPos.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents;
			this.pnlPos.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None;
			this.pnlPos.Text = "10行/32桁";
			this.pnlPos.Width = 70;
			// 
			// pnlHint
			// 
			this.pnlHint.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
			this.pnlHint.Width = 131;
			// 
			// textBox
			// 
			this.textBox.ContextMenu = this.menuEdit;
			this.textBox.Dock = System.Windows.Forms.DockStyle.Fill;
			this.textBox.HideSelection = false;
			this.textBox.Name = "textBox";
			this.textBox.ReadOnly = true;
			this.textBox.Size = new System.Drawing.Size(292, 278);
			this.textBox.TabIndex = 3;
			this.textBox.Text = "";
			this.textBox.WordWrap = false;
			this.textBox.CaretMoved += new SampleExplorer.myRichText.CaretMovedEventHandler(this.textBox_CaretMoved);
			this.textBox.MouseMove += new System.Windows.Forms.MouseEventHandler(this.ctrl_MouseMove);
			// 
			// menuEdit
			// 
			this.menuEdit.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.menuLoad,
																					 this.menuItem1,
																					 this.menuCopy,
																					 this.menuItem2,
																					 this.menuSelectAll,
																					 this.menuItem3,
																					 this.menuWordWrap,
																					 this.menuRightToLeft});
			this.menuEdit.Popup += new System.EventHandler(this.menuEdit_Popup);
			// 
			// menuLoad
			// 
			this.menuLoad.Index = 0;
			this.menuLoad.Text = "読込(&L)";
			this.menuLoad.Click += new System.EventHandler(this.menuLoad_Click);
			this.menuLoad.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem1
			// 
			this.menuItem1.Index = 1;
			this.menuItem1.Text = "-";
			// 
			// menuCopy
			// 
			this.menuCopy.Index = 2;
			this.menuCopy.Text = "コピー(&C)";
			this.menuCopy.Click += new System.EventHandler(this.menuCopy_Click);
			this.menuCopy.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem2
			// 
			this.menuItem2.Index = 3;
			this.menuItem2.Text = "-";
			// 
			// menuSelectAll
			// 
			this.menuSelectAll.Index = 4;
			this.menuSelectAll.Text = "すべて選択(&A)";
			this.menuSelectAll.Click += new System.EventHandler(this.menuSelectAll_Click);
			this.menuSelectAll.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem3
			// 
			this.menuItem3.Index = 5;
			this.menuItem3.Text = "-";
			// 
			// menuWordWrap
			// 
			this.menuWordWrap.Index = 6;
			this.menuWordWrap.Text = "ワードラップ(&W)";
			this.menuWordWrap.Click += new System.EventHandler(this.menuWordWrap_Click);
			this.menuWordWrap.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuRightToLeft
			// 
			this.menuRightToLeft.Index = 7;
			this.menuRightToLeft.Text = "右から左へ(&T)";
			this.menuRightToLeft.Click += new System.EventHandler(this.menuRightToLeft_Click);
			this.menuRightToLeft.Select += new System.EventHandler(this.menu_Select);
			// 
			// formView
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			this.ClientSize = new System.Drawing.Size(292, 302);
			this.Controls.Add(this.textBox);
			this.Controls.Add(this.btnLoad);
			this.Controls.Add(this.barStatus);
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Name = "formView";
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Resize += new System.EventHandler(this.formView_Resize);
			this.HelpRequested += new System.Windows.Forms.HelpEventHandler(this.formView_HelpRequested);
			((System.ComponentModel.ISupportInitialize)(this.pnlBtn)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlPos)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlHint)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// The setter keeps the menu check mark in step with the text box, so menuWordWrap_Click
		/// can simply invert the getter.
		/// </summary>
		public bool WordWrap {
			get { return textBox.WordWrap; }
			set {
				textBox.WordWrap = value;
				menuWordWrap.Checked = value;
			}
		}
		/// <summary>
		/// Only RightToLeft.Yes reads as true, so Inherit counts as false.
		/// </summary>
		public bool EditRightToLeft {
			get { return textBox.RightToLeft == RightToLeft.Yes; }
			set {
				textBox.RightToLeft = (value) ? RightToLeft.Yes : RightToLeft.No;
				menuRightToLeft.Checked = value;
			}		
		}

		private void btnLoad_Click(object sender, System.EventArgs e) {
			// Cancelling the dialog leaves the current text as it was.
			if (dlgOpen.ShowDialog(this) == DialogResult.OK) { 
				FromFile(dlgOpen.FileName);
			}
		}

		private void formView_Resize(object sender, System.EventArgs e) {
			// After each resize, keeps the button sitting 3 pixels below the top of the status
			// bar, over the 75-pixel pnlBtn panel.
			btnLoad.Top = barStatus.Top + 3;
		}

		private void textBox_CaretMoved(object sender, int line, int pos) {
			// line and pos arrive 1-based from myRichText.CaretMoved.
			pnlPos.Text = line + " 行／" + pos + " 桁";
		}

		private void formView_HelpRequested(object sender, System.Windows.Forms.HelpEventArgs hlpevent) {
			ShowHelp(Connect.Registry.HelpFileName);
			hlpevent.Handled = true;
		}

		private void menuEdit_Popup(object sender, System.EventArgs e) {
			// Re-evaluated each time the menu opens, so Copy is enabled only while text is
			// selected.
			menuCopy.Enabled = (textBox.SelectionLength > 0);
		}

		private void menuLoad_Click(object sender, System.EventArgs e) {
			// Reuses the button handler, which reads neither sender nor args.
			btnLoad_Click(null, null);
		}

		private void menuCopy_Click(object sender, System.EventArgs e) {
			textBox.Copy();
		}

		private void menuSelectAll_Click(object sender, System.EventArgs e) {
			textBox.SelectAll();
		}

		private void menuWordWrap_Click(object sender, System.EventArgs e) {
			WordWrap = !WordWrap;
		}

		private void menuRightToLeft_Click(object sender, System.EventArgs e) {
			EditRightToLeft = !EditRightToLeft;
		}

		/// <summary>
		/// On success the title becomes "file : folder", e.g. C:\src\a.cs gives "a.cs : C:\src",
		/// and the window is raised and shown. On failure the title and visibility stay unchanged.
		/// </summary>
		public bool FromFile(string fname) {
			if (textBox.FromFile(fname, true, true)) {
				this.Text = System.IO.Path.GetFileName(fname) + " : " + System.IO.Path.GetDirectoryName(fname);
				BringToFront();
				Show();
				return true;
			}
			return false;
		}

		/// <summary>
		/// Settings are applied through the WordWrap and EditRightToLeft properties, so the menu
		/// check marks follow. The base call comes last.
		/// </summary>
		public override bool BuildupWindow() {
			textBox.BackColor = Color.FromKnownColor(KnownColor.Window);
			Connect.Registry.SetWindowPos(this, BCRegistry.idxOfViewWindow, false);
			dlgOpen.FilterIndex = Connect.Registry.OpenFilterIndex;
			WordWrap = Connect.Registry.WordWrap;
			EditRightToLeft = Connect.Registry.RightToLeft;
			return base.BuildupWindow();
		}

		/// <summary>
		/// Saves the same four values BuildupWindow loaded, using true where BuildupWindow passes
		/// false to SetWindowPos.
		/// </summary>
		public override void SettleWindow() {
			Connect.Registry.SetWindowPos(this, BCRegistry.idxOfViewWindow, true);
			Connect.Registry.OpenFilterIndex = dlgOpen.FilterIndex;
			Connect.Registry.WordWrap = WordWrap;
			Connect.Registry.RightToLeft = EditRightToLeft;
			base.SettleWindow();
		}

		private void menu_Select(object sender, System.EventArgs e) {
			// Items are matched by caption, so two items with the same text would share a hint,
			// and any other sender clears the hint.
			string s = ((MenuItem)sender).Text;
			if (s == menuLoad.Text) Hint = "別のテキストファイルを読み込みます。";
			else if (s == menuCopy.Text) Hint = "選択領域をクリップボードに転送します。";
			else if (s == menuSelectAll.Text) Hint = "すべてのテキストを選択状態にします。";
			else if (s == menuWordWrap.Text) Hint = "ワードラップ表示を切り替えます。";
			else if (s == menuRightToLeft.Text) Hint = "テキストの表示方法を切り返すます。";
			else Hint = "";
		}

		/// <summary>
		/// Hovering over the text or status bar clears the hint, while the Load button shows the
		/// same hint as the Load menu item.
		/// </summary>
		private void ctrl_MouseMove(object sender, MouseEventArgs e) {
			Hint = "";
		}
		private void btnLoad_MouseMove(object sender, MouseEventArgs e) {
			Hint = "別のテキストファイルを読み込みます。";
		}
	}
}
