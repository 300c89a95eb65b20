/*
 * Appearance collection for a tree list that reports its loading state from the owning
 * IAppearanceOwner and returns null when asked to create a null appearance.
 */
using System.Drawing.Drawing2D;
using DevExpress.Utils;
using DevExpress.XtraTreeList.Drawing;

namespace DevExpress.XtraTreeList {
	public class TreeListBaseAppearanceCollection : BaseAppearanceCollection {
		IAppearanceOwner treeList;
		protected TreeListBaseAppearanceCollection(IAppearanceOwner treeList) : base() {
			this.treeList = treeList;
		}
		public override bool IsLoading { get { return treeList.IsLoading; } }
		protected override AppearanceObject CreateNullAppearance() {
			return null;
		}
	}
}
