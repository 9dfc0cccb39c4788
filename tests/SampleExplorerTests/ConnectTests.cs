using System;
using System.Linq;
using System.Windows.Forms;
using SampleExplorer;
using Xunit;

namespace SampleExplorerTests {
	public class ConnectTests {
		[Fact]
		public void ConnectingPutsTheButtonOnToolsAndDisconnectingClosesTheWindowsAndRemovesIt() {
			Host.Run(host => {
				// The button's caption has no trailing long-vowel mark, unlike the select window's
				// title checked in the next test, and it is the only control on the bar.
				Assert.Equal(new[] { "サンプルエクスプローラ" }, host.Tools.Controls.Select(c => c.Caption));
				// The viewer already exists after connection, before the select window has ever
				// been opened.
				formView viewer = Connect.Viewer;
				viewer.Show();
				// Closing the host runs OnBeginShutdown and then OnDisconnection, which must
				// dispose the shown viewer, remove the button and clear both static windows.
				host.Close();
				Assert.True(viewer.IsDisposed);
				Assert.Empty(host.Tools.Controls);
				Assert.Null(Connect.Selecter);
				Assert.Null(Connect.Viewer);
			});
		}

		[Fact]
		public void TheButtonOpensTheSelectWindowWithTheAdviceWhenNoFileIsLoadedAndInPrivateModeEachTimeItIsPressed() {
			// Private mode is kept in the settings key, so WithSettingsKey puts the key back
			// afterwards, and other tests still start outside private mode.
			Host.WithSettingsKey(() => Host.Run(host => {
				Host.WhileSelectOpen(host, select => {
					Assert.Equal("サンプルエクスプローラー", select.Text);
					CsvTree tree = Host.Field<CsvTree>(select, "treeView");
					// Each node's text is rebuilt into the definition-line form "1\t...\n" so that
					// it can be compared with Inc.noFileAdvice.
					Assert.Equal(new[] { Inc.noFileAdvice }, tree.Nodes.Cast<TreeNode>().Select(n => "1\t" + n.Text + "\n"));
					Host.SwitchPrivateMode(select);
				});
				// Private mode, kept in the settings key, opens the window modeless; closing it only hides it.
				for (int press = 0; press < 2; press++) {
					// PerformClick returns at once here because the window is shown modeless;
					// outside private mode it would block until the window closed.
					host.ButtonOf("サンプルエクスプローラ").PerformClick();
					Assert.True(Connect.Selecter.Visible && Host.Item(Connect.Selecter, "menuPrivate").Checked);
					Connect.Selecter.Close();
				}
				// Closing the window twice only hid it, so the same window is still held by
				// Connect.Selecter.
				Assert.False(Connect.Selecter.IsDisposed);
				// Once private mode is left, the next press opens the hidden window modal, and it closes.
				Host.Item(Connect.Selecter, "menuPrivate").PerformClick();
				// WhileSelectOpen asserts that its action ran, which it can only do from a timer
				// while the modal press is still blocking.
				Host.WhileSelectOpen(host, select => Assert.True(select.Enabled));
			}));
		}

		[Fact]
		public void HelpAndF1CallTheHelpEngineAndClosingTheViewerQuitsHelpAndOnlyHides() {
			Host.Run(host => {
				Host.WhileSelectOpen(host, select => {
					// Outside private mode, F1 writes nothing to standard error.
					Assert.Equal("", Host.StandardErrorOf(() => Host.Call(select, typeof(Form), "OnHelpRequested", new HelpEventArgs(Cursor.Position))));
					// Ctrl+Alt+Shift+P in the tree turns private mode on, which gives the help.
					Host.SwitchPrivateMode(select);
					string asked = "WinHelp file=\"SampleExplorer.HLP\" command=1 context=1\n";
					Assert.Equal(asked, Host.StandardErrorOf(() => Host.Item(select, "menuHelp").PerformClick()));
					Assert.Equal(asked, Host.StandardErrorOf(() => Host.Call(select, typeof(Form), "OnHelpRequested", new HelpEventArgs(Cursor.Position))));
				});
				formView viewer = Connect.Viewer;
				viewer.Show();
				// The viewer asks for another context number than the select window does, in the
				// same help file.
				Assert.Equal("WinHelp file=\"SampleExplorer.HLP\" command=1 context=1003\n",
					Host.StandardErrorOf(() => Host.Call(viewer, typeof(Form), "OnHelpRequested", new HelpEventArgs(Cursor.Position))));
				// Closing the viewer sends command 2 with an empty file name, which the test's
				// name calls quitting help, and the window is only hidden, not disposed.
				Assert.Equal("WinHelp file=\"\" command=2 context=0\n", Host.StandardErrorOf(viewer.Close));
				Assert.False(viewer.Visible);
				Assert.False(viewer.IsDisposed);
			});
		}
	}
}
