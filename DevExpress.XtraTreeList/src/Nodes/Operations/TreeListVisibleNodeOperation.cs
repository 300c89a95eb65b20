namespace DevExpress.XtraTreeList.Nodes.Operations {
	public abstract class TreeListVisibleNodeOperation : TreeListOperation {
		/// <summary>
		/// These are sealed, so every visible-node operation walks all nodes and only the
		/// children of expanded nodes.
		/// </summary>
		public sealed override bool NeedsVisitChildren(TreeListNode node) {
			return node.Expanded;
		}
		public sealed override bool NeedsFullIteration { get { return true; } }
		protected TreeListVisibleNodeOperation() { }
	}
}
