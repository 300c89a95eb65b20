namespace DevExpress.XtraTreeList.Nodes.Operations {
	public abstract class TreeListVisibleNodeOperation : TreeListOperation {
		/// <summary>
		/// These are sealed, so every visible-node operation walks all nodes and all their
		/// children.
		/// </summary>
		public sealed override bool NeedsVisitChildren(TreeListNode node) {
			return true;
		}
		public sealed override bool NeedsFullIteration { get { return true; } }
		protected TreeListVisibleNodeOperation() { }
	}
}
