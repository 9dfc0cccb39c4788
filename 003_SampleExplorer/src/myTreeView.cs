/*
 * Tree view base that adds three behaviours. Right-click can optionally select the node under the
 * mouse. The Enter key can optionally toggle the selected node and then raise DoubleClick. A
 * ToolTipChanged event fires when the hint for the node under the mouse changes. Subclasses
 * override GetToolTip to choose the hint, and the expand and collapse helpers call OnAfterExpand
 * or OnAfterCollapse directly after changing the node.
 */
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer{
	/// <summary>
	/// ツリービューのベースクラス
	/// </summary>
	public class myTreeView : System.Windows.Forms.TreeView{
		private System.ComponentModel.Container components = null;
		public	  delegate void ToolTipChangedEventHandler(object sender, string tooltip);
		public event ToolTipChangedEventHandler ToolTipChanged;
			
		#region	ヒントププロパティ

		//	表示用ツールチップ
		private string FToolTipText = "";
		//	右クリック時の選択モード
		private bool FRightClickSelection = false;	
		//	リターンキーをダブルクリック扱いにするモード			
		private bool FCrToDoubleClick = false;			

		public bool RightClickSelection{
			get{ return FRightClickSelection; } 
			set{ FRightClickSelection = value; }  
		}
		
		public bool CrToDoubleClick {
			get{ return FCrToDoubleClick; } 
			set{ FCrToDoubleClick = value; }  
		}
		#endregion
        #region	constructor(TreeView)

		public myTreeView(){
			InitializeComponent();
		}

		/// <summary>	リソースを破棄する </summary>
		protected override void Dispose( bool disposing ){
			if( disposing && ( components != null )){
				components.Dispose();
			}
			base.Dispose( disposing );
		}
		#endregion
        #region	コンポーネントデザイナで生成されたコード 

		// 	デザイナ サポートに必要なメソッドです。このメソッドの 
		// 	内容をコード エディタで変更しないでください。
		private void InitializeComponent(){
			this.components = new System.ComponentModel.Container();
		} 
        #endregion
		protected override void OnMouseDown(MouseEventArgs e){
			if( RightClickSelection ){ 
				if( e.Button == MouseButtons.Right ){
					// Right-clicking empty space finds no node and leaves the selection unchanged.
					TreeNode pNode = this.GetNodeAt( e.X, e.Y );
					if( pNode != null ){
						this.SelectedNode = pNode;
					}
				}
			}
			base.OnMouseDown (e);
		}

		protected override void OnMouseMove (MouseEventArgs e)	{
			// Over empty space GetNodeAt gives null, and the hint becomes "".
			TreeNode pNode = this.GetNodeAt( e.X, e.Y );
			string hint = this.GetToolTip( pNode );
			// The event fires only when the hint text changes, not on every mouse move. Moving
			// between two nodes with the same hint raises nothing.
			if( FToolTipText != hint ){
				FToolTipText = hint;
				this.OnToolTipChanged( this, hint );
			}
			base.OnMouseMove (e);
		}

		protected override void OnKeyPress(KeyPressEventArgs e){
			//	リターンキーをダブルクリックとして扱う
			if( e.KeyChar == '\r' && FCrToDoubleClick){
				// Expanding is tried first: a collapsed node with children expands, an expanded
				// node collapses, and a leaf is left as it is. DoubleClick is raised in all three
				// cases.
				if( this.CanSelExpand() ){
					this.ExpandSelected();
 				}else if( this.CanSelCollapse() ){
					this.CollapseSelected();
 } 
				this.OnDoubleClick( e );
				// Setting Handled and skipping base.OnKeyPress means KeyPress handlers never see
				// this Enter key.
				e.Handled = true;
				return;
			}
			base.OnKeyPress(e);
		}
		protected void OnToolTipChanged( object sender, string tooltip ){
			if( ToolTipChanged != null ){
				ToolTipChanged( sender, tooltip );
			}
		}
		
		protected virtual string GetToolTip( TreeNode node ){
			if( node == null ){
				return "";
			}
			return node.Text;
		}
		
		#region	ツリー全体の展開/折り畳み

		public void ExpandSelected(){
			ExpandNode( this.SelectedNode );
		}

		public void ExpandNode( TreeNode node ){
			if( node != null ){
				node.Expand();
				// OnAfterExpand is called right after Expand, so an override such as CsvTree's
				// records the Expanded state even for programmatic expansion.
				OnAfterExpand( new TreeViewEventArgs( node, TreeViewAction.Expand)); 
			}
		}

		public void CollapseSelected(){
			CollapseNode( this.SelectedNode );
		}

		public void CollapseNode( TreeNode node ){
			if( node != null ){
				node.Collapse();
				OnAfterCollapse( new TreeViewEventArgs( node, TreeViewAction.Collapse)); 
			}
		}

		public bool CanSelExpand(){
			// Requires children, so a leaf never counts as expandable.
			return ( this.SelectedNode != null && 
				   !this.SelectedNode.IsExpanded  && 
					this.SelectedNode.Nodes.Count > 0 );
		}

		public bool CanSelCollapse(){
			return ( this.SelectedNode != null &&
					this.SelectedNode.IsExpanded );
		}
		#endregion
	}
}
