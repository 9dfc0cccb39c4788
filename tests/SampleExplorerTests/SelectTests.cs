using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using SampleExplorer;
using Xunit;

namespace SampleExplorerTests {
	public class SelectTests {
		/// <summary>
		/// The Dte stub's CommandExecuted handler appends each command line to this private text
		/// box, so an empty result means nothing was sent to the host.
		/// </summary>
		static string Log(VisualStudio.HostForm host) { return Host.Field<TextBox>(host, "FLog").Text; }

		[Fact]
		public void OpeningADefinitionFileBuildsTheTreeByLevelsAndCountsItsNodes() {
			string folder = Host.Samples();
			Host.Run(host => Host.WhileSelectOpen(host, select => {
				// The file dialog starts in the samples folder, so that Answering can find
				// list.dat in its listing.
				Host.Field<OpenFileDialog>(select, "dlgOpen").InitialDirectory = folder;
				// An empty result means that no message box came up while the file loaded.
				Assert.Empty(Host.Answering(Host.Item(select, "menuLoad").PerformClick, Path.Combine(folder, "list.dat")));
				Assert.Equal(Host.SamplesOutline, Host.Outline(Host.Field<CsvTree>(select, "treeView").Nodes));
				// The count is 6: 基本, フォーム, こんにちは, 応用, サブ and フォーム2. The header, the "@ comment"
				// line and the blank line do not count.
				Assert.Equal("6", Host.Field<StatusBarPanel>(select, "pnlCount").Text);
			}));
		}

		[Fact]
		public void AFileOfAnotherFormatOrWithALineWithoutALevelIsRefusedAndTheDialogStaysOpen() {
			string folder = Host.Samples();
			// other.dat lacks the "@SampleExplorer2002@" first line, and nolevel.dat has a line
			// whose level is "0", which IsLevel rejects.
			File.WriteAllText(Path.Combine(folder, "other.dat"), "SampleExplorer\n1\tx\n");
			File.WriteAllText(Path.Combine(folder, "nolevel.dat"), "@SampleExplorer2002@\n1\tx\n0\ty\n");
			Host.Run(host => Host.WhileSelectOpen(host, select => {
				Host.Field<OpenFileDialog>(select, "dlgOpen").InitialDirectory = folder;
				// Each refused file shows one error box, answered with OK, and the file dialog
				// stays open for the next choice. The format error quotes the offending line after
				// an arrow.
				Assert.Equal(new[] { "エラー: 指定のファイルは、サンプルリストの形式と異なります。", "エラー: フォーマットエラーです。\n\n →　0\ty" },
					Host.Answering(Host.Item(select, "menuLoad").PerformClick,
						Path.Combine(folder, "other.dat"), DialogResult.OK, Path.Combine(folder, "nolevel.dat"), DialogResult.OK, Path.Combine(folder, "list.dat")));
				// After the two refusals, the third choice loads normally.
				Assert.Equal(Host.SamplesOutline, Host.Outline(Host.Field<CsvTree>(select, "treeView").Nodes));
			}));
		}

		[Fact]
		public void TheViewMenuExpandsAndCollapsesAllOrTheSelectedNodeWhereItApplies() {
			Host.WithSamples((host, select, tree, folder) => {
				MenuItem expand = Host.Item(select, "menuSelExpand"), collapse = Host.Item(select, "menuSelCollapse");
				CsvNode applied = Host.Node(tree, "応用");
				tree.SelectedNode = applied;
				// The Popup handler enables the selection items according to the node. While 応用 is
				// collapsed only Expand is on; once it is expanded, only Collapse is on.
				Host.Popup(Host.Item(select, "menuOption"));
				Assert.Equal(new[] { true, false }, new[] { expand.Enabled, collapse.Enabled });
				expand.PerformClick();
				Host.Popup(Host.Item(select, "menuOption"));
				Assert.Equal(new[] { false, true }, new[] { expand.Enabled, collapse.Enabled });
				collapse.PerformClick();
				Assert.False(applied.IsExpanded);

				// Expanding all reaches nested nodes too: サブ sits two levels down, under 応用.
				Host.Item(select, "menuExpand").PerformClick();
				Assert.True(Host.Node(tree, "基本").IsExpanded && Host.Node(tree, "サブ").IsExpanded);
				Host.Item(select, "menuCollapse").PerformClick();
				Assert.False(Host.Node(tree, "基本").IsExpanded || applied.IsExpanded);
			});
		}

