/*
 * Exercises the viewer form through its own buttons and menus and through the sample selector. The
 * tests check the loaded text and title, clipboard copy, the word-wrap and right-to-left toggles,
 * the caret status, the binary-file prompt, and restored settings. They click private controls
 * fetched by name through Host rather than calling form methods. The settings test runs two
 * Host.Run sessions in order, so the second can check what the first saved.
 */
using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using SampleExplorer;
using Xunit;

namespace SampleExplorerTests {
	public class ViewerTests {
		[Fact]
		public void ViewCodeOpensTheSamplesForm1InTheViewerWhichLoadsCopiesSelectsWrapsAndShowsTheCaret() {
			Host.WithSamples((host, select, tree, folder) => {
				string other = Path.Combine(folder, "Forms01", "Form1.cs");
				tree.SelectedNode = Host.Node(tree, "こんにちは");
				Host.Item(select, "menuOpenViewer").PerformClick();
				formView viewer = Connect.Viewer;
				myRichText text = Host.Field<myRichText>(viewer, "textBox");
				Assert.True(viewer.Visible);
				Assert.Equal("Form1.cs : " + Path.Combine(folder, "Hello"), viewer.Text);
				Assert.Equal(File.ReadAllLines(Path.Combine(folder, "Hello", "Form1.cs")), text.Lines);

				// Hiding and then clicking menuView must bring back the same viewer instance that
				// was read from Connect.Viewer earlier.
				viewer.Hide();
				Host.Item(select, "menuView").PerformClick();
				Assert.True(viewer.Visible);

				Host.Field<OpenFileDialog>(viewer, "dlgOpen").InitialDirectory = Path.GetDirectoryName(other);
				// Loading a plain source file must raise no prompt, so the list of strings
				// returned by Answering is empty.
				Assert.Empty(Host.Answering(Host.Field<Button>(viewer, "btnLoad").PerformClick, other));
				Assert.Equal(File.ReadAllLines(other), text.Lines);

				ContextMenu menu = Host.Field<ContextMenu>(viewer, "menuEdit");
				// Copy is enabled only after the popup runs while a selection exists, so the menu
				// is popped again after Select All.
				Host.Popup(menu);
				Assert.False(Host.Item(viewer, "menuCopy").Enabled);
				Host.Item(viewer, "menuSelectAll").PerformClick();
				Host.Popup(menu);
				Assert.True(Host.Item(viewer, "menuCopy").Enabled);
				Host.Item(viewer, "menuCopy").PerformClick();
				Assert.Equal(text.Text, Clipboard.GetText());

				Host.Item(viewer, "menuWordWrap").PerformClick();
				Host.Item(viewer, "menuRightToLeft").PerformClick();
				Assert.True(text.WordWrap && Host.Item(viewer, "menuWordWrap").Checked);
				Assert.True(text.RightToLeft == RightToLeft.Yes && Host.Item(viewer, "menuRightToLeft").Checked);
				// A second click turns wrap back off and clears its check mark, showing that the
				// item toggles rather than only setting.
				Host.Item(viewer, "menuWordWrap").PerformClick();
				Assert.False(text.WordWrap || Host.Item(viewer, "menuWordWrap").Checked);

				text.Select(text.Lines[0].Length + 1 + 3, 0);
				Assert.Equal("2 行／4 桁", Host.Field<StatusBarPanel>(viewer, "pnlPos").Text);
			});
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
				// Answering No must leave the freshly shown viewer empty; the same prompt is then
				// answered Yes.
				Assert.Equal("", text.Text);
				Assert.Equal(new[] { asked }, Host.Answering(Host.Field<Button>(viewer, "btnLoad").PerformClick, binary, DialogResult.Yes));
				// The trailing newline written to the file does not appear in the loaded text.
				Assert.Equal("abc\u0001def", text.Text);
				Assert.Equal("data.cs : " + folder, viewer.Text);
			});
		}

		[Fact]
		public void WithTheSettingsKeyClosingSavesAndOpeningRestoresTheWindowsTheChoicesAndTheDataFile() {
			string folder = Host.Samples();
			Rectangle selectBounds = new Rectangle(30, 40, 350, 250), viewerBounds = new Rectangle(300, 200, 400, 300);
			// The first session changes bounds, modes, wrap, direction and filter index, and
			// closes. The second session must find every one of them restored.
			Host.WithSettingsKey(() => {
				Host.Run(host => {
					Host.WhileSelectOpen(host, select => {
						select.FromFile(Path.Combine(folder, "list.dat"));
						Host.SwitchPrivateMode(select);
						Host.Item(select, "menuDblclkCode").PerformClick();
						select.Bounds = selectBounds;
					});
					formView viewer = Connect.Viewer;
					viewer.Show();
					viewer.Bounds = viewerBounds;
					Host.Item(viewer, "menuWordWrap").PerformClick();
					Host.Item(viewer, "menuRightToLeft").PerformClick();
					Host.Field<OpenFileDialog>(viewer, "dlgOpen").FilterIndex = 4;
				});
				Host.Run(host => {
					Host.WhileSelectOpen(host, select => {
						Assert.Equal(selectBounds, select.Bounds);
						Assert.True(Host.Item(select, "menuPrivate").Checked && Host.Item(select, "menuDblclkCode").Checked);
						Assert.Equal(Host.SamplesOutline, Host.Outline(Host.Field<CsvTree>(select, "treeView").Nodes));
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
