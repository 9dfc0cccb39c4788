/*
 * A context menu that, each time it pops up, throws away its current items and rebuilds them from
 * clones of another menu's items. OnPopup hands the CopyFrom menu to the static AssignMenu.
 * AssignMenu can also be called directly with several source menus, where a null entry becomes a
 * separator. Only items whose MergeType is Add are copied. Any exception while rebuilding is shown
 * through Dlgs.RunTimeErr instead of propagating.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace SampleExplorer {
	public class CopiedMenu : ContextMenu {
		private Menu FCopyFrom = null;
		/// <summary> 
		/// 必要なデザイナ変数です。
		/// </summary>
		private System.ComponentModel.Container components = null;

		public CopiedMenu() {
			InitializeComponent();
		}

		/// <summary>
		/// 使用されているリソースに後処理を実行します。
		/// </summary>
		protected override void Dispose( bool disposing ) {
			if( disposing ) {
				if(components != null) {
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region コンポーネント デザイナで生成されたコード
		/// <summary>
		/// デザイナ サポートに必要なメソッドです。このメソッドの内容を 
		/// コード エディタで変更しないでください。
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}
		#endregion

		public Menu CopyFrom { get { return FCopyFrom; } set { FCopyFrom = value; } }

		protected override void OnPopup(EventArgs e) {
			base.OnPopup (e);
			if (FCopyFrom != null) {
				AssignMenu(this, new Menu[] { FCopyFrom } );
			}
		}

		public static void AssignMenu(Menu dest, Menu[] source) {
			if (source.Length > 0) {
				try {
					// コンテキストメニューのコピー元となっているメニューを削除
					for (int j = dest.MenuItems.Count - 1; j >= 0; j--) {
						dest.MenuItems[j].Dispose();
					}
					for (int i = 0; i < source.Length; i++) {
						// A source that is a hidden MenuItem is skipped, while null entries and
						// other Menu kinds, such as a ContextMenu, pass this test.
						if ((!(source[i] is MenuItem)) || ((MenuItem) source[i]).Visible) {
							if (source[i] == null) {
								dest.MenuItems.Add(CreateSeparater());
							}
							// コンテキストメニューに add する前にそのメニューの複製を作る
							else foreach (MenuItem item in source[i].MenuItems) {
								// Clones are added, so the source menu keeps its own items.
								if (item.MergeType == MenuMerge.Add) dest.MenuItems.Add(item.CloneMenu());
							}
						}
					}
				}
				catch {
					Dlgs.RunTimeErr("CopiedMenu.AssignMenu()");
				}
			}
		}

		public static MenuItem CreateSeparater() {
			return new MenuItem("-");
		}
	}
}
