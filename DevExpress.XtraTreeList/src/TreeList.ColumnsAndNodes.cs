/*
 * Handles column layout and node structure for the tree list: it finds or creates columns while
 * layout is being restored, keeps visible-column indexes consistent, shares width among visible
 * columns, and adds, moves, copies, deletes and finds nodes. Width changes follow one pattern.
 * Visible widths are first reset from Width (RestoreColumnsVisibleWidthes), then adjusted, then
 * written back to the width field (RestoreColumnWidths), and each step empties the autoHeights
 * cache. Node edits run between BeginUpdate and EndUpdate or CancelUpdate, set the cached rowCount
 * and allNodesCount to -1, and then refresh focus, sorting or layout.
 */
using System;
using System.Drawing.Printing;
using System.Drawing.Design;
using System.Collections;
using System.ComponentModel.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using DevExpress.XtraTreeList.Data;
using DevExpress.XtraTreeList;
using DevExpress.XtraTreeList.Internal;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Utils;
using DevExpress.XtraTreeList.ViewInfo;
using DevExpress.XtraTreeList.Handler;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.Utils.About;
using DevExpress.XtraTreeList.DragDrop;
using DevExpress.XtraTreeList.Nodes.Operations;
using DevExpress.XtraTreeList.Localization;
using DevExpress.XtraPrinting;
using DevExpress.Utils;
using DevExpress.Utils.Win;
using DevExpress.Utils.Menu;
using DevExpress.Utils.Gesture;
using DevExpress.Data;
using DevExpress.XtraPrintingLinks;
using DevExpress.LookAndFeel;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Container;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Serializing.Helpers;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.Controls;
using DevExpress.Utils.Drawing;
using DevExpress.Utils.Paint;
using DevExpress.Utils.Controls;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.Utils.Commands.Internal;
using DevExpress.Utils.Commands;
using DevExpress.Utils.Accessibility;
using DevExpress.XtraEditors.Drawing;
using DevExpress.Utils.VisualEffects;

