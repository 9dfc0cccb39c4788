// Stand-in for Visual Studio: a small window that shows the Tools bar's buttons by caption and
// the commands sent to ExecuteCommand. At start it connects the SampleExplorer add-in as the IDE
// does at startup; on close it shuts the add-in down.
using System;
using System.Drawing;
using System.Windows.Forms;
using Extensibility;
using Microsoft.Office.Core;

namespace VisualStudio {
	public class HostForm : Form {
		private readonly Dte FDte = new Dte();
		private readonly IDTExtensibility2 FAddIn = new SampleExplorer.Connect();
		private readonly FlowLayoutPanel FBar = new FlowLayoutPanel();
		private readonly TextBox FLog = new TextBox();

		public HostForm() {
			Text = "Visual Studio (stand-in)";
			ClientSize = new Size(400, 160);
			FBar.Dock = DockStyle.Top;
			FBar.Height = 36;
			FLog.Dock = DockStyle.Fill;
			FLog.Multiline = true;
			FLog.ReadOnly = true;
			Controls.Add(FLog);
			Controls.Add(FBar);
			Tools.Controls.Changed += delegate { ShowButtons(); };
			FDte.CommandExecuted += command => FLog.AppendText(command + Environment.NewLine);
		}

		public CommandBar Tools { get { return ((CommandBars)FDte.CommandBars)["Tools"]; } }

		/// <summary>The button that stands for a control of the Tools bar.</summary>
		public Button ButtonOf(string caption) {
			foreach (Button button in FBar.Controls) if (button.Text == caption) return button;
			return null;
		}

		private void ShowButtons() {
			FBar.Controls.Clear();
			foreach (CommandBarControl control in Tools.Controls) {
				Button button = new Button();
				button.Text = control.Caption;
				button.AutoSize = true;
				CommandBarControl pressed = control;
				button.Click += delegate { FDte.EventsOf(pressed).RaiseClick(pressed); };
				FBar.Controls.Add(button);
			}
		}

		protected override void OnLoad(EventArgs e) {
			base.OnLoad(e);
			Array custom = new object[0];
			FAddIn.OnConnection(FDte, ext_ConnectMode.ext_cm_Startup, null, ref custom);
			FAddIn.OnStartupComplete(ref custom);
		}

		protected override void OnFormClosed(FormClosedEventArgs e) {
			Array custom = new object[0];
			FAddIn.OnBeginShutdown(ref custom);
			FAddIn.OnDisconnection(ext_DisconnectMode.ext_dm_HostShutdown, ref custom);
			base.OnFormClosed(e);
		}

		[STAThread]
		public static void Main() {
			Application.Run(new HostForm());
		}
	}
}
