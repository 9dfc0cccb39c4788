using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using SampleExplorer;
using Xunit;

namespace SampleExplorerTests {
	public class ViewerTests {
		static MenuItem Item(Form form, string name) { return Host.Field<MenuItem>(form, name); }

		[Fact]
		public void ViewCodeOpensTheSamplesForm1InTheViewerWhichLoadsCopiesSelectsWrapsAndShowsTheCaret() {
			string folder = Host.Samples();
			string other = Path.Combine(folder, "Forms01", "Form1.cs");
			Host.Run(host => Host.WhileSelectOpen(host, select => {
				select.FromFile(Path.Combine(folder, "list.dat"));
				CsvTree tree = Host.Field<CsvTree>(select, "treeView");
				tree.SelectedNode = Host.Node(tree, "こんにちは");
				Item(select, "menuOpenViewer").PerformClick();
				formView viewer = Connect.Viewer;
				myRichText text = Host.Field<myRichText>(viewer, "textBox");
				Assert.True(viewer.Visible);
				Assert.Equal("Form1.cs : " + Path.Combine(folder, "Hello"), viewer.Text);
				Assert.Equal(File.ReadAllLines(Path.Combine(folder, "Hello", "Form1.cs")), text.Lines);

				viewer.Hide();
				Item(select, "menuView").PerformClick();
				Assert.True(viewer.Visible);

				Host.Field<OpenFileDialog>(viewer, "dlgOpen").InitialDirectory = Path.GetDirectoryName(other);
				Assert.Empty(Host.Answering(Host.Field<Button>(viewer, "btnLoad").PerformClick, other));
				Assert.Equal(File.ReadAllLines(other), text.Lines);

				ContextMenu menu = Host.Field<ContextMenu>(viewer, "menuEdit");
				Host.Popup(menu);
				Assert.False(Item(viewer, "menuCopy").Enabled);
				Item(viewer, "menuSelectAll").PerformClick();
				Host.Popup(menu);
				Assert.True(Item(viewer, "menuCopy").Enabled);
				Item(viewer, "menuCopy").PerformClick();
				Assert.Equal(text.Text, Clipboard.GetText());

				Item(viewer, "menuWordWrap").PerformClick();
				Item(viewer, "menuRightToLeft").PerformClick();
				Assert.True(text.WordWrap && Item(viewer, "menuWordWrap").Checked);
				Assert.True(text.RightToLeft == RightToLeft.Yes && Item(viewer, "menuRightToLeft").Checked);
				Item(viewer, "menuWordWrap").PerformClick();
				Assert.False(text.WordWrap || Item(viewer, "menuWordWrap").Checked);

				text.Select(text.Lines[0].Length + 1 + 3, 0);
				Assert.Equal("2 行／4 桁", Host.Field<StatusBarPanel>(viewer, "pnlPos").Text);
			}));
		}

		[Fact]
		public void AFileThatLooksBinaryIsLoadedOnlyWhenTheUserSaysYes() {
			string folder = Host.Samples();
			string binary = Path.Combine(folder, "data.cs");
			File.WriteAllText(binary, "abc\u0001def\n");
			Host.Run(host => {
				formView viewer = Connect.Viewer;
				viewer.Show();
				myRichText text = Host.Field<myRichText>(viewer, "textBox");
				Host.Field<OpenFileDialog>(viewer, "dlgOpen").InitialDirectory = folder;
				string asked = "確認: バイナリファイルの可能性がありますが、読み込みますか？";
				Assert.Equal(new[] { asked }, Host.Answering(Host.Field<Button>(viewer, "btnLoad").PerformClick, binary, DialogResult.No));
				Assert.Equal("", text.Text);
				Assert.Equal(new[] { asked }, Host.Answering(Host.Field<Button>(viewer, "btnLoad").PerformClick, binary, DialogResult.Yes));
				Assert.Equal("abc\u0001def", text.Text);
				Assert.Equal("data.cs : " + folder, viewer.Text);
			});
		}

		[Fact]
		public void WithTheSettingsKeyClosingSavesAndOpeningRestoresTheWindowsTheChoicesAndTheDataFile() {
			string folder = Host.Samples();
			Rectangle selectBounds = new Rectangle(30, 40, 350, 250), viewerBounds = new Rectangle(300, 200, 400, 300);
			Host.WithSettingsKey(() => {
				Host.Run(host => {
					Host.WhileSelectOpen(host, select => {
						select.FromFile(Path.Combine(folder, "list.dat"));
						Host.SwitchPrivateMode(select);
						Item(select, "menuDblclkCode").PerformClick();
						select.Bounds = selectBounds;
					});
					formView viewer = Connect.Viewer;
					viewer.Show();
					viewer.Bounds = viewerBounds;
					Item(viewer, "menuWordWrap").PerformClick();
					Item(viewer, "menuRightToLeft").PerformClick();
					Host.Field<OpenFileDialog>(viewer, "dlgOpen").FilterIndex = 4;
				});
				Host.Run(host => {
					Host.WhileSelectOpen(host, select => {
						Assert.Equal(selectBounds, select.Bounds);
						Assert.True(Item(select, "menuPrivate").Checked && Item(select, "menuDblclkCode").Checked);
						Assert.Equal("基本(フォーム,こんにちは),応用(サブ(フォーム2))", Host.Outline(Host.Field<CsvTree>(select, "treeView").Nodes));
					});
					formView viewer = Connect.Viewer;
					viewer.Show();
					Assert.Equal(viewerBounds, viewer.Bounds);
					Assert.True(viewer.WordWrap && viewer.EditRightToLeft);
					Assert.Equal(4, Host.Field<OpenFileDialog>(viewer, "dlgOpen").FilterIndex);
				});
			});
		}
	}
}
