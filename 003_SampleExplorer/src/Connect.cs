/*
 * Add-in entry point for the development environment. On connection it stores the DTE object and
 * creates the shared registry and the two forms in static fields, creating each only if it is
 * still null. Once startup is complete, or at once when loaded later, it adds a button to the
 * Tools bar, and clicking that button opens the selection form. Other classes reach the DTE, the
 * registry and the forms through the static properties, so these stay null until OnConnection has
 * run. Disconnection closes both forms for real and deletes the button.
 */
using System;
using System.Runtime.InteropServices;
using Extensibility;
using EnvDTE;
using Microsoft.Office.Core;

namespace SampleExplorer{
	/// <summary>
	///   Summary description for Connect.
	/// </summary>
	[ GuidAttribute("EFA3E266-C020-4B7F-86D7-3EE9099E80C2"), 
	  ProgIdAttribute("SampleExplorer.Connect") ]
	public partial class Connect:IDTExtensibility2 {
		#region	属性
		/// <summary>	DTEオブジェクト</summary>
		private static _DTE			FDte = null;	
		/// <summary>	参照画面</summary>							
		private static formView		FViewForm = null;
		/// <summary>	選択画面</summary>							
		private static formSelect	FSelectForm = null;
		/// <summary>	レジストリ登録</summary>	
		private static BCRegistry	FRegistry = null;	
		#endregion
		
		/// <summary>	アドインのボタン</summary>			
		private Microsoft.Office.Core.CommandBarControl	FBar = null;
		private CommandBarEvents	FBarEvt = null;

		public void OnConnection(object application, ext_ConnectMode connectMode, 
								object addInInst, ref Array custom){
			FDte = (_DTE)application;
			CreateObjects();
			// In the startup mode the button is added by OnStartupComplete instead, so each mode
			// adds it exactly once.
			if( connectMode != ext_ConnectMode.ext_cm_Startup ){
				SetCommandBar(Inc.barName, Inc.barTitle);
			}
		}

		public void OnDisconnection(ext_DisconnectMode disconnectMode, ref Array custom)	{
			CloseObjects();
			FBar.Delete(false);
		}
		
		public void OnStartupComplete(ref Array custom){
			SetCommandBar(Inc.barName, Inc.barTitle);
		}

		/// <summary>
		/// Adds the add-in's button to the bar named barName and joins its Click to Connect.Click.
		/// </summary>
		private void SetCommandBar(string barName, string caption){
			CommandBar bar = ((CommandBars)FDte.CommandBars)[barName];
			FBar = bar.Controls.Add(MsoControlType.msoControlButton, Type.Missing, Type.Missing, Type.Missing, true);
			FBar.Caption = caption;
			// The events object is held in a field rather than a local, so it and the Click
			// handler attached to it stay alive while the add-in is loaded.
			FBarEvt = (CommandBarEvents)FDte.Events.get_CommandBarEvents(FBar);
			FBarEvt.Click += new _dispCommandBarControlEvents_ClickEventHandler(Click);
		}

		public void Click(object commandBarControl, ref bool handled, ref bool cancelDefault){
			Selecter.Open();
		}

		public static void CloseObjects(){
			try{
				// DisposeEx sets CanClose first, so the form really closes instead of hiding
				// itself in myForm.OnClosing.
				if( FSelectForm != null ){
					FSelectForm.DisposeEx();
				}
				if( FViewForm != null ){
					FViewForm.DisposeEx();
				}
				// Clearing the fields lets a later CreateObjects build fresh forms instead of
				// reusing closed ones.
				FSelectForm = null;
				FViewForm = null;
			}catch{
				Dlgs.RunTimeErr("CloseObjects()");
			}
		}
		
		private static void CreateObjects(){
			try{
				// The null checks let a repeated connection reuse existing objects. An exception
				// in any constructor is reported and leaves the remaining fields null.
				if( FRegistry == null ){
					FRegistry = new BCRegistry( Inc.keyOfRegistry );
				}
				if( FViewForm == null ){
					FViewForm = new formView() ;
				}
				if( FSelectForm == null ){
					FSelectForm = new formSelect() ;
				}
			}catch{
				Dlgs.RunTimeErr("CreateObjects()." );
			}
		}
		#region	プロパティ

		public static BCRegistry Registry{
			get{ return FRegistry; }
		}

		public static formSelect Selecter{
			get{ return FSelectForm; }
		}

		public static formView Viewer{
			get{ return FViewForm; }
		}
		
		public static _DTE Dte{
			get{ return FDte; }
		}
		#endregion
        #region	未使用

		public void OnAddInsUpdate(ref Array custom){
        }

		public void OnBeginShutdown(ref Array custom){
        } 
#endregion	
	}
}
