/*
 * Base form that hides instead of closing while CanClose is false and the form is modeless, so it
 * can be reopened with its state kept. DisposeEx sets CanClose and closes the form for real.
 * OnLoad calls the overridable BuildupWindow before the Load event, and a real close calls
 * SettleWindow, giving subclasses hooks to apply and save their state. Hint text is routed to an
 * optional status-bar panel, and help is shown or closed only when HelpContext is nonzero.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer{
	/// <summary>
	/// 子供達のベースフォーム
	/// </summary>
	public class myForm : System.Windows.Forms.Form{
		private bool FCanClose = true;							//	クローズ不可能なので隠す
		private StatusBarPanel FpnlHint = null;					//	ヒントパネル
		private int FHelpContext = 0;							//	コンテキスト番号
		private System.ComponentModel.Container components = null;

		#region	パーツへのアクセス(Show（）

		public StatusBarPanel HintPanel{
			get{ return FpnlHint; }
			set{ FpnlHint = value; }
		}
		
		protected virtual string GetHint(){
			if( FpnlHint == null ){
				return( "" );
			}
			return( FpnlHint.Text );
		}
		
		protected virtual void SetHint( string hint ){
			if( FpnlHint != null ){
				// Skips the assignment when the text is unchanged, so repeated identical hints
				// don't reassign the panel.
				if( FpnlHint.Text != hint ){
					FpnlHint.Text = hint;
				}
			}
		}
		
		public string Hint{
			set{ SetHint( value ); } 
			get{ return GetHint(); }
		}
		#endregion
        #region	表示の直前処理とdispose(Dispose)

		protected override void OnLoad(System.EventArgs e){
			BuildupWindow();					//	ウィンドウをビルドアップ
			// BuildupWindow runs before base.OnLoad, so Load handlers already see the built
			// window.
			base.OnLoad (e);
		}

		/// <summary>	Disposeを抑制し、DisposeExで、状況に応じてCloseメソッドを実行する</summary>
		public virtual void DisposeEx(){
			CanClose = true;
			// CanClose must be set before Close, or OnClosing would cancel the close and only hide
			// a modeless form.
			base.Close ();
		}

		/// <summary>	クローズの前に、ウィンドウの状態を記録</summary>
		protected override void OnClosing(System.ComponentModel.CancelEventArgs e){
			//	クローズ不可能でモーダルでなければキャンセルして隠す
			e.Cancel = ! CanClose && ! this.Modal; 
			// A modal form always closes, even while CanClose is false. A modeless form is hidden
			// instead of closed.
			if(  e.Cancel ){			
				Hide();
			}else{
				// SettleWindow runs only on a real close, never when the form is merely hidden.
				SettleWindow();					//	ウィンドウを落ち着かせる
			}
			// The help window is closed on both the hide path and the real-close path.
			if( HelpContext != 0 ){					//	ヘルプ機能が有る時
				Win32API.CloseHelp( this.Handle );
			}
			base.OnClosing(e);
		}
		#endregion
		#region	ウィンドウの破棄とビルドアップ

		public myForm(){
			InitializeComponent();
		}

		protected override void Dispose( bool disposing ){
			if( disposing && ( components != null ) ){
				components.Dispose();
			}
			base.Dispose( disposing );
		}
		
		private void InitializeComponent(){
			this.components = new System.ComponentModel.Container();
			this.Size = new System.Drawing.Size(300,300);
        }

		/// <summary>	OnLoad時に内部状態・外部状態を表示に反映する </summary>
		public virtual bool BuildupWindow(){
			return true;
		}

		/// <summary>	OnClose時に内部状態・外部状態をsave </summary>
		public virtual void SettleWindow(){
		}
		#endregion
		#region	Helpメソッド

		public int HelpContext{
			get{ return FHelpContext; }
			set{ FHelpContext = value; }
		}

		public virtual void ShowHelp( string helpFileName ){
			if( FHelpContext != 0 ){
				Win32API.ShowHelp( this.Handle, helpFileName, FHelpContext );
			}
		}
		#endregion
		#region	状態管理メソッド( CanClose)

		public bool CanClose{
			get{ return FCanClose; }
			set{ FCanClose = value; }
		}
		#endregion
	}
}
