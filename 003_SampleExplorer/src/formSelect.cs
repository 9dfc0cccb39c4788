/*
 * Shows a tree of samples read from a definition file and lets the user open the selected sample's
 * project through Connect.Dte or view its custom file in Connect.Viewer. The definition file path
 * is kept in FDataFile, which the DataFile getter fills lazily from Connect.Registry; the getter
 * also loads the tree when it holds at most one node. BuildupWindow restores the window position,
 * double-click mode and private mode from the registry, and SettleWindow writes them back. Open
 * then shows the form modelessly in private mode or modally otherwise. Menu items share
 * menu_Select to set status-bar hints, and the tree's context menu copies the Execute and View
 * menus on each popup.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using System.IO;

namespace SampleExplorer
{
	/// <summary>
	/// project ファイルの選択フォーム
	/// </summary>
	public class formSelect : myForm
	{
		private System.Windows.Forms.MainMenu menuMain;
		private System.Windows.Forms.MenuItem menuFile;
		private System.Windows.Forms.MenuItem menuLoad;
		private System.Windows.Forms.MenuItem menuExit;
		private System.Windows.Forms.MenuItem menuExecute;
		private System.Windows.Forms.MenuItem menuOpenProject;
		private System.Windows.Forms.MenuItem menuOpenViewer;
		private System.Windows.Forms.MenuItem menuView;
		private System.Windows.Forms.MenuItem menuOption;
		private System.Windows.Forms.MenuItem menuExpand;
		private System.Windows.Forms.MenuItem menuCollapse;
		private System.Windows.Forms.MenuItem menuSelExpand;
		private System.Windows.Forms.MenuItem menuSelCollapse;
		private System.Windows.Forms.MenuItem menuDblClk;
		private System.Windows.Forms.MenuItem menuDblclkProj;
		private System.Windows.Forms.MenuItem menuDblclkCode;
		private System.Windows.Forms.MenuItem menuItem11;
		private System.Windows.Forms.MenuItem menuItem21;
		private System.Windows.Forms.MenuItem menuItem31;
		private System.Windows.Forms.MenuItem menuItem32;
		private CopiedMenu menuTree;
		private System.Windows.Forms.OpenFileDialog dlgOpen;
		private System.Windows.Forms.ImageList imageList;
		private System.Windows.Forms.StatusBar barStatus;
		private System.Windows.Forms.StatusBarPanel pnlHint;
		private System.Windows.Forms.StatusBarPanel pnlCount;
		private System.Windows.Forms.ToolTip toolTip;
		private SampleExplorer.CsvTree treeView;
		private System.Windows.Forms.MenuItem menuHelp;
		private System.Windows.Forms.MenuItem menuPrivate;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// コンストラクタ
		/// </summary>
		public formSelect()
		{
			// Windows Form Designer support
			this.InitializeComponent();

			// Starts as false; Open sets it again for each mode just before showing the form.
			CanClose = false;
			HintPanel = pnlHint;
		}

		/// <summary>
		/// 後始末
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if(components != null)
					components.Dispose();
			base.Dispose( disposing );
		}

		#region Windows Form Designer generated code
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(formSelect));
			this.menuMain = new System.Windows.Forms.MainMenu();
			this.menuFile = new System.Windows.Forms.MenuItem();
			this.menuLoad = new System.Windows.Forms.MenuItem();
			this.menuItem11 = new System.Windows.Forms.MenuItem();
			this.menuExit = new System.Windows.Forms.MenuItem();
			this.menuExecute = new System.Windows.Forms.MenuItem();
			this.menuOpenProject = new System.Windows.Forms.MenuItem();
			this.menuOpenViewer = new System.Windows.Forms.MenuItem();
			this.menuItem21 = new System.Windows.Forms.MenuItem();
			this.menuView = new System.Windows.Forms.MenuItem();
			this.menuOption = new System.Windows.Forms.MenuItem();
			this.menuExpand = new System.Windows.Forms.MenuItem();
			this.menuCollapse = new System.Windows.Forms.MenuItem();
			this.menuItem31 = new System.Windows.Forms.MenuItem();
			this.menuSelExpand = new System.Windows.Forms.MenuItem();
			this.menuSelCollapse = new System.Windows.Forms.MenuItem();
			this.menuItem32 = new System.Windows.Forms.MenuItem();
			this.menuDblClk = new System.Windows.Forms.MenuItem();
			this.menuDblclkProj = new System.Windows.Forms.MenuItem();
			this.menuDblclkCode = new System.Windows.Forms.MenuItem();
			this.menuPrivate = new System.Windows.Forms.MenuItem();
			this.menuHelp = new System.Windows.Forms.MenuItem();
			this.dlgOpen = new System.Windows.Forms.OpenFileDialog();
			this.imageList = new System.Windows.Forms.ImageList(this.components);
			this.barStatus = new System.Windows.Forms.StatusBar();
			this.pnlCount = new System.Windows.Forms.StatusBarPanel();
			this.pnlHint = new System.Windows.Forms.StatusBarPanel();
			this.toolTip = new System.Windows.Forms.ToolTip(this.components);
			this.menuTree = new SampleExplorer.CopiedMenu();
			this.treeView = new SampleExplorer.CsvTree();
			((System.ComponentModel.ISupportInitialize)(this.pnlCount)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlHint)).BeginInit();
			this.SuspendLayout();
			// 
			// menuMain
			// 
			this.menuMain.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.menuFile,
																					 this.menuExecute,
																					 this.menuOption,
																					 this.menuHelp});
			// 
			// menuFile
			// 
			this.menuFile.Index = 0;
			this.menuFile.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.menuLoad,
																					 this.menuItem11,
																					 this.menuExit});
			this.menuFile.Text = "ファイル(&F)";
			this.menuFile.Click += new System.EventHandler(this.menu_Select);
			// 
			// menuLoad
			// 
			this.menuLoad.Index = 0;
			this.menuLoad.Text = "定義ファイルを開く(&O)...";
			this.menuLoad.Click += new System.EventHandler(this.menuLoad_Click);
			this.menuLoad.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem11
			// 
			this.menuItem11.Index = 1;
			this.menuItem11.Text = "-";
			// 
			// menuExit
			// 
			this.menuExit.Index = 2;
			this.menuExit.Text = "終了(&X)";
			this.menuExit.Click += new System.EventHandler(this.menuExit_Click);
			this.menuExit.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuExecute
			// 
			this.menuExecute.Index = 1;
			this.menuExecute.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						this.menuOpenProject,
																						this.menuOpenViewer,
																						this.menuItem21,
																						this.menuView});
			this.menuExecute.Text = "実行(&B)";
			this.menuExecute.Popup += new System.EventHandler(this.menuExecute_Popup);
			// 
			// menuOpenProject
			// 
			this.menuOpenProject.Index = 0;
			this.menuOpenProject.Text = "プロジェクトを開く(&O)";
			this.menuOpenProject.Click += new System.EventHandler(this.menuOpenProject_Click);
			this.menuOpenProject.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuOpenViewer
			// 
			this.menuOpenViewer.Index = 1;
			this.menuOpenViewer.Text = "コードを閲覧する(&C)";
			this.menuOpenViewer.Click += new System.EventHandler(this.menuOpenViewer_Click);
			this.menuOpenViewer.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem21
			// 
			this.menuItem21.Index = 2;
			this.menuItem21.Text = "-";
			// 
			// menuView
			// 
			this.menuView.Index = 3;
			this.menuView.MergeType = System.Windows.Forms.MenuMerge.Remove;
			this.menuView.Text = "インスタントビュー(&V)";
			this.menuView.Click += new System.EventHandler(this.menuView_Click);
			this.menuView.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuOption
			// 
			this.menuOption.Index = 2;
			this.menuOption.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					   this.menuExpand,
																					   this.menuCollapse,
																					   this.menuItem31,
																					   this.menuSelExpand,
																					   this.menuSelCollapse,
																					   this.menuItem32,
																					   this.menuDblClk,
																					   this.menuPrivate});
			this.menuOption.Text = "表示(&V)";
			this.menuOption.Popup += new System.EventHandler(this.menuOption_Popup);
			this.menuOption.Click += new System.EventHandler(this.menu_Select);
			// 
			// menuExpand
			// 
			this.menuExpand.Index = 0;
			this.menuExpand.Text = "全項目を展開(&E)";
			this.menuExpand.Click += new System.EventHandler(this.menuExpand_Click);
			this.menuExpand.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuCollapse
			// 
			this.menuCollapse.Index = 1;
			this.menuCollapse.Text = "全項目を縮小(&C)";
			this.menuCollapse.Click += new System.EventHandler(this.menuCollapse_Click);
			this.menuCollapse.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem31
			// 
			this.menuItem31.Index = 2;
			this.menuItem31.Text = "-";
			// 
			// menuSelExpand
			// 
			this.menuSelExpand.Index = 3;
			this.menuSelExpand.Text = "選択項目を展開(&O)";
			this.menuSelExpand.Click += new System.EventHandler(this.menuSelExpand_Click);
			this.menuSelExpand.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuSelCollapse
			// 
			this.menuSelCollapse.Index = 4;
			this.menuSelCollapse.Text = "選択項目を縮小(&R)";
			this.menuSelCollapse.Click += new System.EventHandler(this.menuSelCollapse_Click);
			this.menuSelCollapse.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuItem32
			// 
			this.menuItem32.Index = 5;
			this.menuItem32.MergeType = System.Windows.Forms.MenuMerge.Remove;
			this.menuItem32.Text = "-";
			// 
			// menuDblClk
			// 
			this.menuDblClk.Index = 6;
			this.menuDblClk.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					   this.menuDblclkProj,
																					   this.menuDblclkCode});
			this.menuDblClk.MergeType = System.Windows.Forms.MenuMerge.Remove;
			this.menuDblClk.Text = "ダブルクリック動作";
			// 
			// menuDblclkProj
			// 
			this.menuDblclkProj.Checked = true;
			this.menuDblclkProj.Index = 0;
			this.menuDblclkProj.Text = "プロジェクト(&P)";
			this.menuDblclkProj.Click += new System.EventHandler(this.menuDblclk_Click);
			this.menuDblclkProj.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuDblclkCode
			// 
			this.menuDblclkCode.Index = 1;
			this.menuDblclkCode.Text = "コード(&C)";
			this.menuDblclkCode.Click += new System.EventHandler(this.menuDblclk_Click);
			this.menuDblclkCode.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuPrivate
			// 
			this.menuPrivate.Index = 7;
			this.menuPrivate.MergeType = System.Windows.Forms.MenuMerge.Remove;
			this.menuPrivate.Text = "プライベートモード(&P)";
			this.menuPrivate.Click += new System.EventHandler(this.menuPrivate_Click);
			this.menuPrivate.Select += new System.EventHandler(this.menu_Select);
			// 
			// menuHelp
			// 
			this.menuHelp.Index = 3;
			this.menuHelp.Text = "ヘルプ(&H)";
			this.menuHelp.Click += new System.EventHandler(this.menuHelp_Click);
			this.menuHelp.Select += new System.EventHandler(this.menu_Select);
			// 
			// dlgOpen
			// 
			this.dlgOpen.DefaultExt = "dat";
			this.dlgOpen.DereferenceLinks = false;
			this.dlgOpen.Filter = "データファイル(*.dat)|*.dat";
			this.dlgOpen.ShowReadOnly = true;
			this.dlgOpen.Title = "プロジェクト定義ファイルを開く";
			this.dlgOpen.FileOk += new System.ComponentModel.CancelEventHandler(this.dlgOpen_FileOk);
			// 
			// imageList
			// 
			this.imageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit;
			this.imageList.ImageSize = new System.Drawing.Size(17, 17);
			this.imageList.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList.ImageStream")));
			this.imageList.TransparentColor = System.Drawing.Color.Transparent;
			// 
			// barStatus
			// 
			this.barStatus.Location = new System.Drawing.Point(0, 185);
			this.barStatus.Name = "barStatus";
			this.barStatus.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {
																						 this.pnlCount,
																						 this.pnlHint});
			this.barStatus.ShowPanels = true;
			this.barStatus.Size = new System.Drawing.Size(320, 21);
			this.barStatus.TabIndex = 3;
			// 
			// pnlCount
			// 
			this.pnlCount.Alignment = System.Windows.Forms.HorizontalAlignment.Center;
			this.pnlCount.BorderStyle = System.Windows.Forms.StatusBarPanelBorderStyle.None;
			this.pnlCount.Width = 30;
			// 
			// pnlHint
			// 
			this.pnlHint.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents;
			this.pnlHint.Width = 274;
			// 
			// menuTree
			// 
			this.menuTree.CopyFrom = null;
			this.menuTree.Popup += new System.EventHandler(this.menuTree_Popup);
			// 
			// treeView
			// 
			this.treeView.ContextMenu = this.menuTree;
			this.treeView.CrToDoubleClick = true;
			this.treeView.Dock = System.Windows.Forms.DockStyle.Fill;
			this.treeView.FullRowSelect = true;
			this.treeView.HideSelection = false;
			this.treeView.ImageList = this.imageList;
			this.treeView.Name = "treeView";
			this.treeView.RightClickSelection = true;
			this.treeView.SelectedNode = null;
			this.treeView.Size = new System.Drawing.Size(320, 206);
			this.treeView.TabIndex = 6;
			this.treeView.DoubleClick += new System.EventHandler(this.treeView_DoubleClick);
			this.treeView.KeyDown += new System.Windows.Forms.KeyEventHandler(this.treeView_KeyDown);
			this.treeView.ToolTipChanged += new SampleExplorer.myTreeView.ToolTipChangedEventHandler(this.treeView_ToolTipChanged);
			this.treeView.MouseMove += new System.Windows.Forms.MouseEventHandler(this.treeView_MouseMove);
			// 
			// formSelect
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 12);
			this.ClientSize = new System.Drawing.Size(320, 206);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.barStatus,
																		  this.treeView});
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Menu = this.menuMain;
			this.Name = "formSelect";
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "サンプルエクスプローラー";
			this.HelpRequested += new System.Windows.Forms.HelpEventHandler(this.formSelect_HelpRequested);
			((System.ComponentModel.ISupportInitialize)(this.pnlCount)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.pnlHint)).EndInit();
			this.ResumeLayout(false);

		}
		#endregion

		/// <summary>
		/// 起動時に実行するもの
		/// </summary>
		public void Open()
		{
			// 保存位置情報が取り消されている場合に、空になるのを防ぐ
			if (DataFile == "") treeView.Advice();

			// ノードの選択と項目の展開
			treeView.AutoExpand();

			// プライベートモード
			if (PrivateMode) {
				CanClose = false;
				base.Show();
			}

			// 通常モード
			else {
				// Only the modal (normal) path allows closing; private mode shows modeless and
				// sets CanClose false, so closing only hides it.
				CanClose = true;
				// Mono's ShowDialog disables a form that still has its handle from a modeless show,
				// which then cannot close; without the handle it shows as on the first open.
				if (IsHandleCreated) DestroyHandle();
				base.ShowDialog();
			}
		}

		/// <summary>
		/// 選択された項目のプロジェクト
		/// </summary>
		public string SelectedProjName {
			get {
				// Joins DataFolder, the selected node's full name and Inc.extProject by plain
				// concatenation. Returns "" when no item is selected, which OpenProject checks
				// before running anything.
				if (IsTextSelected) return DataFolder + treeView.SelectedFullName + Inc.extProject;
				else return "";
			}
		}

		/// <summary>
		/// 選択された項目のフォーム
		/// </summary>
		public string SelectedCustName {
			get {
				// Unlike SelectedProjName, this uses the node's own name rather than its full
				// name, then adds the tree's separator and the custom file name.
				if (IsTextSelected)
					return DataFolder + treeView.SelectedName + treeView.PathSeparator + Inc.nameOfCustomFile;
				else
					return "";
			}
		}

		/// <summary>
		/// プロジェクトのあるフォルダ
		/// </summary>
		public string DataFolder {
			// Reads the backing field directly, so it neither queries the registry nor reloads the
			// tree the way DataFile does.
			get {return Path.GetDirectoryName(FDataFile);}
		}

		/// <summary>
		/// ダブルクリック時の動作識別
		/// </summary>
        bool DblclkToProject {
			// The two sub-items act as a radio pair: the setter always leaves exactly one checked,
			// and only the Project item's check is read back.
			get {return menuDblclkProj.Checked;}
			set {
				menuDblclkProj.Checked = value;
				menuDblclkCode.Checked = !value;
			}
		}

		/// <summary>
		/// プライベートモード
		/// </summary>
		bool PrivateMode {
			// The check mark on menuPrivate is the only store of this mode. The setter shows or
			// hides the private-only menus and the status bar together. Leaving the mode clears
			// the help context and resets double-click to Project, so no hidden choice stays
			// active.
			get {return menuPrivate.Checked;}
			set {
				menuExecute.Visible = value;
				menuHelp.Visible = value;
				menuPrivate.Visible = value;
				menuDblClk.Visible = value;
				menuItem32.Visible = value;
				barStatus.Visible = value;
				menuPrivate.Checked = value;
				if (value) HelpContext = Inc.ctxSelectHelp;
				else {
					HelpContext = 0;
					DblclkToProject = true;
				}
			}
		}

		/// <summary>
		/// 定義ファイルのフルパス名
		/// </summary>
		public string DataFile {
			get {
				// The getter has side effects. For example, if FDataFile is empty and the registry
				// holds "x.dat", the field takes that value. If the tree has at most one node,
				// FromFile then loads it, and on success the setter writes the same name back.
				if ((FDataFile == "") && (Connect.Registry.DataFileName != "")) {
					FDataFile = Connect.Registry.DataFileName;
				}
				if ((FDataFile != "") && (treeView.Nodes.Count <= 1)) {
					FromFile(FDataFile);
				}
				return FDataFile;
			}
			set {
				// Field and registry are updated together so the next session's getter finds the
				// file.
				FDataFile = value;
				Connect.Registry.DataFileName = value;
			}
		}
		private string FDataFile = "";

		/// <summary>
		/// 項目が選択されたか（親項目は除く）
		/// </summary>
		bool IsTextSelected {
			// Every action that needs a selected item depends on this check: menu enabling,
			// double-click handling, and both Selected*Name properties.
			get {return treeView.SelectedName != "";}
		}


#region クリックイベント

		/// <summary>
		/// 定義ファイルのロード実行
		/// </summary>
		private void menuLoad_Click(object sender, System.EventArgs e)
		{
			// By the time OK returns, dlgOpen_FileOk has already checked the file with the tree
			// (flag false). This call loads it with the flag true and saves the path.
			if (dlgOpen.ShowDialog() == DialogResult.OK)
				FromFile(dlgOpen.FileName);
		}

		private void menuExit_Click(object sender, System.EventArgs e)
		{
			Close();
		}

		private void menuExecute_Popup(object sender, System.EventArgs e)
		{
			menuOpenProject.Enabled = IsTextSelected;
			// The viewer item is always enabled exactly when the project item is.
			menuOpenViewer.Enabled = menuOpenProject.Enabled;
		}

		private void menuOpenProject_Click(object sender, System.EventArgs e)
		{
			OpenProject();
		}

		private void menuOpenViewer_Click(object sender, System.EventArgs e)
		{
			Connect.Viewer.FromFile(SelectedCustName);
		}

		private void menuView_Click(object sender, System.EventArgs e)
		{
			Connect.Viewer.Show();
		}

		private void menuOption_Popup(object sender, System.EventArgs e)
		{
			menuSelExpand.Enabled   = treeView.CanSelExpand();
			menuSelCollapse.Enabled = treeView.CanSelCollapse();
		}

		private void menuExpand_Click(object sender, System.EventArgs e)
		{
			treeView.ExpandAll();
		}

		private void menuCollapse_Click(object sender, System.EventArgs e)
		{
			treeView.CollapseAll();
		}

		private void menuSelExpand_Click(object sender, System.EventArgs e)
		{
			treeView.ExpandSelected();
		}

		private void menuSelCollapse_Click(object sender, System.EventArgs e)
		{
			treeView.CollapseSelected();
		}

		private void menuDblclk_Click(object sender, System.EventArgs e)
		{
			// Both double-click items share this handler; the sender's identity picks the mode.
			DblclkToProject = (sender == menuDblclkProj);
		}

		private void menuPrivate_Click(object sender, System.EventArgs e)
		{
			// This item is hidden while private mode is off, so the menu can only turn the mode
			// off. Turning it on needs the key combination in treeView_KeyDown.
			PrivateMode = !PrivateMode;
		}

		private void menuHelp_Click(object sender, System.EventArgs e)
		{
			ShowHelp(Connect.Registry.HelpFileName);
		}
#endregion

		private void menuTree_Popup(object sender, System.EventArgs e)
		{
			// Calls both Popup handlers directly so their Enabled flags are current before
			// CopiedMenu.AssignMenu copies the items into the context menu.
			menuExecute_Popup(null,null);
			menuOption_Popup(null,null);
			CopiedMenu.AssignMenu(menuTree, new Menu[]{menuExecute, menuOption});
		}

		private void treeView_DoubleClick(object sender, System.EventArgs e)
		{
			// Does nothing unless an item is selected; otherwise it follows the double-click mode.
			if (IsTextSelected)
				if (DblclkToProject) OpenProject();
				else Connect.Viewer.FromFile(SelectedCustName);
		}

		/// <summary>
		/// ファイルを開く際のファイルチェック
		/// </summary>
		private void dlgOpen_FileOk(object sender, System.ComponentModel.CancelEventArgs e)
		{
			// Cancelling keeps the dialog open when the tree rejects the chosen file.
			e.Cancel = !treeView.FromFile(dlgOpen.FileName, false);
		}

		/// <summary>
		/// プライベートモードの切り替え
		/// </summary>
		private void treeView_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			// Ctrl+Alt+Shift+P while the tree has focus toggles private mode, even when its menu
			// item is hidden.
			if (e.Alt && e.Control && e.Shift && e.KeyCode == Keys.P)
				PrivateMode = !PrivateMode;
		}

		private void formSelect_HelpRequested(object sender, System.Windows.Forms.HelpEventArgs hlpevent)
		{
			ShowHelp(Connect.Registry.HelpFileName);
			// Marks the request handled so no further help processing follows.
			hlpevent.Handled = true;
		}

		/// <summary>
		/// 選択項目のプロジェクトを開く
		/// </summary>
		public void OpenProject()
		{
			if (SelectedProjName != "") {
				// The path is wrapped in quotes inside the command string. The window closes only
				// after the command has been handed over.
				Connect.Dte.ExecuteCommand("File.OpenProject \"" + SelectedProjName + "\"", "");
				Close();
			}
		}

		/// <summary>
		/// 定義ファイルをロード
		/// </summary>
		public bool FromFile(string fname)
		{
			// The node count is refreshed even when loading fails, so it always shows what the
			// tree currently holds.
			bool result;

			// 定義ファイルを開いて
			result = treeView.FromFile(fname, true);

			// 成功した場合に定義ファイル名を保存
			if (result) DataFile = fname;

			// ノード数をカウント
			pnlCount.Text = treeView.GetNodeCount(true).ToString();

			return result;
		}

		/// <summary>
		/// 前回の状態に戻す
		/// </summary>
		public override bool BuildupWindow()
		{
			try {
				// The same slot is used for both restore (false) and save (true).
				Connect.Registry.SetWindowPos(this, BCRegistry.idxOfSelectWindow, false);
				// Order: window position first, then double-click mode, then private mode (whose
				// setter may reset double-click), then the base class. Any exception is reported,
				// and Dlgs.RunTimeErr's return value becomes the result.
				DblclkToProject = Connect.Registry.DblclkToProject;
				PrivateMode = Connect.Registry.PrivateMode;
				return base.BuildupWindow();
			} catch {
				return Dlgs.RunTimeErr("BuildUpWindow().");
			}
		}

		/// <summary>
		/// 現在の状態を保存する
		/// </summary>
		public override void SettleWindow()
		{
			try {
				// Mirrors BuildupWindow, using the same slot with the save flag.
				Connect.Registry.SetWindowPos(this, BCRegistry.idxOfSelectWindow, true);
				Connect.Registry.DblclkToProject = DblclkToProject;
				Connect.Registry.PrivateMode = PrivateMode;
				base.SettleWindow();
			} catch {
				Dlgs.RunTimeErr("SettleWindow.");
			}
		}

		private void menu_Select(object sender, System.EventArgs e)
		{
			// Matches on caption text rather than on the sender object. Separators and unlisted
			// items such as the top-level menus fall through to an empty hint.
			string menuname = ((MenuItem)sender).Text;
			if (menuname == menuLoad.Text)
				Hint = "サンプルの構成が書かれたデータファイルを指定します。";
			else if (menuname == menuExit.Text)
				Hint = "ウインドウを閉じます。";
			else if (menuname == menuOpenProject.Text)
				Hint = "選択サンプルのプロジェクトを開きます。";
			else if (menuname == menuOpenViewer.Text)
				Hint = "選択サンプルのメインフォームコードを閲覧します。";
			else if (menuname == menuView.Text)
				Hint = "インスタントビューを開きます。";
			else if (menuname == menuExpand.Text)
				Hint = "すべての項目を開きます。";
			else if (menuname == menuCollapse.Text)
				Hint = "すべての項目を閉じます。";
			else if (menuname == menuSelExpand.Text)
				Hint = "選択項目を開きます。";
			else if (menuname == menuSelCollapse.Text)
				Hint = "選択項目を閉じます。";
			else if (menuname == menuDblclkProj.Text)
				Hint = "ダブルクリックでプロジェクトを開きます。";
			else if (menuname == menuPrivate.Text)
				Hint = "プライベートモードを切り替えます。";
			else if (menuname == menuDblclkCode.Text)
				Hint = "ダブルクリックでコードを閲覧します。";
			else
				Hint = "";
		}

		private void treeView_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Any mouse movement over the tree replaces whatever hint a menu item left.
			Hint = "ダブルクリックでサンプルまたはインスタントビューを開きます。";
		}

		private void treeView_ToolTipChanged(object sender, string tooltip)
		{
			// A non-empty tooltip gets the project extension appended; an empty one clears the
			// tooltip.
			toolTip.SetToolTip(treeView, (tooltip == "") ? "" : tooltip + Inc.extProject);
		}
	}
}
