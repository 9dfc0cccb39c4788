// Stand-in for Visual Studio's DTE object: it does the host's part for the SampleExplorer add-in
// and no more. CommandBars holds a "Tools" bar, Events hands out one CommandBarEvents per control,
// ExecuteCommand reports the command it got; every other member throws NotImplementedException.
using System;
using System.Collections.Generic;
using EnvDTE;
using Microsoft.Office.Core;

namespace VisualStudio {
	public class Dte : _DTE {
		private readonly CommandBars FCommandBars = new CommandBars();
		private readonly HostEvents FEvents = new HostEvents();

		public Dte() { FCommandBars.Add("Tools"); }

		/// <summary>Raised by ExecuteCommand with the command line it got.</summary>
		public event Action<string> CommandExecuted;

		/// <summary>
		/// In Visual Studio this gives the IDE's own menus and toolbars; here the collection holds
		/// only the empty "Tools" bar added in the constructor.
		/// </summary>
		public object CommandBars { get { return FCommandBars; } }
		public Events Events { get { return FEvents; } }

		/// <summary>
		/// Visual Studio runs the named command; this stub only writes the joined line to the
		/// console and raises CommandExecuted. For example "File.OpenProject" with "\"a.sln\""
		/// gives "File.OpenProject \"a.sln\"", and with empty arguments TrimEnd leaves no trailing
		/// space.
		/// </summary>
		public void ExecuteCommand(string CommandName, string CommandArgs) {
			string command = (CommandName + " " + CommandArgs).TrimEnd();
			Console.WriteLine(command);
			if (CommandExecuted != null) CommandExecuted(command);
		}

		/// <summary>The events of a bar's button, as Visual Studio raises them.</summary>
		public BarEvents EventsOf(CommandBarControl control) { return FEvents.Of(control); }

		/// <summary>
		/// Every member from here to the end of the class throws NotImplementedException, where
		/// Visual Studio returns real values, so any use of them by the add-in fails.
		/// </summary>
		public string Name { get { throw new NotImplementedException(); } }
		public string FileName { get { throw new NotImplementedException(); } }
		public string Version { get { throw new NotImplementedException(); } }
		public Windows Windows { get { throw new NotImplementedException(); } }
		public AddIns AddIns { get { throw new NotImplementedException(); } }
		public Window MainWindow { get { throw new NotImplementedException(); } }
		public Window ActiveWindow { get { throw new NotImplementedException(); } }
		public vsDisplay DisplayMode { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		public Solution Solution { get { throw new NotImplementedException(); } }
		public Commands Commands { get { throw new NotImplementedException(); } }
		public SelectedItems SelectedItems { get { throw new NotImplementedException(); } }
		public string CommandLineArguments { get { throw new NotImplementedException(); } }
		public DTE DTE { get { throw new NotImplementedException(); } }
		public int LocaleID { get { throw new NotImplementedException(); } }
		public WindowConfigurations WindowConfigurations { get { throw new NotImplementedException(); } }
		public Documents Documents { get { throw new NotImplementedException(); } }
		public Document ActiveDocument { get { throw new NotImplementedException(); } }
		public Globals Globals { get { throw new NotImplementedException(); } }
		public StatusBar StatusBar { get { throw new NotImplementedException(); } }
		public string FullName { get { throw new NotImplementedException(); } }
		public bool UserControl { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		public ObjectExtenders ObjectExtenders { get { throw new NotImplementedException(); } }
		public Find Find { get { throw new NotImplementedException(); } }
		public vsIDEMode Mode { get { throw new NotImplementedException(); } }
		public ItemOperations ItemOperations { get { throw new NotImplementedException(); } }
		public UndoContext UndoContext { get { throw new NotImplementedException(); } }
		public Macros Macros { get { throw new NotImplementedException(); } }
		public object ActiveSolutionProjects { get { throw new NotImplementedException(); } }
		public DTE MacrosIDE { get { throw new NotImplementedException(); } }
		public string RegistryRoot { get { throw new NotImplementedException(); } }
		public DTE Application { get { throw new NotImplementedException(); } }
		public ContextAttributes ContextAttributes { get { throw new NotImplementedException(); } }
		public SourceControl SourceControl { get { throw new NotImplementedException(); } }
		public bool SuppressUI { get { throw new NotImplementedException(); } set { throw new NotImplementedException(); } }
		public Debugger Debugger { get { throw new NotImplementedException(); } }
		public string Edition { get { throw new NotImplementedException(); } }
		public void Quit() { throw new NotImplementedException(); }
		public object GetObject(string Name) { throw new NotImplementedException(); }
		public Window OpenFile(string ViewKind, string FileName) { throw new NotImplementedException(); }
		public wizardResult LaunchWizard(string VSZFile, ref System.Object[] ContextParams) { throw new NotImplementedException(); }
		public string SatelliteDllPath(string Path, string Name) { throw new NotImplementedException(); }
		public Properties get_Properties(string Category, string Page) { throw new NotImplementedException(); }
		public bool get_IsOpenFile(string ViewKind, string FileName) { throw new NotImplementedException(); }
	}

	/// <summary>Hands out one CommandBarEvents per control; the other event sources are not kept.</summary>
	public class HostEvents : Events {
		private readonly Dictionary<object, BarEvents> FBarEvents = new Dictionary<object, BarEvents>();

		public BarEvents Of(object control) {
			if (!FBarEvents.ContainsKey(control)) FBarEvents[control] = new BarEvents();
			return FBarEvents[control];
		}

		public CommandBarEvents get_CommandBarEvents(object CommandBarControl) { return Of(CommandBarControl); }

		/// <summary>
		/// Each of these event sources throws here, where Visual Studio returns an events object.
		/// </summary>
		public SelectionEvents SelectionEvents { get { throw new NotImplementedException(); } }
		public SolutionEvents SolutionEvents { get { throw new NotImplementedException(); } }
		public BuildEvents BuildEvents { get { throw new NotImplementedException(); } }
		public FindEvents FindEvents { get { throw new NotImplementedException(); } }
		public DTEEvents DTEEvents { get { throw new NotImplementedException(); } }
		public ProjectItemsEvents SolutionItemsEvents { get { throw new NotImplementedException(); } }
		public ProjectItemsEvents MiscFilesEvents { get { throw new NotImplementedException(); } }
		public DebuggerEvents DebuggerEvents { get { throw new NotImplementedException(); } }
		public object GetObject(string Name) { throw new NotImplementedException(); }
		public CommandEvents get_CommandEvents(string Guid, int ID) { throw new NotImplementedException(); }
		public WindowEvents get_WindowEvents(Window WindowFilter) { throw new NotImplementedException(); }
		public OutputWindowEvents get_OutputWindowEvents(string Pane) { throw new NotImplementedException(); }
		public TaskListEvents get_TaskListEvents(string Filter) { throw new NotImplementedException(); }
		public DocumentEvents get_DocumentEvents(Document Document) { throw new NotImplementedException(); }
		public TextEditorEvents get_TextEditorEvents(TextDocument TextDocumentFilter) { throw new NotImplementedException(); }
	}

	public class BarEvents : CommandBarEvents {
		public event _dispCommandBarControlEvents_ClickEventHandler Click;

		/// <summary>Raises Click for the control, as pressing its button does.</summary>
		public void RaiseClick(CommandBarControl control) {
			bool handled = false, cancelDefault = false;
			if (Click != null) Click(control, ref handled, ref cancelDefault);
		}
	}
}