		[Fact]
		public void EnterTogglesANodeAndOnASampleActsAsADoubleClick() {
			Host.WithSamples((host, select, tree, folder) => {
				CsvNode applied = Host.Node(tree, "応用");
				tree.SelectedNode = applied;
				KeyPressEventArgs enter = new KeyPressEventArgs('\r');
				// Enter arrives as a KeyPress of '\r', and on a heading each press flips it
				// between expanded and collapsed.
				Host.Call(tree, typeof(Control), "OnKeyPress", enter);
				Assert.True(applied.IsExpanded);
				Host.Call(tree, typeof(Control), "OnKeyPress", enter);
				Assert.False(applied.IsExpanded);
				tree.SelectedNode = Host.Node(tree, "基本");
				// Enter on the heading 基本 only toggles it, so the log ends up with just the one
				// command sent for the sample.
				Host.Call(tree, typeof(Control), "OnKeyPress", enter);
				tree.SelectedNode = Host.Node(tree, "フォーム");
				Host.Call(tree, typeof(Control), "OnKeyPress", enter);
				// The solution path is joined with a backslash on every platform and sent quoted
				// after File.OpenProject. The select window is then hidden.
				Assert.Equal("File.OpenProject \"" + folder + "\\Forms01\\Forms01.sln\"" + Environment.NewLine, Log(host));
				Assert.False(select.Visible);
			});
		}

		[Fact]
		public void OpenProjectSendsTheSamplesSolutionToTheHostAndClosesTheWindowAndIsOffOnAHeading() {
			Host.WithSamples((host, select, tree, folder) => {
				MenuItem run = Host.Item(select, "menuExecute"), open = Host.Item(select, "menuOpenProject");
				tree.SelectedNode = Host.Node(tree, "基本");
				// On a heading both the project item and the viewer item are disabled; on a sample
				// the project item is enabled.
				Host.Popup(run);
				Assert.False(open.Enabled || Host.Item(select, "menuOpenViewer").Enabled);
				tree.SelectedNode = Host.Node(tree, "こんにちは");
				Host.Popup(run);
				Assert.True(open.Enabled);
				open.PerformClick();
				Assert.Equal("File.OpenProject \"" + folder + "\\Hello\\Hello.sln\"" + Environment.NewLine, Log(host));
				Assert.False(select.Visible);
			});
		}

		[Fact]
		public void PrivateModeShowsTheRunMenuAndTheDoubleClickChoiceAndLeavingItResetsTheChoiceToTheProject() {
			Host.WithSamples((host, select, tree, folder) => {
				MenuItem[] parts = new[] { "menuExecute", "menuHelp", "menuDblClk", "menuPrivate" }.Select(name => Host.Item(select, name)).ToArray();
				StatusBar bar = Host.Field<StatusBar>(select, "barStatus");
				// Outside private mode the Run, Help, double-click and private menus and the
				// status bar are all hidden.
				Assert.False(parts.Any(item => item.Visible) || bar.Visible);
				Host.SwitchPrivateMode(select);
				Assert.True(parts.All(item => item.Visible) && bar.Visible && Host.Item(select, "menuPrivate").Checked);

				// Choosing code for double-click turns the project choice off, so the two act as a
				// pair.
				Host.Item(select, "menuDblclkCode").PerformClick();
				Assert.False(Host.Item(select, "menuDblclkProj").Checked);
				tree.SelectedNode = Host.Node(tree, "フォーム");
				// With the code choice, a double-click opens the viewer on the sample's Form1.cs,
				// titled with the file name and its folder. The select window stays visible and
				// nothing is sent to the host.
				Host.Call(tree, typeof(Control), "OnDoubleClick", EventArgs.Empty);
				Assert.Equal("Form1.cs : " + Path.Combine(folder, "Forms01"), Connect.Viewer.Text);
				Assert.True(Connect.Viewer.Visible && select.Visible);
				Assert.Equal("", Log(host));

				// Leaving private mode hides those parts again and sets double-click back to
				// opening the project.
				Host.Item(select, "menuPrivate").PerformClick();
				Assert.False(parts.Any(item => item.Visible) || bar.Visible);
				Assert.True(Host.Item(select, "menuDblclkProj").Checked);
			});
		}

