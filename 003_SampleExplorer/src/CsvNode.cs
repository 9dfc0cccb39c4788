/*
 * Tree node built from one tab-separated line of the form level, text, and optional file name. A
 * third field makes the node a text-file leaf; without it the node starts as a collapsed folder.
 * The ImageIndex doubles as the node's state, so Attribute reads and writes the icon index. The
 * static helpers classify raw lines for CsvTree's loader.
 */
using System;

namespace  SampleExplorer{
	/// <summary>
	/// CSVデータを保持するツリーノードに拡張したクラス
	/// </summary>
	public class CsvNode : System.Windows.Forms.TreeNode{
		//	TreeView上のアイコンの意味を表すenum定数 (ImageIndex)
		public enum Attr{Collapsed, Expanded, TextFile};
		public int		FLevel = 0;
		public string	FFileName = "";
		
		public CsvNode( string csvData ){
			try{
				string[]	cs = Csv.ToStrings(csvData, Inc.dataField);
				// For example, "2\tForms\tForm1.cs" gives Level 2, Text "Forms", a FileName taken
				// from the third field, and the TextFile icon.
				FLevel = int.Parse(cs[0]);
				this.Text = cs[1];
				if(cs.Length >= 3 ){
					this.FFileName = Csv.RemoveEnd(cs[2], "\n");
					this.Attribute = Attr.TextFile ;
				}else{
					Attribute = Attr.Collapsed;
				}
			}catch{
				Dlgs.RunTimeErr("CsvNode.Constructor." );
			}
			
		}
        #region	プロパティ

		public int Level{	get{ return FLevel; } }
		public string FileName{ get{ return FFileName; } }

		/// <summary>	ツリーノードアイコンの指定</summary>
		public Attr	 Attribute{
			get{ return ( Attr ) this.ImageIndex; }
			set{ 	this.ImageIndex = ( int ) value ; 
					this.SelectedImageIndex = ( int ) value; }
		}

		public bool IsText{
			get{ return this.Attribute == Attr.TextFile; }
		}
		#endregion
		//	文字列がコメント文か判定する
		public static bool IsComment( string data ){
			// Empty lines count as comments, so the loader skips them rather than rejecting them.
			return(data == "") || (data[0] == Inc.chrComment);
		}

		//	文字列がヘッダ文か判定する
		public static bool IsHeader( string data ){
			return( data != ""  && data[0] == Inc.chrComment );
		}

		//	文字列を数値に変換して、1以上の時に真を返す
		public static bool IsLevel( string data ){
			try{
				// Both non-numeric text and values of 0 or below return false.
				return( int.Parse( data ) > 0); 
			}catch{
				return( false ); 
			}
		}
		
		//	CSVが正常か判定する
		public static bool IsFormat( string csv ){
			string[] cs = Csv.ToStrings( csv, Inc.dataField );
			if( cs.Length >= 2 && IsLevel( cs[0] ) ){
				return(true ); 
			}			
			// Every rejected line shows its own error message before false is returned.
			Dlgs.Err("フォーマットエラーです。\n\n →　" + csv );
			return(false ); 
		}
	}
}
