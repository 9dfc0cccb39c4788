/*
 * Typed settings kept in a key=value text file. Each property maps a fixed slot number onto
 * myParameter's String, Value or Bounds entries. Slot numbers must be unique within one kind but
 * may repeat across kinds, since String1 and Value1 are different keys. Booleans are stored as 1
 * or 0 and read back as true only for exactly 1.
 */
using System.Windows.Forms;

namespace SampleExplorer{
	/// <summary>
	/// パラメータの取得を操作するためのクラス
	/// </summary>
	public class BCParameter:myParameter{
		//	文字列を格納するエントリインデックス
		private const int idxOfDataFile		=	1;		//	現在処理中のファイル 

		//	数値を格納するエントリインデックス
		private const int idxOfDblclkTo		=	1;		//	ダブルクリック時の動作 
		private const int idxOfFilterIdx	=	2;		//	ファイルダイアログのフィルタインデックス 
		private const int idxOfWordWrap		=	3;		//	テキストボックスのワードラップ
		private const int idxOfRightToLeft	=	4;

		//	座標を格納するエントリインデックス
		public const int idxOfMainWindow	=	1;		//	選択リストの座標
		public const int idxOfViewWindow	=	2;		//	ビュアーの座標
		
		/// <summary>
		/// If the file is missing or can't be read, the list stays empty and every getter falls
		/// back to its default: "" for strings, 0 for numbers, false for flags.
		/// </summary>
		public BCParameter( string fileName ){
			if( !FromFile( fileName, false, false, true ) ){
				Clear();
			}
		}

		#region	ファイル名管理

		/// <summary>	対象のデータファイル名</summary>
		public string DataFileName{
			get{ return GetString( idxOfDataFile ); }
			set{ SetString( idxOfDataFile, value ); } 
		}
		#endregion
	
		#region	その他

		/// <summary>	ファイルダイアログのフィルタインデックス値</summary>
		public int OpenFilterIndex{
			get{ return GetInt( idxOfFilterIdx ); }
			set{ SetInt( idxOfFilterIdx, value ); } 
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
		/// With setRegistry true, the form's current bounds are stored in slot setNo. Otherwise a
		/// rectangle saved in that slot is applied to the form.
		/// </summary>
		public void SetWindowPos( Form dlg, int setNo, bool setRegistry ){
			if( setRegistry ){
				SetBounds( setNo, dlg.Bounds );
			}else{
				System.Drawing.Rectangle rc = GetBounds( setNo );
				// A Left of -1 is taken as "no saved position", and the form keeps the bounds it
				// already has.
				if( rc.Left != -1 ){
					dlg.Bounds = rc;
				}
			}
		}

		#endregion

	}
}
