/*
 * Keeps a text file in memory as a list of lines. TextFile reads a file line by line in the system
 * default encoding, optionally appending a newline to each line. It writes the lines back exactly
 * as stored, so they must carry their own newlines for line breaks to survive a save. myParameter
 * builds a settings store on top, where each entry is a line such as "Value2=1\n" whose key is a
 * kind prefix plus a slot number. Get scans for the first line starting with the key, set replaces
 * that line or appends a new one, and nothing reaches disk until ToFile is called.
 */
using System;
using System.Drawing;
using System.Collections ;
using System.Windows.Forms;

namespace SampleExplorer{

	/// <summary>
	/// パラメータファイルのベースクラス
	/// </summary>
	public class TextFile : ArrayList{
		//	バイナリファイルのチェック時に、何文字分をチェックするか?
		private const int countBinaryCheck  =  300;

		//	バイナリファイルをチェックするためのコードリスト
		char[] binChar = { (char)0, (char)1, (char)2, (char)3, (char)4,	(char)5, (char)6,
						   (char)8, (char)11,(char)12,(char)14,(char)15 };	

		/// <summary>
		/// Clears the list first, so after an exception the list holds only the lines read before
		/// it. With binChk set, the user decides whether a suspected binary file counts as loaded.
		/// </summary>
		public virtual bool FromFile( string fileName, bool showErr, bool binChk, bool addCr ){
			Clear();
			try{
				string readTxt = "";
				using( System.IO.StreamReader rs = 
						 new System.IO.StreamReader( fileName, System.Text.Encoding.Default) ){
					while( ( readTxt = rs.ReadLine() ) != null ){
						if( addCr ){
							this.Add( readTxt + "\n" );
						}else{
							this.Add( readTxt );
						}
					} 
				}
				if( binChk && IsBinary() ){
					// A No answer returns false but keeps the lines already read in the list.
					return Dlgs.YesNo( "バイナリファイルの可能性がありますが、読み込みますか？" );
				}else{
					return true;
				}
			}catch{
				if( showErr ){
					Dlgs.Err( "ファイルが読み込めません。\n\n　→　" + fileName );
				}
				return false;
			}
		}

		public bool ToFile( string fileName, bool showErr ){
			try{
				// The false argument overwrites any existing file instead of appending to it.
				using( System.IO.StreamWriter ws =  
						 new System.IO.StreamWriter( fileName, false, System.Text.Encoding.Default ) ){
					// foreach casts each element to string, so a non-string entry throws and is
					// reported as a failed save.
					foreach( string str in this ){
						ws.Write( str );
					}
				}
				return true;
			}catch{
				if( showErr ){
					Dlgs.Err( "ファイルが保存できません。\n\n　→　" + fileName );
				} 
				return false;
			}
		}

		public virtual string[] ToStrings(){
			return Csv.ToStrings( ToArray() );
		}

		/// <summary>	ファイルの先頭のnバイトを見て、バイナリファイルか判断する</summary>
		public bool IsBinary( ){
			int len = 0;
			string str = "";
			int i = 0;

			// Looks at roughly the first 300 characters. len is checked before each line, so the
			// last line examined may run past that limit. For example, lines of 250 and 100
			// characters are both checked (len is 0, then 250), but a third line is not (len is
			// 350).
			while( (i < Count ) && ( len < countBinaryCheck )){
				str = this[i].ToString();
				// Split with a count of 2 yields more than one piece exactly when the line
				// contains any character listed in binChar.
				if( str.Split( binChar, 2 ).Length > 1 ){
					return true; 
				}
				i = i + 1;
				len = len + str.Length;
			}
			return false;
		}
	}

	/// <summary>
	/// パラメータファイルのベースクラス
	/// </summary>
	public class myParameter: TextFile{
		private const char	equalChar = '=';			//	キーと値を区切る文字

		private const string keyOfBounds	=	"Bounds";	//	エクスプローラボックスの情報の領域キーに付ける値				
		private const int    cntOfBounds	=	5;			//	数値のエントリ数			

		private const string keyOfString	=	"String";	//	ダイアログボックスの情報の文字列にキーに付ける値			
		private const int    cntOfString	=	5;			//	文字列のエントリ数			
		private const string keyOfValue		=	"Value";	//	ダイアログボックスの情報の数値にキーに付ける値				
		private const int    cntOfValue		=	5;			//	数値のエントリ数
		protected string FFileName = "";					//	パラメータファイルのファイル名
		
		public myParameter( string fileName ){
			if( !FromFile( fileName, false, false, true ) ){
				Clear();
			} 
		} 
		 
		public myParameter(){}

        #region	キー毎の処理

		/// <summary>returns the index in Bufferarray if the key exists </summary>
        protected int GetKeyIndex( string key ) {
            try {
                for( int i = 0; i < this.Count; i++ ){
                    // Prefix match: the first line that starts with the key wins. So "Value1"
                    // would also match a line beginning "Value10=" if that line came first.
                    if( this[i].ToString().StartsWith( key ) ){
          				return i;
 					}
				}
				return -1;
			}catch{
				Dlgs.Err("at myParameter.GetKeyIndex() : "  + key);
				return -1;
			}
		}

		/// <summary>returns the Value in key if the key exists </summary>
		protected string GetObject( string key, string illegalValue ){
			try{
				int idx = GetKeyIndex( key );
				if( idx != -1 ){ 
					// The line must split into exactly two parts, key and value. Any other count
					// falls through and the default is returned.
					string[] value = Csv.ToStrings( this[idx].ToString(), equalChar );
					if( value.Length == 2 ){
						return Csv.RemoveEnd( value[1], "\n" );
					}
				}
			}catch{
				Dlgs.Err("at myParameter.GetObject() : " + key);
			}
			return illegalValue;
		}
		
		/// <summary>add new key and value to Array or modify existing Key if Key exists</summary>
		protected void SetValue( string key, string data ){
			try{
				int idx = GetKeyIndex( key );
				if( idx == -1 ){
					// New keys are appended at the end. The trailing newline keeps the same line
					// format that FromFile produces with addCr set.
					this.Add( key + equalChar + data + "\n" );
				}else{
					this[idx] = key + equalChar + data + "\n";
				}
			}catch{
				Dlgs.Err("at myParameter.SetValue() : " + key);
			}
		}

        #endregion

        #region	文字列Getter / Setter

        /// <summary>	文字列を返す</summary>
        public string GetString( int index ) {
            return GetObject(keyOfString + index, "");
        }

        /// <summary>	文字列を格納</summary>
        public void SetString( int index, string str ) {
            SetValue( keyOfString + index, str );
        }

        #endregion

		#region	数値Getter / Setter

		/// <summary>	数値を返す</summary>
		public int GetInt( int index ){
			try{
				// A missing, empty or non-numeric value all give 0.
				return( int.Parse( GetObject( keyOfValue + index, "0") ));
			}catch{
				return( 0 );
			}
		}
 
		/// <summary>	数値を格納</summary>
		public void SetInt( int index, int value ){
			SetValue( keyOfValue + index, value.ToString() );
		}

		#endregion

		#region	座標Getter / Setter

		/// <summary>	座標等を返す</summary>
		public Rectangle GetBounds(int index){
			// A missing key passes an empty string to the parser.
			return Csv.StringToBounds( GetObject( keyOfBounds + index, "" ));
		}

		/// <summary>	座標等を格納</summary>
		public void SetBounds( int index, Rectangle rc  ){
			SetValue( keyOfBounds + index, Csv.BoundsToString(rc) );
		}
		#endregion
	}
}
