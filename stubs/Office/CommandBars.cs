// Stand-in for Office's command bars (Microsoft.Office.Core), which no registry serves: only the
// members that the SampleExplorer add-in and the Visual Studio stand-in call.
using System.Collections;
using System.Collections.Generic;

namespace Microsoft.Office.Core {
	public enum MsoControlType { msoControlButton = 1 }

	/// <summary>The host's command bars, found by name.</summary>
	public class CommandBars {
		private readonly List<CommandBar> FBars = new List<CommandBar>();

		public CommandBar this[object index] {
			get { return FBars.Find(bar => bar.Name == (string)index); }
		}

		public CommandBar Add(string name) {
			CommandBar bar = new CommandBar(name);
			FBars.Add(bar);
			return bar;
		}
	}

	public class CommandBar {
		public CommandBar(string name) {
			Name = name;
			Controls = new CommandBarControls();
		}

		public string Name { get; private set; }
		public CommandBarControls Controls { get; private set; }
	}

	/// <summary>A bar's buttons; Changed tells the host to redraw them.</summary>
	public class CommandBarControls : IEnumerable<CommandBarControl> {
		private readonly List<CommandBarControl> FControls = new List<CommandBarControl>();

		public event System.EventHandler Changed;

		/// <summary>Adds a button at the end of the bar.</summary>
		public CommandBarControl Add(object Type, object Id, object Parameter, object Before, object Temporary) {
			CommandBarControl control = new CommandBarControl(this);
			FControls.Add(control);
			OnChanged();
			return control;
		}

		internal void Remove(CommandBarControl control) {
			FControls.Remove(control);
			OnChanged();
		}

		internal void OnChanged() {
			if (Changed != null) Changed(this, System.EventArgs.Empty);
		}

		public IEnumerator<CommandBarControl> GetEnumerator() { return FControls.GetEnumerator(); }
		IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
	}

	public class CommandBarControl {
		private readonly CommandBarControls FOwner;
		private string FCaption = "";

		internal CommandBarControl(CommandBarControls owner) { FOwner = owner; }

		public string Caption {
			get { return FCaption; }
			set { FCaption = value; FOwner.OnChanged(); }
		}

		/// <summary>Takes the control off its bar.</summary>
		public void Delete(object Temporary) { FOwner.Remove(this); }
	}
}