namespace DevExpress.XtraTreeList {
	public partial class TreeList : EditorContainer, IPrintable, IBasePrintable, IXtraSerializable, INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel {
		/// <summary>
		/// Adds a blank column to Columns and returns it as the item whose stored properties are to
		/// be applied.
		/// </summary>
		protected virtual object XtraCreateColumnsItem(XtraItemEventArgs e) {
			return Columns.Add();
		}
		/// <summary>
		/// Looks a column up by its stored Name first; FieldName is tried only when Name is missing
		/// or empty. A non-empty Name that matches no column returns the ColumnByName result
		/// without trying FieldName. Returns null when the item has no child properties.
		/// </summary>
		protected virtual object XtraFindColumnsItem(XtraItemEventArgs e) {
			if (e.Item.ChildProperties == null) return null;
			string name = null;
			XtraPropertyInfo pi = e.Item.ChildProperties["Name"];
			if (pi != null && pi.Value != null) name = pi.Value.ToString();
			if (name != null && name != string.Empty)
				return Columns.ColumnByName(name);
			pi = e.Item.ChildProperties["FieldName"];
			if (pi != null && pi.Value != null)
				return Columns[pi.Value.ToString()];
			return null;
		}
		internal void SetColumnHandle(TreeListColumn column) {
			column.SetColumnHandle(Data.GetColumnHandleByFieldName(column.FieldName));
		}
		void RefreshCustomizationForm() {
			if(CustomizationForm != null) CustomizationForm.FillListBox();
		}
		/// <summary>
		/// Runs the best-width operation over all nodes through the iterator. Graphics are acquired
		/// first and released in finally, so they are freed even if measuring throws.
		/// </summary>
		protected internal virtual int CalcColumnBestWidth(TreeListColumn column) {
			TreeListOperationColumnBestWidth op = new TreeListOperationColumnBestWidth(this, column);
			this.ViewInfo.GInfo.AddGraphics(null);
			try {
				nodesIterator.DoOperation(op);
			}
			finally {
				this.ViewInfo.GInfo.ReleaseGraphics();
			}
			return op.BestWidth;
		}
		/// <summary>
		/// Only the column at visible index 0 carries FirstColumnIndent; every other column gets 0.
		/// </summary>
		protected internal virtual int GetColumnIndent(TreeListColumn column) {
			int res = 0;
			if(column.VisibleIndex == 0) res += viewInfo.FirstColumnIndent;
			return res;
		}
		/// <summary>
		/// Fixed 20-unit minimum plus the indent. For example, with FirstColumnIndent 18 the first
		/// visible column has a minimum of 38 and the others 20.
		/// </summary>
		protected internal virtual int GetColumnMinWidth(TreeListColumn column) {
			int unit = 20;
			return unit + GetColumnIndent(column);
		}
		internal int GetColumnAbsoluteIndex(TreeListColumn column) {
			return Columns.IndexOf(column);
		}
		protected internal bool IsValidColumnHandle(int columnHandle) { return Data.IsValidColumnHandle(columnHandle); }
		/// <summary>
		/// The first visible column holds the tree indent inside its visible width, so a move into
		/// or out of position 0 shifts that indent between columns before the widths are persisted.
		/// </summary>
		internal void ColumnMoved(int visibleIndexTo, int visibleIndexFrom, TreeListColumn focusCol) {
			int indent = viewInfo.FirstColumnIndent;

			BeginUpdate();
			// reset indents
			if(visibleIndexTo == 0) {
				if(VisibleColumns.Count > 0) {
					TreeListColumn c0 = VisibleColumns[0];
					c0.SetVisibleWidth(c0.VisibleWidth + indent);

					if(VisibleColumns.Count > 1) {
						TreeListColumn c1 = VisibleColumns[1];
						c1.SetVisibleWidth(c1.VisibleWidth - indent);
					}
				}
				RestoreColumnWidths();
			}
			else if(visibleIndexFrom == 0) {
				if(visibleIndexTo > -1 && visibleIndexTo < VisibleColumns.Count) {
					TreeListColumn col2remove = VisibleColumns[visibleIndexTo];
					col2remove.SetVisibleWidth(col2remove.VisibleWidth - indent);
				}

				if(VisibleColumns.Count > 0) {
					TreeListColumn c0 = VisibleColumns[0];
					c0.SetVisibleWidth(c0.VisibleWidth + indent);
				}
				RestoreColumnWidths();
			}

			// An index of -1 on either side means the column joined or left the visible set, so
			// all widths are refitted.
			if(visibleIndexTo == -1 || visibleIndexFrom == -1) FitColumns();
			CancelUpdate();

			// fPos0 is read before focusedCellIndex is assigned; the new and the previous
			// positions are passed to the event in that order.
			int fPos = VisibleColumns.IndexOf(focusCol); // FocusedCellIndex
			int fPos0 = VisibleColumns.IndexOf(FocusedColumn);
			focusedCellIndex = fPos;
			RaiseFocusedColumnChanged(fPos, fPos0);
		}
		/// <summary>
		/// Two passes: every column is reset to -1, then each visible column takes its list
		/// position. Hidden columns end at -1 and visible ones at 0..n-1.
		/// </summary>
		internal void RefreshVisibleColumnsIndexes() {
			TreeListColumn c;
			for(int i = 0; i < Columns.Count; i++) {
				c = Columns[i];
				c.visibleIndex = -1;
			}

			for(int i = 0; i < VisibleColumns.Count; i++) {
				c = VisibleColumns[i];
				c.visibleIndex = i;
			}
		}
		/// <summary>
		/// Rebuilds VisibleColumns from the columns with a non-negative VisibleIndex, sorts them
		/// with VisibleColumnIndexComparer, and renumbers them consecutively. For example, indexes
		/// 0, 3 and 7 become 0, 1 and 2.
		/// </summary>
		protected internal virtual void NormalizeVisibleColumnIndices() {
			VisibleColumns.Clear();
			foreach(TreeListColumn c in Columns) {
				if(c.VisibleIndex < 0) c.visibleIndex = -1;
				else
					VisibleColumns.Add(c);
			}
			VisibleColumns.Sort(new VisibleColumnIndexComparer());
			for(int i = 0; i < VisibleColumnCount; i++) VisibleColumns[i].visibleIndex = i;
		}
		/// <summary>
		/// Snapshots the widths of the visible columns from indexFrom onward so resizing can work
		/// on copies. Returns null when indexFrom is past the end.
		/// </summary>
		internal ArrayList CreateColumnWidthesList(int indexFrom) {
			if(indexFrom >= VisibleColumns.Count) return null;
			ArrayList al = new ArrayList();
			for(int i = indexFrom; i < VisibleColumns.Count; i++)
				al.Add(new ColumnWidthInfo(VisibleColumns[i]));
			return al;
		}
		/// <summary>
		/// Resets visible widths from Width and stops there when auto width is off; the finally
		/// block still runs. Otherwise, if the columns fit at their minimums, the free space
		/// (negative when too wide) is spread from column 0.
		/// </summary>
		protected virtual void FitColumns() {
			BeginUpdate();
			lockScrollUpdate++;
			try {
				RestoreColumnsVisibleWidthes();
				if(!IsAutoWidth) return;
				if(!CheckMinColumnWidthes()) {
					ViewInfo.CalcColumnTotalWidth();
					int hFreeSpace = ClientWidth - ViewInfo.ViewRects.ColumnTotalWidth;
					ResizeColumns(0, hFreeSpace);
				}
			}
			finally {
				viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
				lockScrollUpdate--;
				CancelUpdate();
			}
		}
		/// <summary>
		/// Sums the minimum widths, counting fixed-width columns at their current width. If they
		/// don't fit, it shows the horizontal scrollbar, shrinks non-fixed columns to their minimum
		/// and returns true, so FitColumns skips distribution. For example, ClientWidth 300, a
		/// minimum sum of 280 and an indicator of 30 give -10, which triggers scrolling.
		/// </summary>
		bool CheckMinColumnWidthes() {
			bool minColumnWidthes = false;
			int minIndents = GetMinColumnsWidthRight(0, false);
			int freeWidth = ClientWidth - minIndents - viewInfo.ViewRects.IndicatorWidth;
			if(freeWidth < 0) {
				scrollInfo.HScroll.Visible = true;
				scrollInfo.HScrollRange = minIndents;
				scrollInfo.HScroll.LargeChange = ClientWidth;
				MinimizeVisibleWidthes();
				minColumnWidthes = true;
			}
			return minColumnWidthes;
		}
		/// <summary>
		/// Sets the growth limit to byUnits plus the minimum widths to the right, so the columns to
		/// the right can still reach their minimums.
		/// </summary>
		internal void ResizeColumnOnBestFit(int index, int byUnits) {
			ResizeColumn(index, byUnits, byUnits + GetMinColumnsWidthRight(index + 1, false));
		}
		protected internal virtual void ResizeColumn(int index, int byUnits, int maxPossibleWidth) {
			if(byUnits == 0) return;
			// With auto width the last visible column can't be resized directly, because the
			// columns to its right absorb the change. Without auto width any visible column can
			// be.
			if(index < 0 || index > VisibleColumnCount - (IsAutoWidth ? 2 : 1)) return;

			TreeListColumn col1 = VisibleColumns[index];
			// Under auto width nothing is resized while the horizontal scrollbar is shown.
			if(IsAutoWidth && scrollInfo.HScrollVisible) return;
			BeginUpdate();
			try {
				// Shrinking is clamped so the column stays at or above MinWidth.
				if(col1.VisibleWidth + byUnits < col1.MinWidth) byUnits = col1.MinWidth - col1.VisibleWidth;
				int nextIndex = index + 1;

				// Growth is capped by maxPossibleWidth minus what the right side needs. When every
				// column to the right is fixed width, their MinWidth values count instead of their
				// current widths. For example, byUnits 50, max 110 and a right minimum of 60 give
				// min(50, 50) = 50.
				if(IsAutoWidth && byUnits > 0) {
					int minWidthOnRightSide = GetMinColumnsWidthRight(nextIndex, GetFixedColumnsCountRight(nextIndex) == VisibleColumns.Count - nextIndex);
					byUnits = Math.Min(byUnits, maxPossibleWidth - minWidthOnRightSide);
				}

				col1.SetVisibleWidth(col1.VisibleWidth + byUnits);
				// The columns to the right receive the opposite amount, so the total width stays
				// the same.
				if(IsAutoWidth) ResizeColumns(nextIndex, -byUnits);
				RestoreColumnWidths();
			}
			finally {
				viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
				EndUpdate();
			}
		}
		/// <summary>
		/// Snapshot, distribute, then apply the snapshot back to the visible columns starting at
		/// fromIndex.
		/// </summary>
		protected void ResizeColumns(int fromIndex, int byUnits) {
			ArrayList al = CreateColumnWidthesList(fromIndex);
			if(al == null) return;
			ResizeColumns(fromIndex, byUnits, al);
			RestoreColumnsVisibleWidthes(fromIndex, al);
		}
		/// <summary>
		/// Splits byUnits evenly over the non-fixed columns from fromIndex. When all of them are
		/// fixed width, the fixed ones are resized instead. The integer-division remainder goes to
		/// leftPart.
		/// </summary>
		internal void ResizeColumns(int fromIndex, int byUnits, ArrayList widthInfo) {
			if(byUnits == 0) return;
			if(fromIndex < 0 || fromIndex > VisibleColumns.Count - 1) return;
			int fixedCount = GetFixedColumnsCountRight(fromIndex);
			int count = Math.Max(0, VisibleColumns.Count - fromIndex - fixedCount);
			bool fixedResize = count == 0;
			if(fixedResize) count = fixedCount;
			if(count == 0) return;

			int resizePart = byUnits / count;
			int leftPart = byUnits - resizePart * count;

			// When the amount is smaller in magnitude than the column count, it is handed out one
			// unit at a time.
			if(resizePart == 0) {
				SlightResize(leftPart, widthInfo);
				return;
			}
			TreeListColumn c;
			foreach(ColumnWidthInfo wc in widthInfo) {
				c = wc.Column;
				if(!c.OptionsColumn.FixedWidth || fixedResize) {
					// A column that would drop below MinWidth is clamped, and the part it couldn't
					// absorb joins leftPart. For example, a width of 30 with MinWidth 20 and
					// resizePart -16 becomes 20 and adds -6.
					if(wc.Width + resizePart < c.MinWidth) {
						leftPart += (resizePart + (wc.Width - c.MinWidth));
						wc.Width = c.MinWidth;
					}
					else
						wc.Width += resizePart;
				}
			}
			if(leftPart != 0) {
				// A remainder larger than the column count is redistributed evenly again; a
				// smaller one goes unit by unit.
				if(Math.Abs(leftPart) > VisibleColumns.Count - fromIndex) {
					ResizeColumns(fromIndex, leftPart, widthInfo);
					return;
				}
				SlightResize(leftPart, widthInfo);
			}
		}
		/// <summary>
		/// Moves one unit per eligible column, first to last, skipping fixed-width columns and
		/// columns that would fall below MinWidth. Callers pass only a non-zero amount, since zero
		/// would divide by zero here.
		/// </summary>
		void SlightResize(int byUnits, ArrayList widthInfo) {
			int leftPart = byUnits;
			int sign = byUnits / Math.Abs(byUnits);
			TreeListColumn c;
			foreach(ColumnWidthInfo wc in widthInfo) {
				if(leftPart == 0) break;
				c = wc.Column;
				if(wc.Width + sign >= c.MinWidth && !c.OptionsColumn.FixedWidth) {
					wc.Width += sign;
					leftPart -= sign;
				}
			}
			// Repeats while a pass made progress; a pass that changed nothing stops and leaves the
			// rest unapplied.
			if(leftPart != 0 && leftPart != byUnits) SlightResize(leftPart, widthInfo);
		}
		protected bool IsUnboundLoad { get { return lockUnbound != 0; } }
		/// <summary>
		/// Skipped during unbound loading or initialization. Columns are refitted only when the
		/// maximum indent count grows; a decrease leaves the widths as they are.
		/// </summary>
		private void CorrectIndentWidth() {
			if(IsUnboundLoad || IsIniting) return;

			int oldMaxIndents = viewInfo.ViewRects.MaxIndents;
			viewInfo.CalcMaxIndents();
			if(viewInfo.ViewRects.MaxIndents > oldMaxIndents) FitColumns();
		}
		/// <summary>
		/// True when the name equals the key, parent or image-index field name.
		/// </summary>
		bool InServiceColumns(string serviceName) {
			return serviceName == KeyFieldName ||
				serviceName == ParentFieldName ||
				serviceName == ImageIndexFieldName;
		}
		/// <summary>
		/// Sums widths from fromIndex to the end: fixed-width columns count at their visible width
		/// unless ignoreFixedWidth is set, and the rest count at MinWidth. An empty range gives 0.
		/// </summary>
		int GetMinColumnsWidthRight(int fromIndex, bool ignoreFixedWidth) {
			int width = 0;
			for(int i = fromIndex; i < VisibleColumns.Count; i++) {
				TreeListColumn col = VisibleColumns[i];
				if(col.OptionsColumn.FixedWidth && !ignoreFixedWidth)
					width += col.VisibleWidth;
				else
					width += VisibleColumns[i].MinWidth;
			}
			return width;
		}
		int GetFixedColumnsCountRight(int fromIndex) {
			int count = 0;
			for(int i = fromIndex; i < VisibleColumns.Count; i++) {
				if(VisibleColumns[i].OptionsColumn.FixedWidth) count++;
			}
			return count;
		}
		/// <summary>
		/// Only visible widths change here; Width keeps its value until RestoreColumnWidths copies
		/// it.
		/// </summary>
		void MinimizeVisibleWidthes() {
			for(int i = 0; i < VisibleColumns.Count; i++) {
				TreeListColumn col = VisibleColumns[i];
				if(!col.OptionsColumn.FixedWidth)
					col.SetVisibleWidth(col.MinWidth);
			}
		}
		/// <summary>
		/// Returns supposedIndex if that column can take focus. Otherwise it scans away from it,
		/// rightward when supposedIndex is past FocusedCellIndex and leftward otherwise, and
		/// returns the first focusable column. If the scan hits an end, it tries that edge column,
		/// then the current focused column, then -1. supposedIndex is used as an index before any
		/// clamping, so it must be a valid position. For example, with 5 columns, focus at 1 and
		/// column 3 not focusable, column 4 is checked next.
		/// </summary>
		int GetNearestCanFocusedColumnIndex(int supposedIndex) {
			// No visible columns, or a tree list being disposed, gives -1 without scanning.
			if(VisibleColumns.Count == 0 || TreeListDisposing) return -1;
			TreeListColumn targetColumn = VisibleColumns[supposedIndex];
			int curIndex = Math.Max(0, supposedIndex);
			int nextStep = 1;
			if(targetColumn != null && targetColumn.OptionsColumn.AllowFocus)
				return supposedIndex;
			else {
				nextStep = (curIndex > FocusedCellIndex) ? 1 : -1;
			}
			supposedIndex = curIndex;

			supposedIndex += nextStep;
			while(true) {
				if(supposedIndex >= VisibleColumns.Count) {
					supposedIndex = VisibleColumns.Count - 1;
					break;
				}
				else if(supposedIndex < 0) {
					supposedIndex = 0;
					break;
				}
				if(supposedIndex == curIndex) break;
				TreeListColumn c = VisibleColumns[supposedIndex];
				if(c == null) break;
				supposedIndex += nextStep;
				if(!c.OptionsColumn.AllowFocus) {
					if(supposedIndex != curIndex) continue;
					break;
				}
				return c.VisibleIndex;
			}
			targetColumn = VisibleColumns[supposedIndex];
			if(targetColumn == null) return FocusedCellIndex;
			if(targetColumn.OptionsColumn.AllowFocus) return supposedIndex;
			targetColumn = VisibleColumns[FocusedCellIndex];
			if(targetColumn == null) return -1;
			if(targetColumn.OptionsColumn.AllowFocus) return FocusedCellIndex;
			return -1;
		}
		/// <summary>
		/// Writes snapshot widths back from indexFrom and empties autoHeights, as the other
		/// width-restoring methods do.
		/// </summary>
		void RestoreColumnsVisibleWidthes(int indexFrom, ArrayList al) {
			foreach(ColumnWidthInfo ci in al)
				VisibleColumns[indexFrom++].SetVisibleWidth(ci.Width);
			autoHeights.Clear();
		}
		/// <summary>
		/// Starts every fit from the stored Width of each visible column.
		/// </summary>
		void RestoreColumnsVisibleWidthes() {
			for(int i = 0; i < VisibleColumns.Count; i++) {
				TreeListColumn col = VisibleColumns[i];
				col.SetVisibleWidth(col.Width);
			}
			autoHeights.Clear();
		}
		/// <summary>
		/// Persists the adjusted visible widths into the width field, the reverse of
		/// RestoreColumnsVisibleWidthes.
		/// </summary>
		protected virtual void RestoreColumnWidths() {
			for(int i = 0; i < VisibleColumns.Count; i++) {
				TreeListColumn col = VisibleColumns[i];
				col.width = col.VisibleWidth;
			}
			autoHeights.Clear();
		}
		void ServiceColumnChanged(ServiceColumnEnum servColumn, string columnName) {
			// An empty name is ignored while loading.
			if(columnName == string.Empty && IsLoading) return;
			BeginUpdate();
			try {
				// With PopulateServiceColumns off, the column bound to the service field is
				// disposed.
				if(!OptionsBehavior.PopulateServiceColumns) {
					TreeListColumn col = Columns[columnName];
					if(col != null) col.Dispose();
				}
				// reload if UnBoundMode == false regardless PopulateServiceColumns property
				if(!this.IsUnboundMode) {
					// Only key or parent field changes reload the nodes; an image-index change
					// doesn't.
					if(servColumn == ServiceColumnEnum.KeyFieldName || servColumn == ServiceColumnEnum.ParentFieldName) LoadNodes();
				}
			}
			finally {
				EndUpdate();
			}
		}
		/// <summary>
		/// Root nodes are added without touching the layout. A child marks its parent as having
		/// children and may raise MaxIndents to its level plus one when ShowRoot is on (level 2
		/// gives 3). LayoutChanged runs only when that value grows.
		/// </summary>
		internal TreeListNode InternalCreateNode(int nodeID, TreeListNode parentNode) {
			TreeListNode result;
			if(parentNode == null) {
				result = this.Nodes.add(nodeID);
				result.HasChildren = false;
				return result;
			}
			parentNode.HasChildren = true;
			TreeListNode childnode = parentNode.Nodes.add(nodeID);
			childnode.HasChildren = false;
			int maxIndents = childnode.Level + (OptionsView.ShowRoot ? 1 : 0);
			if(viewInfo.ViewRects.MaxIndents < maxIndents) {
				viewInfo.ViewRects.MaxIndents = maxIndents;
				LayoutChanged();
			}
			return childnode;
		}

