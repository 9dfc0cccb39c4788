/*
 * Constants shared across the add-in. They cover the list-file format (tab field separator, @
 * comment marker, and the header line that must come first), the tool-bar placement, the registry
 * path, and the help file name and context numbers.
 */
namespace SampleExplorer{
	/// <summary>
	/// アプリケーションソースから参照する定数を定義します
	/// </summary>
	public class Inc {
		public  const string    Name  =   "SampleExplorer";
		
		public const char      dataField    =    '\t';		//	’TAB'
		public const char      chrComment   =    '@';		//	’@'
		public const string    fileHeader   =    "@SampleExplorer2002@";
		public const string    extProject   =    ".sln";
		public const string    nameOfCustomFile =  "Form1.cs";
		public const string    nameOfDataFile	=	"SampleExplorer.dat";
		/// <summary>
		/// A level-1 line that Advice shows as the only node. It tells the user to load a project
		/// definition file from the File menu.
		/// </summary>
		public static readonly string	   noFileAdvice =	 "1" + Inc.dataField + "[ファイル(F)]から、プロジェクト定義ファイルを読み込んでください" + "\n";

		//	ツールバー
		public const string	barName				=	"Tools";						//	ツールバー名
		public const string	barTitle			=	"サンプルエクスプローラ";		//	ボタンの表示名
		/// <summary>
		/// This path is relative to the current-user hive, because myRegistry opens it from
		/// Registry.CurrentUser.
		/// </summary>
		public const string keyOfRegistry		= 	@"SOFTWARE\SampleExplorer";		//	レジストリ

		public const string nameOfHelpFile		=	"SampleExplorer.HLP";			//	ヘルプファイル
		public const int	ctxSelectHelp		=	1;								//	プロ定義ダイアログのコンテキスト番号
		public const int	ctxViewHelp			=	1003;							//	カスタマイズ画面のコンテキスト番号
		
	}
}
