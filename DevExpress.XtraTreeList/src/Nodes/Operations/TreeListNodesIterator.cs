/*
 * Walks a tree list's nodes and applies an operation to them. DoLocalOperation either does a
 * depth-first walk that executes every node, or one that executes only nodes with children. In
 * both walks, each node runs before its children, and children are entered only where the
 * operation asks. DoVisibleNodesOperation executes the nodes between two visible endpoints, in
 * display order, in whichever direction joins them. It steps with GetNextVisible and
 * GetPrevVisible, which skip collapsed branches. Once a walk starts, FinalizeOperation runs in a
 * finally block, and a false CanContinueIteration stops the current level.
 */
using System;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Nodes.Operations;
namespace DevExpress.XtraTreeList.Nodes.Operations {
	public class TreeListNodesIterator {
		protected TreeList fTreeList;
		internal TreeListNodesIterator(TreeList treeList, bool inner) : this(treeList) {
		}
		protected TreeListNodesIterator(TreeList treeList) {
			if(treeList == null) {
				throw new NullReferenceException("Can't create TreeListNodesIterator instance.");
			}
			this.fTreeList = treeList;
		}
		public virtual void DoOperation(TreeListOperation operation) {
			DoLocalOperation(operation, this.fTreeList.Nodes);
		}
		public virtual void DoLocalOperation(TreeListOperation operation, TreeListNodes nodes) {
			if(nodes == null) return;
			if(operation == null) return;
			// Nodes from another tree list are ignored, and FinalizeOperation is not called for
			// them.
			if(nodes.TreeList != fTreeList) return;
			try {
				if(operation.NeedsFullIteration)
					this.VisitAllNodes(nodes, operation);
				else
					this.VisitParentNodes(nodes, operation);
			}
			finally {
				operation.FinalizeOperation();
			}
		}
		protected virtual void VisitAllNodes(TreeListNodes nodes, TreeListOperation operation) {
			// Count is read once, before the loop starts.
			int len = nodes.Count;
			for(int nodeIndex = 0; nodeIndex < len; nodeIndex ++) {
				TreeListNode node = nodes[nodeIndex];
				if(!operation.CanContinueIteration(node)) return;
				operation.Execute(node);
				if(node.HasChildren && operation.NeedsVisitChildren(node))
					this.VisitAllNodes(node.Nodes, operation);
			}
		}
		/// <summary>
		/// Leaf nodes are passed to CanContinueIteration but never executed.
		/// </summary>
		protected virtual void VisitParentNodes(TreeListNodes nodes, TreeListOperation operation) {
			for(int nodeIndex = 0; nodeIndex < nodes.Count; nodeIndex ++) {
				TreeListNode node = nodes[nodeIndex];
				if(!operation.CanContinueIteration(node)) return;
				if(node.HasChildren) {
					operation.Execute(node);
					if(operation.NeedsVisitChildren(node)) this.VisitParentNodes(node.Nodes, operation);
				}
			}
		}
		public virtual void DoVisibleNodesOperation(TreeListVisibleNodeOperation operation, TreeListNode visibleNodeFrom, TreeListNode visibleNodeTo) {
			if(operation == null) return;
			if(visibleNodeFrom == null || visibleNodeFrom.TreeList != this.fTreeList) return;
			if(visibleNodeTo == null || visibleNodeTo.TreeList != this.fTreeList) return;
			if(!TreeList.IsNodeVisible(visibleNodeFrom)) return;
			if(!TreeList.IsNodeVisible(visibleNodeTo)) return;
			if(visibleNodeFrom == visibleNodeTo) {
				try {
					operation.Execute(visibleNodeFrom);
				}
				finally {
					operation.FinalizeOperation();
				}
				return;
			}
			// Direction is chosen as follows. If the endpoints have different roots, the root
			// positions decide; from under root 2 and to under root 0 gives backward. Under a
			// shared root, a from that is the root lies above every descendant, so the walk goes
			// forward. A to that is the root makes it backward. Otherwise the visible indexes
			// decide.
			bool forward = false;
			if(visibleNodeFrom.RootNode != visibleNodeTo.RootNode) {
				if(fTreeList.Nodes.IndexOf(visibleNodeFrom.RootNode) < fTreeList.Nodes.IndexOf(visibleNodeTo.RootNode)) {
					forward = true;
				}
			}
			else if(visibleNodeFrom.RootNode == visibleNodeFrom) {
				forward = true;
			}
			else if(visibleNodeTo.RootNode == visibleNodeTo) {
				forward = false;
			}
			else {
				int fromIndex = this.fTreeList.GetVisibleIndexByNode(visibleNodeFrom);
				int toIndex = this.fTreeList.GetVisibleIndexByNode(visibleNodeTo);
				forward = (fromIndex < toIndex);
			}
			try {
				if(forward)
					VisitForwardVisibleNodes(operation, visibleNodeFrom, visibleNodeTo);
				else
					VisitBackwardVisibleNodes(operation, visibleNodeTo, visibleNodeFrom);
			}
			finally {
				operation.FinalizeOperation();
			}
		}
		protected virtual void VisitForwardVisibleNodes(TreeListVisibleNodeOperation operation, TreeListNode upNode, TreeListNode downNode) {
			// The first node is executed without a CanContinueIteration check. The loop ends at
			// downNode or at the end of the tree.
			operation.Execute(upNode);
			do {
				upNode = GetNextVisible(upNode);
				if(upNode == null) return;
				if(!operation.CanContinueIteration(upNode)) return;
				operation.Execute(upNode);
			}
			while(upNode != downNode);
		}
		protected virtual void VisitBackwardVisibleNodes(TreeListVisibleNodeOperation operation, TreeListNode upNode, TreeListNode downNode) {
			operation.Execute(downNode);
			do {
				downNode = GetPrevVisible(downNode);
				if(downNode == null) return;
				if(!operation.CanContinueIteration(downNode)) return;
				operation.Execute(downNode);
			}
			while(upNode != downNode);
		}
		/// <summary>
		/// A hidden node is replaced by its outermost collapsed ancestor, the row that stands in
		/// for it. With A collapsed &gt; B &gt; C, C maps to A.
		/// </summary>
		static TreeListNode GetNearestVisibleNode(TreeListNode node) {
			if(TreeList.IsNodeVisible(node)) return node;
			TreeListNode result = node;
			for(TreeListNode prevNode = result.ParentNode; prevNode != null; prevNode = prevNode.ParentNode) {
				if(!prevNode.Expanded) result = prevNode;
			}
			return result;
		}
		public static TreeListNode GetNextVisible(TreeListNode node) {
			node = GetNearestVisibleNode(node);
			if(node.Expanded && node.Nodes.Count > 0) return node.Nodes[0];
			TreeList tl = node.TreeList;
			TreeListNodes currentCollection;
			int index;
			if(node.ParentNode != null) {
				currentCollection = node.owner;
				// A last child has no next sibling, so the walk climbs until an ancestor has one.
				while(node == currentCollection.LastNode) {
					if(currentCollection == tl.Nodes) return null; 
					if(node.ParentNode == null) return null;
					node = node.ParentNode;
					currentCollection = node.owner;
				}
				index = currentCollection.IndexOf(node);
				return currentCollection[index+1];
			}
			if(tl.Nodes.LastNode == node) return null;
			index = tl.Nodes.IndexOf(node);
			return tl.Nodes[index+1];
		}
		public static TreeListNode GetPrevVisible(TreeListNode node) {
			node = GetNearestVisibleNode(node);
			if(node == node.TreeList.Nodes.FirstNode) return null;
			TreeListNodes currentCollection = node.owner;
			if(node != currentCollection.FirstNode) {
				int index = currentCollection.IndexOf(node);
				node = currentCollection[index - 1];
				while(node.Expanded && node.HasChildren) node = node.Nodes.LastNode;
				return node;
			}
			// A first child is preceded on screen by its parent.
			return node.ParentNode;
		}
	}
}