		#region AppendNodes
		/// <summary>
		/// The image indexes are set under a separate update lock after the append, and only if it
		/// succeeded.
		/// </summary>
		public virtual TreeListNode AppendNode(object nodeData, int parentNodeId, int imageIndex, int selectImageIndex, int stateImageIndex) {
			TreeListNode node = AppendNode(nodeData, parentNodeId);
			if(node != null) {
				BeginUpdate();
				try {
					node.ImageIndex = imageIndex;
					node.SelectImageIndex = selectImageIndex;
					node.StateImageIndex = stateImageIndex;
				}
				finally {
					EndUpdate();
				}
			}
			return node;
		}
		/// <summary>
		/// If FindNodeByID yields null, the node is appended at root level.
		/// </summary>
		public virtual TreeListNode AppendNode(object nodeData, int parentNodeId) {
			TreeListNode parentNode = FindNodeByID(parentNodeId);
			return AppendNode(nodeData, parentNode);
		}
		bool HasFocusedColumn {
			get {
				foreach(TreeListColumn c in Columns)
					if(c.VisibleIndex >= 0 && c.OptionsColumn.AllowFocus) return true;
				return false;
			}
		}
		/// <summary>
		/// The data layer creates the node, and a null result returns null while finally still
		/// releases both locks. After a successful append the cached counts are reset, the owning
		/// collection is sorted and the summary is marked for recalculation.
		/// </summary>
		public virtual TreeListNode AppendNode(object nodeData, TreeListNode parentNode) {
			TreeListNode newNode = null;
			BeginUpdate(); BeginLockListChanged();
			try {
				newNode = Data.Append(parentNode, nodeData);
				if(newNode == null) return null;

				if(parentNode != null) parentNode.HasChildren = true;
				rowCount = -1; allNodesCount = -1; DoSort(newNode.owner);
				viewInfo.SummaryFooterInfo.NeedsRecalcAll = true;

				// For the first root node, focus and selection are set through fields rather than
				// FocusedNode. The matching events are raised after the locks are released.
				if(parentNode == null && Nodes.Count == 1) {
					ClearInternalSettings();
					focusedNode = newNode;
					focusedRowIndex = 0;
					focusedCellIndex = HasFocusedColumn ? 0 : -1;
					Selection.Set(newNode);
				}
				else if(OptionsBehavior.AutoFocusNewNode)
					FocusedNode = newNode;
			}
			finally {
				CancelLockListChanged();
				EndUpdate();
			}
			if(parentNode == null && Nodes.Count == 1) {
				RaiseFocusedNodeChanged(null, FocusedNode);
				RaiseFocusedColumnChanged(0, -1);
			}
			return newNode;
		}
		#endregion
		#region MoveNode
		public bool MoveNode(TreeListNode sourceNode, TreeListNode destinationNode) {
			return MoveNode(sourceNode, destinationNode, false);
		}
		public bool MoveNode(TreeListNode sourceNode, TreeListNode destinationNode, bool modifySource) {
			bool result = MoveNodeCore(sourceNode, destinationNode, modifySource);
			if(result) {
				// The collection that is sorted is the destination's owner (its siblings) or the
				// root collection. LayoutChanged runs only when DoSort returns false.
				TreeListNodes parent = destinationNode == null ? Nodes : destinationNode.owner;
				if(!DoSort(parent))
					LayoutChanged();
			}
			return result;
		}
		/// <summary>
		/// Detaches the source and adds it to the target. owner still refers to the old collection
		/// until it is reassigned below, so the HasChildren check counts the nodes left behind.
		/// </summary>
		protected internal virtual bool MoveNodeCore(TreeListNode sourceNode, TreeListNode destinationNode, bool modifySource) {
			if(!CanMove(sourceNode, destinationNode)) return false;
			TreeListNodes targetCollection = destinationNode == null ? Nodes : destinationNode.Nodes;

			BeginUpdate();
			try {
				sourceNode.owner.remove(sourceNode);
				targetCollection._add(sourceNode);
				rowCount = -1;
				if(sourceNode.ParentNode != null)
					sourceNode.ParentNode.HasChildren = sourceNode.owner.Count > 0;
				if(destinationNode != null) destinationNode.HasChildren = true;
				sourceNode.owner = targetCollection;
			}
			finally {
				CancelUpdate();
			}
			CorrectIndentWidth();
			// Focus is checked only when no update lock is held. modifySource writes the new
			// parent relation to the data source.
			if(lockUpdate == 0) CheckFocusedNode(sourceNode);
			if(modifySource) Data.SetParentRelation(sourceNode, sourceNode.ParentNode);
			return true;
		}
		#endregion
		#region CopyNode
		public TreeListNode CopyNode(TreeListNode sourceNode, TreeListNode destinationNode, bool cloneChildren) {
			return CopyNode(sourceNode, destinationNode, cloneChildren, false);
		}
		public TreeListNode CopyNode(TreeListNode sourceNode, TreeListNode destinationNode, bool cloneChildren, bool modifySource) {
			TreeListNode result = CopyNodeCore(sourceNode, destinationNode, modifySource, cloneChildren);
			if(result != null) {
				TreeListNodes parent = destinationNode == null ? Nodes : destinationNode.owner;
				if(!DoSort(parent))
					LayoutChanged();
			}
			return result;
		}
		/// <summary>
		/// The source must belong to this tree list. rowVal is RootValue for a root target or the
		/// destination's key value. With modifySource it becomes the clone's parent field value.
		/// </summary>
		protected virtual TreeListNode CopyNodeCore(TreeListNode sourceNode, TreeListNode destinationNode, bool modifySource, bool cloneChildren) {
			if(sourceNode == null) return null;
			if(sourceNode.TreeList != this) return null;
			TreeListNodes targetCollection = destinationNode == null ? Nodes : destinationNode.Nodes;
			rowCount = allNodesCount = -1;
			object rowVal = destinationNode == null ? RootValue : destinationNode[KeyFieldName];

			TreeListNode clonedNode = (TreeListNode)sourceNode.Clone();
			targetCollection._add(clonedNode);
			clonedNode.owner = targetCollection;
			if(destinationNode != null) destinationNode.HasChildren = true;
			if(lockUpdate == 0) CheckFocusedNode(sourceNode);
			if(modifySource) clonedNode[ParentFieldName] = rowVal;
			if(cloneChildren)
				CopyChildren(sourceNode, destinationNode, clonedNode);
			CorrectIndentWidth();
			return clonedNode;
		}
		/// <summary>
		/// Refuses a null source, a move onto itself, a target in another tree, the source's
		/// current collection, and any target inside the source's own subtree.
		/// </summary>
		protected virtual bool CanMove(TreeListNode sourceNode, TreeListNode destinationNode) {
			if(sourceNode == null) return false;
			if(sourceNode == destinationNode) return false;
			TreeListNodes targetCollection = destinationNode == null ? Nodes : destinationNode.Nodes;
			if(sourceNode.TreeList != targetCollection.TreeList) return false;
			if(sourceNode.owner == targetCollection) return false;
			if(destinationNode != null && destinationNode.HasAsParent(sourceNode)) return false;
			return true;
		}
		/// <summary>
		/// Same rules as CanMove, except that copying within the source's current collection is
		/// allowed.
		/// </summary>
		protected virtual bool CanCloneChildren(TreeListNode sourceNode, TreeListNode destinationNode) {
			if(sourceNode == destinationNode) return false;
			TreeListNodes targetCollection = destinationNode == null ? Nodes : destinationNode.Nodes;
			if(sourceNode.TreeList != this) return false;
			if(sourceNode.TreeList != targetCollection.TreeList) return false;
			if(destinationNode != null && destinationNode.HasAsParent(sourceNode)) return false;
			return true;
		}
		/// <summary>
		/// Clones the source's children into the clone's collection. HasChildren is then taken from
		/// the actual count, so a refused clone leaves it false.
		/// </summary>
		void CopyChildren(TreeListNode sourceNode, TreeListNode destinationNode, TreeListNode clonedNode) {
			if(CanCloneChildren(sourceNode, destinationNode)) {
				TreeListOperation op = new TreeListOperationCloneChildren(clonedNode.Nodes, sourceNode.Nodes);
				NodesIterator.DoLocalOperation(op, sourceNode.Nodes);
			}
			clonedNode.HasChildren = clonedNode.Nodes.Count > 0;
		}
		#endregion
		public void DeleteNode(TreeListNode node) {
			InternalDeleteNode(node, true);
		}
		/// <summary>
		/// The cached counts are reset first. Nothing is deleted while lockListChanged is non-zero,
		/// such as during AppendNode or RemoveNodeDataRecord. Without modifySource, no data-source
		/// node is passed on.
		/// </summary>
		protected internal virtual void InternalDeleteNode(TreeListNode node, bool modifySource) {
			if(node == null) return;
			rowCount = allNodesCount = -1;
			if(lockListChanged != 0) return;
			DeleteNode(node.Id, modifySource ? node : null, true);
		}
		/// <summary>
		/// deletingNodeID holds the id only for the duration of the group delete and is reset to -1
		/// in finally. SelectionChanged is raised only if the selection count changed.
		/// </summary>
		void DeleteNode(int nodeId, TreeListNode dataSourceNode, bool deleteChildren) {
			deletingNodeID = nodeId;
			int oldCount = Selection.Count;
			BeginUpdate();
			try {
				DeleteNodesGroup(deletingNodeID, dataSourceNode, deleteChildren);
			}
			finally {
				deletingNodeID = -1;
				EndUpdate();
			}
			if(oldCount != Selection.Count) RaiseSelectionChanged();
		}
		void RemoveNodeDataRecord(TreeListNode node) {
			BeginUpdate(); BeginLockListChanged();
			try {
				Data.Remove(node);
			}
			finally {
				CancelLockListChanged();
				CancelUpdate();
			}
		}
		/// <summary>
		/// The next focused node is chosen before the node is removed. lockDelete stays raised
		/// until the focus check is done. owner is cleared last, so CheckFocusedNodeRemoved still
		/// sees the node's collection.
		/// </summary>
		protected virtual void DeleteNodeCore(TreeListNode node, bool deleteChildren) {
			rowCount = allNodesCount = -1;

			TreeListNode newFocusedNode = GetNewFocusedNodeOnRemove(node);
			lockDelete++;
			try {
				BeginLockListChanged();
				BeginUpdate();
				try {
					RemoveNodeChildren(node, deleteChildren);
					if(Selection.Contains(node)) Selection.InternalRemove(node);
					RemoveNodeHeight(node);
					node.owner.remove(node);
					// The parent keeps HasChildren only if siblings remain.
					if(node.ParentNode != null)
						node.ParentNode.HasChildren = node.owner.Count > 0;
					viewInfo.CalcMaxIndents();
				}
				finally {
					CancelLockListChanged();
					viewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
					EndUpdate();
				}
				CheckFocusedNodeRemoved(node, newFocusedNode);
				node.owner = null;
			}
			finally {
				lockDelete--;
			}
		}
		protected internal void RemoveNodeHeight(TreeListNode node) {
			if(autoHeights.ContainsKey(node))
				autoHeights.Remove(node);
		}
		/// <summary>
		/// Children are deleted with the node, or moved to the root when deleteChildren is false.
		/// </summary>
		protected virtual void RemoveNodeChildren(TreeListNode deletedNode, bool deleteChildren) {
			TreeListOperation op = null;
			if(deleteChildren)
				op = new TreeListOperationDeleteNodes(deletedNode, this);
			else
				op = new TreeListOperationMoveChildNodesToRoot(deletedNode);
			NodesIterator.DoLocalOperation(op, deletedNode.Nodes);
		}
		#region Nodes
		/// <summary>
		/// Returns -1 for a null node or one without an owning collection.
		/// </summary>
		public int GetNodeIndex(TreeListNode node) {
			if(node == null) return -1;
			if(node.owner == null) return -1;
			return node.owner.IndexOf(node);
		}
		/// <summary>
		/// Clamps index into 0..Count-1 of the current siblings; for example, 10 among 3 siblings
		/// becomes 2. After the removal, an index equal to the new Count means the last position,
		/// so the node is appended.
		/// </summary>
		public void SetNodeIndex(TreeListNode node, int index) {
			if(node == null) return;
			if(node.owner == null) return;
			int oldIndex = node.owner.IndexOf(node);
			index = Math.Min(node.owner.Count - 1, Math.Max(index, 0));
			if(oldIndex == -1 || index == oldIndex) return;
			node.owner.remove(node);
			if(index == node.owner.Count) node.owner._add(node);
			else node.owner._insert(index, node);
			CheckFocusedNode();
			if(!DoSort(node.owner)) LayoutChanged();
		}
		public virtual void SetDefaultRowHeight() { RowHeight = -1; }
		/// <summary>
		/// True when every ancestor is expanded; the node's own Expanded state doesn't matter, and
		/// a root node is always visible.
		/// </summary>
		public static bool IsNodeVisible(TreeListNode node) {
			if(node == null) return false;
			for(TreeListNode n = node.ParentNode; n != null; n = n.ParentNode) {
				if(!n.Expanded) return false;
			}
			return true;
		}
		public TreeListNode FindNodeByID(int nodeID) {
			TreeListOperationFindNodeByID op = new TreeListOperationFindNodeByID(nodeID);
			nodesIterator.DoOperation(op);
			return op.Node;
		}
		public TreeListNode FindNodeByKeyID(object keyID) {
			return FindNodeByFieldCell(KeyFieldName, keyID);
		}
		protected internal TreeListNode FindNodeByParentID(object parentID) {
			return FindNodeByFieldCell(ParentFieldName, parentID);
		}
		/// <summary>
		/// A null or DBNull value, or a field name the data layer doesn't recognize, returns null
		/// without iterating the nodes.
		/// </summary>
		protected TreeListNode FindNodeByFieldCell(string fieldName, object cellValue) {
			if(cellValue == null || cellValue == System.DBNull.Value || !Data.IsValidColumnName(fieldName)) return null;
			TreeListOperationFindNodeByFieldVal op = new TreeListOperationFindNodeByFieldVal(cellValue, fieldName);
			nodesIterator.DoOperation(op);
			return op.Node;
		}
		public void ClearNodes() {
			Nodes.Clear();
		}
		#endregion
	}
}
