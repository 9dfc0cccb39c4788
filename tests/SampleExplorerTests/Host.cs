using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.Win32;
using SampleExplorer;
using Xunit;

// Windows Forms under Mono has one UI thread: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace SampleExplorerTests {
	/// <summary>Drives the add-in through the Visual Studio stand-in, as a person does.</summary>
	static class Host {
		public static T Field<T>(object owner, string name) {
			return (T)owner.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(owner);
		}

		public static MenuItem Item(Form form, string name) { return Field<MenuItem>(form, name); }

		public static void Call(object owner, Type declaring, string method, params object[] args) {
			declaring.GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(owner, args);
		}

		/// <summary>Starts the host (which connects the add-in), runs the test and closes it again.</summary>
		public static void Run(Action<VisualStudio.HostForm> test) {
			using (var host = new VisualStudio.HostForm()) {
				host.Show();
				try { test(host); }
				finally { host.Close(); }
			}
		}

		/// <summary>Presses the add-in's button and runs inSelect once its select window shows.</summary>
		public static void WhileSelectOpen(VisualStudio.HostForm host, Action<SampleExplorer.formSelect> inSelect) {
			bool ran = false;
			Timer waiter = new Timer { Interval = 50 };
			waiter.Tick += delegate {
				SampleExplorer.formSelect select = SampleExplorer.Connect.Selecter;
				if (select == null || !select.Visible) return;
				waiter.Stop();
				ran = true;
				try { inSelect(select); }
				finally { if (select.Visible) select.Close(); }
			};
			waiter.Start();
			try { host.ButtonOf("サンプルエクスプローラ").PerformClick(); }
			finally { waiter.Dispose(); }
			Assert.True(ran);
		}

		/// <summary>
		/// Runs an action that opens dialogs and answers them in turn: a path chooses that file in a
		/// file dialog once the dialog has listed it for a while (Mono's dialog hangs when accepted
		/// while it still reads the folder), a DialogResult answers a message box. A box that comes
		/// unasked is closed, and so is a file dialog that stays. Returns "caption: text" of each box.
		/// </summary>
		public static List<string> Answering(Action action, params object[] answers) {
			List<string> said = new List<string>();
			int next = 0, listed = 0;
			Form answered = null;
			Timer answerer = new Timer { Interval = 50 };
			answerer.Tick += delegate {
				Form[] open = Application.OpenForms.Cast<Form>().Where(f => f.Visible).ToArray();
				Form box = open.FirstOrDefault(f => f.GetType().Name == "MessageBoxForm" && f != answered);
				if (box != null) {
					said.Add(box.Text + ": " + box.GetType().GetField("msgbox_text", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(box));
					answered = box;
					if (next < answers.Length && answers[next] is DialogResult) box.DialogResult = (DialogResult)answers[next++];
					else box.Close();
					return;
				}
				Form dialog = open.FirstOrDefault(f => f.GetType().Name == "DialogForm");
				if (dialog == null) return;
				if (next == answers.Length) {
					// A file dialog still open two seconds after the last answer is cancelled.
					if (++listed == 40) dialog.BeginInvoke((Action)dialog.CancelButton.PerformClick);
					return;
				}
				string path = answers[next] as string;
				if (path == null) return;
				ListView listing = dialog.Controls.OfType<ListView>().First();
				if (!listing.Items.Cast<ListViewItem>().Any(i => i.Text == Path.GetFileName(path)) || ++listed < 10) return;
				listed = 0;
				dialog.Controls.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = path;
				// Clicked after the tick, so that a box the click shows gets its own answer.
				dialog.BeginInvoke((Action)dialog.AcceptButton.PerformClick);
				next++;
			};
			answerer.Start();
			try { action(); }
			finally { answerer.Dispose(); }
			Assert.Equal(answers.Length, next);
			return said;
		}

		/// <summary>Makes a definition file with two sample folders beside it in a fresh folder, and gives the folder.</summary>
		public static string Samples() {
			string folder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "samples");
			if (Directory.Exists(folder)) Directory.Delete(folder, true);
			foreach (string name in new[] { "Forms01", "Hello" }) {
				Directory.CreateDirectory(Path.Combine(folder, name));
				File.WriteAllText(Path.Combine(folder, name, name + ".sln"), "solution\n");
				File.WriteAllText(Path.Combine(folder, name, "Form1.cs"), "class Form1 {\n\t// " + name + "\n}\n");
			}
			File.WriteAllText(Path.Combine(folder, "list.dat"), "@SampleExplorer2002@\n@ comment\n1\t基本\n2\tフォーム\tForms01\n\n2\tこんにちは\tHello\n1\t応用\n2\tサブ\n3\tフォーム2\tForms01\n");
			return folder;
		}

		/// <summary>The samples' tree as Outline gives it.</summary>
		public const string SamplesOutline = "基本(フォーム,こんにちは),応用(サブ(フォーム2))";

		/// <summary>Opens the select window with the samples' definition file loaded.</summary>
		public static void WithSamples(Action<VisualStudio.HostForm, formSelect, CsvTree, string> test) {
			string folder = Samples();
			Run(host => WhileSelectOpen(host, select => {
				select.FromFile(Path.Combine(folder, "list.dat"));
				test(host, select, Field<CsvTree>(select, "treeView"), folder);
			}));
		}

		/// <summary>The tree as "text(children),...".</summary>
		public static string Outline(TreeNodeCollection nodes) {
			return string.Join(",", nodes.Cast<TreeNode>().Select(n => n.Text + (n.Nodes.Count > 0 ? "(" + Outline(n.Nodes) + ")" : "")));
		}

		/// <summary>The tree's node with that text, at any level.</summary>
		public static CsvNode Node(TreeView tree, string text) {
			Func<TreeNodeCollection, IEnumerable<TreeNode>> all = null;
			all = nodes => nodes.Cast<TreeNode>().SelectMany(n => new[] { n }.Concat(all(n.Nodes)));
			return (CsvNode)all(tree.Nodes).Single(n => n.Text == text);
		}

		/// <summary>Opens a menu as the mouse does, so its Popup handler runs.</summary>
		public static void Popup(Menu menu) {
			Call(menu, menu is MenuItem ? typeof(MenuItem) : typeof(ContextMenu), "OnPopup", EventArgs.Empty);
		}

		/// <summary>Presses Ctrl+Alt+Shift+P in the tree.</summary>
		public static void SwitchPrivateMode(formSelect select) {
			Call(Field<CsvTree>(select, "treeView"), typeof(Control), "OnKeyDown", new KeyEventArgs(Keys.P | Keys.Control | Keys.Alt | Keys.Shift));
		}

		/// <summary>Runs the test with the settings key in place, and puts the key back as it was.</summary>
		public static void WithSettingsKey(Action test) {
			RegistryKey key = Registry.CurrentUser.OpenSubKey(Inc.keyOfRegistry, true);
			bool made = key == null;
			if (made) key = Registry.CurrentUser.CreateSubKey(Inc.keyOfRegistry);
			Dictionary<string, object> kept = key.GetValueNames().ToDictionary(n => n, n => key.GetValue(n));
			try { test(); }
			finally {
				if (made) Registry.CurrentUser.DeleteSubKeyTree(Inc.keyOfRegistry);
				else {
					// Opened anew: under Mono the add-in's closing of the key closes it for every holder.
					key = Registry.CurrentUser.OpenSubKey(Inc.keyOfRegistry, true);
					foreach (string name in key.GetValueNames()) key.DeleteValue(name);
					foreach (KeyValuePair<string, object> value in kept) key.SetValue(value.Key, value.Value);
				}
			}
		}

		[DllImport("libc")] static extern int dup(int fd);
		[DllImport("libc")] static extern int dup2(int fd, int fd2);
		[DllImport("libc")] static extern int close(int fd);
		[DllImport("libc")] static extern int open(string path, int flags);

		/// <summary>What the help engine stand-in (a C library) wrote on standard error during the action.</summary>
		public static string StandardErrorOf(Action action) {
			string path = Path.GetTempFileName();
			int saved = dup(2);
			int file = open(path, 1);	// O_WRONLY
			dup2(file, 2);
			close(file);
			try { action(); }
			finally {
				dup2(saved, 2);
				close(saved);
			}
			string text = File.ReadAllText(path);
			File.Delete(path);
			return text;
		}
	}
}
