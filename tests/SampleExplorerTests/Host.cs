using System;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Xunit;

// Windows Forms under Mono has one UI thread: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace SampleExplorerTests {
	/// <summary>Drives the add-in through the Visual Studio stand-in, as a person does.</summary>
	static class Host {
		public static T Field<T>(object owner, string name) {
			return (T)owner.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(owner);
		}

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
