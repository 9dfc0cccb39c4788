/*
 * Tree view of a sample list file. BuildUp checks the header line, parses each remaining
 * non-comment line into a CsvNode, then nests the nodes by their level numbers. FromFile loads a
 * file into the kept TextFile and builds the tree from it. Advice builds a one-node tree holding a
 * hint instead. Expand and collapse events set each node's icon, and AutoExpand later reads those
 * icons to re-open the nodes marked as expanded.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer{
	/// <summary>
	/// CSVデータをツリーとして参照可能にするクラス
	/// </summary>
	public class CsvTree : myTreeView{
		private TextFile FCsvFile = null;
		private System.ComponentModel.Container components = null;

        #region	大分類プロパティ

		public string  SelectedFullName{
			get{ return SelectedName + SelectedName;}
		}
		
		/// <summary>
		/// Returns an empty string when nothing is selected or the selection is a folder. Otherwise
		/// it returns the path separator followed by the node's file name.
		/// </summary>
		public string SelectedName{
			get{	if( SelectedNode == null ){
						return "";
					}else if( ! SelectedNode.IsText ){
						return "";
					}
					return PathSeparator + SelectedNode.FileName;
				}
		}
		#endregion
        #region	constructor(CsvTree)
		
		public CsvTree(){
			InitializeComponent();
			FCsvFile = new TextFile();
		}

		/// <summary>リソースを破棄する</summary>
		protected override void Dispose( bool disposing ){
			if( disposing && ( components != null ) ){
				components.Dispose();
			}
			base.Dispose( disposing );
		}
		#endregion
		#region	コンポーネントデザイナで生成されたコード 

		//	デザイナ サポートに必要なメソッドです。このメソッドの 
		//	内容をコード エディタで変更しないでください。
		private void InitializeComponent(){
			this.components = new System.ComponentModel.Container();
		} 
		#endregion
		#region	ノードへの対処

		/// <summary>
		/// Hides the base property so callers get a CsvNode directly. The cast holds because every
		/// node in the tree is added by BuildUp from CsvNode objects.
		/// </summary>
		public new CsvNode SelectedNode{
			get{ return (CsvNode)(base.SelectedNode); }
			set{
				base.SelectedNode = value;
			} 
		}
		#endregion
		/// <summary>
		/// The expanded or collapsed state is recorded in the node's icon index, which is what
		/// AutoExpand reads back.
		/// </summary>
		protected override void OnAfterExpand( TreeViewEventArgs e ){	
			((CsvNode)e.Node).Attribute = CsvNode.Attr.Expanded;
			base.OnAfterExpand(e);			//	イベントのスルー
		}

		protected override void OnAfterCollapse( TreeViewEventArgs e ){
			((CsvNode)e.Node).Attribute = CsvNode.Attr.Collapsed;
			base.OnAfterCollapse(e);		//	イベントのスルー
		}
		#region	表示テキストの生成

		protected override string GetToolTip( TreeNode node ){
			if( node == null || ! ((CsvNode)node).IsText ){ 
				return "";
			}
			return ((CsvNode)node).FileName ;
		}
		#endregion
		public void Advice(){
			Nodes.Clear();
			FCsvFile.Clear();
			// The header line must come first, or BuildUp rejects the data.
			FCsvFile.Add( Inc.fileHeader + "\n" );		//	ヘッダ
			FCsvFile.Add( Inc.noFileAdvice );
			this.BuildUp( FCsvFile, true );
		}

		public bool FromFile( string fname, bool build ){
			FCsvFile.Clear();
			// The && short-circuits, so an unreadable file never reaches BuildUp. With build
			// false, the file is only validated and the visible tree is left unchanged.
			return( FCsvFile.FromFile( fname, true, false, true ) && 
					this.BuildUp( FCsvFile, build )
			);
		}
		
		public void AutoExpand(){
			// The Expanded icons set earlier are replayed over the whole tree, and then the
			// selection is scrolled into view.
			CheckExpanded( Nodes );
			if( SelectedNode != null ){
				SelectedNode.EnsureVisible();
			}
		}

		/// <summary>
		/// Visits every node depth-first. A node is expanded when its icon still says Expanded, and
		/// its children are then checked whether or not it was expanded.
		/// </summary>
		private void CheckExpanded( TreeNodeCollection parent ){
			int i = 0;
			while( i < parent.Count ){
				if( ((CsvNode)parent[i]).Attribute == CsvNode.Attr.Expanded ){
					ExpandNode( parent[i] );
				}
				CheckExpanded( parent[i].Nodes );
				i = i + 1;
			}
		}

		private bool BuildUp( TextFile file, bool build ){
			string	readTxt;
			int		index = 0;
			ArrayList NodeDatas = new ArrayList();		//	ノードに設定するデータ

			// The first line, with its trailing newline removed, must equal Inc.fileHeader
			// exactly.
			if( file.Count < 1 ||
				Csv.RemoveEnd( file[0].ToString(), "\n" ) != Inc.fileHeader ){
				return Dlgs.Err("指定のファイルは、サンプルリストの形式と異なります。");
			}
			//	ファイルからIndexに格納してくる。
			for( int i = file.Count - 1; i > 0; i-- ){
				readTxt = Csv.RemoveEnd( file[i].ToString(), "\n" );
                    if( CsvNode.IsComment( readTxt ) ){
						//	コメント行は読み飛ばす
					}else if( CsvNode.IsFormat( readTxt ) ){
						NodeDatas.Insert( 0,new CsvNode( readTxt ) );
					}else{
						return false;
					}
			}
			
			//	ノードの作成作成
			if( build ){
				// BeginUpdate and EndUpdate bracket the rebuild so the tree repaints once rather
				// than once for each node added.
				BeginUpdate();
				Nodes.Clear();
				// Each call consumes one top-level node and all of its deeper descendants. The
				// loop repeats until every parsed node has been placed.
				while( index < NodeDatas.Count ){
					AddChild( Nodes , NodeDatas, ref index, 0 );
				}
				EndUpdate();
			}
			return true;
		}
		
		/// <summary>
		/// level is the depth being filled, 1 at the root. Trace for the levels 1, 2, 2, 1: the
		/// first 1 is added at the root; the 2 recurses under it and adds both 2s; the next 1 makes
		/// that inner call return; the outer call then adds the 1 at the root. A deeper level needs
		/// an already added node in pNodes to hang under, and a jump of several levels recurses
		/// once per step.
		/// </summary>
		private void AddChild( TreeNodeCollection pNodes, 
								 ArrayList list, 	ref int index, int level ){
			CsvNode data;
			level++;
			while( index < list.Count ){
				data = (CsvNode)list[index];
				if( level > data.Level ){
					return ;					//	戻る時
				}else if( level < data.Level ){
					//	子ノードとして追加
					AddChild( pNodes[pNodes.Count - 1].Nodes, list, ref index, level );
				}else{
					pNodes.Add( data );
					index++ ;
				}
			}
		}
	}
}
