/*
 * Typed settings kept as named values under a current-user registry key. Each property maps a
 * fixed slot number onto myRegistry's String, Value or Bounds values. Booleans are stored as 1 or
 * 0 and read back as true only for exactly 1. Every get and set goes through the base class, which
 * opens and closes the key on each access, so no value is cached here. Connect creates one
 * instance with Inc.keyOfRegistry and shares it through its static Registry property.
 */
using System.Windows.Forms;

namespace SampleExplorer{
	/// <summary>
	/// レジストリを操作するためのクラス
	/// </summary>
	public class BCRegistry:myRegistry{

		#region	Registryの個別項目の定義

		//	文字列を格納するエントリインデックス
		private const int idxOfDataFile		=	1;		//	現在処理中のファイル 
		private const int idxOfInstallFolder=	2;		//	ファイルのインストール先 

		//	数値を格納するエントリインデックス
		private const int idxOfDblclkTo		=	1;		//	ダブルクリック時の動作 
		private const int idxOfFilterIdx	=	2;		//	ファイルダイアログのフィルタインデックス 
		private const int idxOfWordWrap		=	3;		//	テキストボックスのワードラップ
		private const int idxOfRightToLeft	=	4;
		private const int idxOfPrivateMode	=	5;

		//	座標を格納するエントリインデックス
		public const int idxOfSelectWindow	=	1;		//	選択リストの座標
		public const int idxOfViewWindow	=	2;		//	ビュアーの座標

		/// <summary>
		/// The path is relative to the current-user hive, because the base OpenSubKey opens it from
		/// Registry.CurrentUser.
		/// </summary>
		public BCRegistry( string targetKey ){
			FKeyName = targetKey; 
		}

		#endregion

		#region	ファイル名管理

		/// <summary>	対象のデータファイル名</summary>
		public string DataFileName{
			get{ return GetString( idxOfDataFile ); }
			set{ SetString( idxOfDataFile, value ); } 
		}

		/// <summary>	リソースフォルダのインストール先（カスマイズソース等のコピー先）</summary>
		public string InstallFolder{
			get{ return GetString( idxOfInstallFolder ); } 
			set{ SetString( idxOfInstallFolder, value ); } 
		}

		/// <summary>	ヘルプファイルの名称(パスを含んでいる)</summary>
		public string HelpFileName{
			// Plain concatenation with no separator added, so InstallFolder must already end in
			// one. For example, "C:\App\" gives "C:\App\SampleExplorer.HLP", while "C:\App" would
			// give "C:\AppSampleExplorer.HLP".
			get{ return InstallFolder + Inc.nameOfHelpFile; } 
		}

		#endregion
	
		#region	その他

		/// <summary>	ファイルダイアログのフィルタインデックス値</summary>
		public int OpenFilterIndex{
			get{ return GetInt( idxOfFilterIdx ); }
			set{ SetInt( idxOfFilterIdx, value ); } 
		}

		public bool PrivateMode{
			get{ return GetInt( idxOfPrivateMode ) == 1; }
			set{ SetInt( idxOfPrivateMode, value ? 1: 0 ); } 
		}
		public bool DblclkToProject{
			get{ return GetInt(idxOfDblclkTo ) == 1; }
			set{ SetInt( idxOfDblclkTo, value ? 1: 0 ); } 
		} 
		
		public bool WordWrap{
			get{ return GetInt(idxOfWordWrap ) == 1; }
			set{ SetInt( idxOfWordWrap, value ? 1: 0 ); } 
		} 
		
		public bool RightToLeft{
			get{ return GetInt( idxOfRightToLeft ) == 1; }
			set{ SetInt( idxOfRightToLeft, value ? 1: 0 ); }
		}
		#endregion

		#region	座標管理

		/// <summary>
		/// With setRegistry true, the form's current bounds are written to slot setNo. Otherwise a
		/// rectangle saved there is applied to the form.
		/// </summary>
		public void SetWindowPos( Form dlg, int setNo, bool setRegistry ){
			if( setRegistry ){
				SetBounds( setNo, dlg.Bounds );
			}else{
				System.Drawing.Rectangle rc = GetBounds( setNo );
				// A Left of -1 means nothing usable was saved, so the form keeps its present
				// bounds.
				if( rc.Left != -1 ){
					dlg.Bounds = rc;
				}
			}
		}

		#endregion

	}
}