		[Fact]
		public void ARightClickSelectsTheNodeForTheContextMenuOfCopiedItemsAndHintsAndTooltipsFollowTheMouse() {
			Host.WithSamples((host, select, tree, folder) => {
				Host.SwitchPrivateMode(select);
				// Everything is expanded first, so that こんにちは is shown and has bounds a click can
				// hit.
				Host.Item(select, "menuExpand").PerformClick();
				CsvNode hello = Host.Node(tree, "こんにちは");
				// The right-button press lands two pixels inside the node's bounds, and that alone
				// selects the node.
				MouseEventArgs onHello = new MouseEventArgs(MouseButtons.Right, 1, hello.Bounds.X + 2, hello.Bounds.Y + 2, 0);
				Host.Call(tree, typeof(Control), "OnMouseDown", onHello);
				Assert.Same(hello, tree.SelectedNode);

				CopiedMenu menu = Host.Field<CopiedMenu>(select, "menuTree");
				Host.Popup(menu);
				// The context menu repeats the run and view items, with separators between the
				// groups.
				Assert.Equal(new[] { "プロジェクトを開く(&O)", "コードを閲覧する(&C)", "-", "全項目を展開(&E)", "全項目を縮小(&C)", "-", "選択項目を展開(&O)", "選択項目を縮小(&R)" },
					menu.MenuItems.Cast<MenuItem>().Select(item => item.Text));
				// Viewing code is enabled for the sample. Expanding the selected node is disabled
				// because こんにちは has no children.
				Assert.Equal(new[] { true, false }, new[] { menu.MenuItems[1].Enabled, menu.MenuItems[6].Enabled });
				// Selecting an item, as hovering over it in a menu does, puts that item's hint in
				// the select window's Hint.
				menu.MenuItems[1].PerformSelect();
				Assert.Equal("選択サンプルのメインフォームコードを閲覧します。", select.Hint);
				menu.MenuItems[1].PerformClick();
				Assert.Equal("Form1.cs : " + Path.Combine(folder, "Hello"), Connect.Viewer.Text);

				Host.Item(select, "menuLoad").PerformSelect();
				Assert.Equal("サンプルの構成が書かれたデータファイルを指定します。", select.Hint);
				// Moving the mouse over a node replaces the menu hint with the double-click hint,
				// and the tooltip shows the sample's solution file name.
				Host.Call(tree, typeof(Control), "OnMouseMove", onHello);
				Assert.Equal("ダブルクリックでサンプルまたはインスタントビューを開きます。", select.Hint);
				ToolTip tip = Host.Field<ToolTip>(select, "toolTip");
				Assert.Equal("Hello.sln", tip.GetToolTip(tree));
				CsvNode heading = Host.Node(tree, "基本");
				Host.Call(tree, typeof(Control), "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, heading.Bounds.X + 2, heading.Bounds.Y + 2, 0));
				// A heading has no solution, so the tooltip is cleared.
				Assert.Equal("", tip.GetToolTip(tree));
			});
		}
	}
}
