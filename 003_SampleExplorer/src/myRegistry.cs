/*
 * Base for settings stored as named values under one current-user registry key: strings as
 * String<n>, integers as Value<n>, and rectangles as text in Bounds<n>. Each read or write opens
 * the key, performs one operation and closes it again, so nothing is cached between calls. The key
 * is only opened, never created. Until it exists, reads return the caller's default and writes do
 * nothing.
 */
using System;
using Microsoft.Win32;
using System.Drawing;
using System.Windows.Forms;

namespace SampleExplorer
{
	/// <summary>
	/// レジストリベース クラス
	/// </summary>
	public class myRegistry{
		private const string keyOfBounds	=	"Bounds";	//	エクスプローラボックスの情報の領域キーに付ける値				
		private const int    cntOfBounds	=	3;			//	数値のエントリ数			

		private const string keyOfString	=	"String";	//	ダイアログボックスの情報の文字列にキーに付ける値			
		private const int    cntOfString	=	5;			//	文字列のエントリ数			
		private const string keyOfValue		=	"Value";	//	ダイアログボックスの情報の数値にキーに付ける値				
		private const int    cntOfValue		=	8;			//	数値のエントリ数
		
		protected string FKeyName = "";						//	キーの名前

		public myRegistry( string targetKey ){
			FKeyName = targetKey; 
		}
		
		public myRegistry(){
		}

        #region	レジストリへの基本実行メソッド

		/// <summary>	キーを開く</summary>
		protected RegistryKey OpenSubKey( bool writable ){
			try{
				// A missing key gives null rather than an exception, and the callers treat null as
				// "no settings".
				return Registry.CurrentUser.OpenSubKey( FKeyName, writable );
			}catch{
				Dlgs.RunTimeErr("myRegistry.OpenSubKey() : " + FKeyName);
				return null;
			}
		}

		/// <summary>	キーに関連付けされた既定の値を返す</summary>
		protected object GetObject( string keyName, object illegalValue ){
			RegistryKey rko = OpenSubKey(false);
			try{
				// GetValue returns its second argument when the named value is absent.
				return ( rko != null ? rko.GetValue( keyName, illegalValue ) : illegalValue );
			}catch{
				Dlgs.RunTimeErr("myRegistry.GetObject() : " + keyName);
				return illegalValue;
			}finally{
				// The finally block closes the key on both the normal path and the error path.
				if( rko != null ){
					rko.Close();
				}
			}
		}

		/// <summary>	値と種類をキーに関連付きのある名前と指定された値と登録</summary>
		protected void SetValue( string keyName, object data ){
			RegistryKey rko = OpenSubKey(true);
			if( rko != null ){
				try{
					rko.SetValue( keyName, data );
					rko.Close();
				}catch{
					Dlgs.RunTimeErr("myRegistry.SetValue() : " + keyName);
				}
			}
		}

        #endregion

		#region	文字列Getter / Setter

		/// <summary>	文字列を返す</summary>
		protected string GetString( int index ){
			// ToString is applied to the result, so a value stored as a number is read back as its
			// text.
			return GetObject( keyOfString + index, "" ).ToString(); 
		}
 
		/// <summary>	文字列を格納</summary>
		protected void SetString( int index, string str){
			SetValue( keyOfString + index, str );
		}

		#endregion

		#region	数値Getter / Setter

		/// <summary>	数値を返す</summary>
		protected int GetInt( int index ){
			// The cast requires an integer (DWORD) value. Any other stored type throws here,
			// outside GetObject's catch.
			return (int)GetObject( keyOfValue + index, 0 ); 
		}
 
		/// <summary>	数値を格納</summary>
		protected void SetInt( int index, int value ){
			// Passing an int stores the value as a DWORD, which GetInt's cast relies on.
			SetValue( keyOfValue + index, value );
		}

		#endregion

		#region	Bounds Getter / Setter

		/// <summary>	座標等を返す</summary>
		protected Rectangle GetBounds(int index){
			// A missing value gives the parser an empty string. A non-string value makes the cast
			// throw.
			return Csv.StringToBounds( (string)(GetObject( keyOfBounds + index, "" ) ));
		}

		/// <summary>	座標等を格納</summary>
		protected void SetBounds( int index, Rectangle rc  ){
			SetValue( keyOfBounds + index, Csv.BoundsToString(rc) );
		}
		#endregion

	}
}
