namespace DevExpress.XtraTreeList {
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Drawing.Design;
	using System.Drawing.Drawing2D;
	using System.Drawing.Imaging;
	using System.ComponentModel.Design;

	using DevExpress.Utils;
	using DevExpress.Utils.Drawing;
	using DevExpress.Utils.Win;
	using DevExpress.Utils.Controls;
	using DevExpress.Utils.Design;
	using DevExpress.XtraPrinting;
	using DevExpress.Utils.Serializing;

	using DevExpress.LookAndFeel;
	using DevExpress.Utils.Menu;
	using DevExpress.Utils.Serializing.Helpers;
	using DevExpress.Utils.Extensions;

	using Keys = System.Windows.Forms.Keys;

	using DevExpress.XtraEditors;
	using DevExpress.XtraEditors.Commands;
	using DevExpress.XtraEditors.Container;
	using DevExpress.XtraEditors.Controls;
	using DevExpress.XtraEditors.Drawing;
	using DevExpress.XtraEditors.ViewInfo;
	using DevExpress.XtraEditors.Repository;
	using DevExpress.XtraTreeList.Nodes;
	using DevExpress.XtraTreeList.Columns;
	using DevExpress.XtraTreeList.ViewInfo;
	using DevExpress.XtraTreeList.Internal;
	using DevExpress.XtraTreeList.Scrolling;
	using DevExpress.XtraTreeList.Dragging;
	using DevExpress.XtraTreeList.Registrator;
	using DevExpress.XtraTreeList.DragDrop;

	using DevExpress.XtraTreeList.Localization;

#if DXWhidbey
	using Type = System.Type;
#else
	using Type = DevExpress.Utils.Serializing.TypeNameAlias;
#endif

	/// <summary>
	/// Represents a tree list control
	/// </summary>
	public partial class TreeList : EditorContainer, IPrintable, IXtraSerializable, INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel {
		protected override bool IsInputChar(char charCode) {
			return true;
		}
		protected override bool ProcessDialogKey(Keys keyData) {
			Keys key = keyData & Keys.KeyCode;
			if (key == Keys.Down || key == Keys.Up || key == Keys.Left || key == Keys.Right) return false;
			if (key == Keys.Tab && CanUseTab) return false;
			if (key == Keys.Enter || key == Keys.Escape)
				if (State == TreeListState.Editing) return false;
			return base.ProcessDialogKey(keyData);
		}
		#region SetDefaultOptions
		public void SetDefaultOptionsView() {
			OptionsView.Assign(CreateOptionsView());
		}
		public void SetDefaultBehaviorOptions() {
			OptionsBehavior.Assign(CreateOptionsBehavior());
		}
		public void SetDefaultPrintOptions() {
			OptionsPrint.Assign(CreateOptionsPrint());
		}
		public void SetDefaultSelectionOptions() {
			OptionsSelection.Assign(CreateOptionsSelection());
		}
		#endregion
		#region Locking
		public virtual void BeginUpdate() {
			lockUpdate ++;
		}
		public virtual void EndUpdate() {
			if (--lockUpdate == 0) LayoutChanged();
		}
		public virtual void CancelUpdate() {
			lockUpdate --;
		}
		public virtual void BeginSort() {
			BeginUpdate();
			++lockSort;
		}
		public virtual void EndSort() {
			EndUpdate();
			if (--lockSort == 0) DoSort(this.Nodes);
		}
		void BeginLockRefresh() {
			++lockRefresh;
		}
		void CancelLockRefresh() {
			--lockRefresh;
		}
		public override void Refresh() {
			ViewInfo.IsValid = false;
			if(lockRefresh == 0) base.Refresh();
		}
		#endregion
		#region Update
		protected bool IsLockUpdate { get { return lockUpdate != 0; } }
		// Called after any layout change update
		public virtual void LayoutChanged() {
			HideEditor();
			if(IsLockUpdate || IsIniting || TreeListDisposing || IsDeserializing) return;
			NormalizeVisibleColumnIndices();		
			ViewInfo.IsValid = false;
			UpdateLayout();
			Invalidate();
		}
		protected virtual void UpdateLayout() {
			if (ViewInfo.IsValid || IsLockUpdate) return;
			FitColumns();
			ViewInfo.CalcViewInfo();
			UpdateScrollBars();
			navigationHelper.UpdateButtons();
			RaiseLayoutUpdated();
		}
		void UpdateScrollBars() {
			if (IsLockUpdate || lockScrollUpdate != 0) return;
			lockScrollUpdate++;		
			try {
				bool hScrollVisible = scrollInfo.HScrollVisible;
				bool vScrollVisible = scrollInfo.VScrollVisible;
				UpdateHScrollBar();
				UpdateVScrollBar();
				UpdateHScrollBar();
				UpdateVScrollBar();
				if(hScrollVisible != scrollInfo.HScrollVisible || vScrollVisible != scrollInfo.VScrollVisible) {
					viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
					LayoutChanged();
					scrollInfo.ClientRect = Rectangle.Empty;
				}
				scrollInfo.ClientRect = viewInfo.CalcScrollRect(viewInfo.ViewRects.Window);
				viewInfo.CalcBeyondScrollSquare();
			} finally {
				lockScrollUpdate--;
			}		
		}
		void UpdateHScrollBar() {
			scrollInfo.HScrollVisible = IsNeededHScrollBar;
			if(scrollInfo.HScrollVisible) {
				scrollInfo.HScrollRange = viewInfo.ViewRects.ColumnTotalWidth;
				scrollInfo.HScroll.SmallChange = HorzScrollStep;
				scrollInfo.HScroll.LargeChange = viewInfo.ViewRects.Client.Width > 0 ? viewInfo.ViewRects.Client.Width : 0;
				scrollInfo.HScrollPos = LeftCoord;
				scrollInfo.CheckHScroll();
			} else LeftCoord = 0;
		}
		void UpdateVScrollBar() {
			scrollInfo.VScrollVisible = IsNeededVScrollBar;
			if(scrollInfo.VScrollVisible) {
				scrollInfo.VScrollRange = Math.Max(0, RowCount - 1 + LowestRowFooterLines);		
				scrollInfo.VScrollPos = TopVisibleNodeIndex;
				int visibleRowCount = viewInfo.VisibleRowCount;
				if(visibleRowCount < 1) visibleRowCount = 1;
				scrollInfo.VScroll.LargeChange = visibleRowCount;
			}
		}
		int LowestRowFooterLines {
			get {
				if(!OptionsView.ShowRowFooterSummary) return 0;
				RowsInfo ri = ViewInfo.RowsInfo;
				int count = ri.Rows.Count;
				if(count > 0 && ((RowInfo)ri.Rows[count - 1]).VisibleIndex == RowCount - 1) {
					int t = ri.GetUnvisibleRowFooterLinesCount((RowInfo)ri.Rows[count - 1], viewInfo.ViewRects.Rows.Bottom);
					return t * Convert.ToInt32((float)viewInfo.RC.groupFooterHeight / (float)viewInfo.RowHeight);
				}
				return 0;
			}
		}
		void InternalSetTopVisibleNodeIndex(int newTopVisibleNodeIndex) {		
			if(newTopVisibleNodeIndex + viewInfo.VisibleRowCount >= RowCount + LowestRowFooterLines) {
				newTopVisibleNodeIndex = RowCount + LowestRowFooterLines - viewInfo.VisibleRowCount;
			}
			if(newTopVisibleNodeIndex < 0) newTopVisibleNodeIndex = 0;
			if(newTopVisibleNodeIndex == TopVisibleNodeIndex) return;
			SetTopVisibleNodeIndexCore(newTopVisibleNodeIndex + rowAsFooterCount);
			DoTopVisibleNodeIndexChanged();
		}
		void SetTopVisibleNodeIndexCore(int value) {
			this.topVisibleNodeIndex = value;
		}
		void DoTopVisibleNodeIndexChanged() {
			CloseEditor();
			if (IsIniting) return;
			ViewInfo.IsValid = false;
			Invalidate();
			RaiseTopVisibleNodeIndexChanged();
		}
		void CheckFocusedNodeSelected() {
			if (!OptionsSelection.MultiSelect) { Selection.InternalSet(FocusedNode); return; }
			if (Selection.Count == 0) {
				BeginUpdate();
				try { Selection.Set(FocusedNode); } finally { CancelUpdate(); }
			} 
		}
		void InternalSetFocusedRowIndex(int newFocusedRowIndex) {
			TreeListNode node = GetNodeByVisibleIndex(newFocusedRowIndex);
			if (!CanFocusNode(FocusedNode, node)) return;
			CloseEditor();
			int oldFocusedRowIndex = focusedRowIndex;
			TreeListNode oldFocusedNode = FocusedNode;
			focusedRowIndex = newFocusedRowIndex;
			int oldTopVisibleNodeIndex = TopVisibleNodeIndex;
			int selectedCount = Selection.Count;
			this.focusedNode = node;
			CheckFocusedNodeSelected();
			rowAsFooterCount = GetRowsAsFootersCount(oldFocusedRowIndex, newFocusedRowIndex);
			int visibleCount = this.ViewInfo.CalcVisibleNodeCount(GetNodeByVisibleIndex(TopVisibleNodeIndex), TopVisibleNodeIndex);
			if(TopVisibleNodeIndex + visibleCount <= FocusedRowIndex) TopVisibleNodeIndex = FocusedRowIndex - visibleCount + 1;
			if(FocusedRowIndex < TopVisibleNodeIndex) TopVisibleNodeIndex = FocusedRowIndex;
			rowAsFooterCount = 0;
			UpdateFocusedRowInfo(oldFocusedRowIndex, oldTopVisibleNodeIndex, selectedCount);
			Position = FocusedNode != null ? FocusedNode.Id : 0;
			navigationHelper.UpdateButtons();
			RaiseAfterFocusNode(FocusedNode);
			RaiseFocusedNodeChanged(oldFocusedNode, FocusedNode);
			DoSort(this.Nodes);	
		}
		void UpdateFocusedRowInfo(int oldfocusedRowIndex, int oldTopVisibleNodeIndex, int selectedCount) {
			if(IsLockUpdate) return;
			if(oldTopVisibleNodeIndex != TopVisibleNodeIndex || !ViewInfo.IsValid) return;
			int n = oldfocusedRowIndex - TopVisibleNodeIndex;
			if(n < viewInfo.RowsInfo.Rows.Count && n > -1) {
				RowInfo oldFocusedRow = (RowInfo)viewInfo.RowsInfo.Rows[n];
				if(FocusedRowIndex - TopVisibleNodeIndex > -1) {
					RowInfo newFocusedRow = (RowInfo)viewInfo.RowsInfo.Rows[FocusedRowIndex - TopVisibleNodeIndex];
					viewInfo.ChangeFocusedRow(newFocusedRow, oldFocusedRow);
					Invalidate(newFocusedRow.Bounds);
				}
				Invalidate(oldFocusedRow.Bounds);
			} 
			else {
				Rectangle focusedRowBounds = viewInfo.SetFocusedRowActive(FocusedRowIndex, HasFocus);
				Invalidate(focusedRowBounds);
			}
			if(selectedCount > 1) RefreshRowsInfo();
		}
		bool DoSort(TreeListNodes nodes) {
			if (lockSort != 0) return false;
			if (SortedColumns.Count == 0) return false;
			OnStartSorting();
			try {
				SortNodes(nodes);
				focusedRowIndex = GetVisibleIndexByNode(focusedNode);
				MakeNodeVisible(FocusedNode);
			}
			finally { OnEndSorting(); }
			return true;
		}
		protected virtual void OnStartSorting() {
			BeginUpdate();
			RaiseStartSorting();
		}
		protected virtual void OnEndSorting() {
			EndUpdate();
			RaiseEndSorting();
		}
		void SortNodes(TreeListNodes nodes) {
			foreach (TreeListNode node in nodes)
				if (node.HasChildren) SortNodes(node.Nodes);
			nodes.SortNodes(this.nodesComparer);
		}
		protected internal void RefreshRowsInfo() {
			if(IsLockUpdate) return;
			viewInfo.RowsInfo.Clear();
			viewInfo.BriefCalcRowsInfo();
			Invalidate(viewInfo.ViewRects.Rows);
		}
		protected internal void RefreshColumnsInfo() {
			if (IsLockUpdate) return;
			viewInfo.ColumnsInfo.Columns.Clear();
			viewInfo.CalcColumnsInfo();
			Invalidate(viewInfo.ViewRects.ColumnPanel);
		}		
		void InternalSetFocusedCellIndex(int newFocusedCellIndex) {
			CloseEditor();
			int oldFocusedCellIndex = focusedCellIndex;
			newFocusedCellIndex = GetNearestCanFocusedColumnIndex(newFocusedCellIndex);
			focusedCellIndex = newFocusedCellIndex;
			if(oldFocusedCellIndex != newFocusedCellIndex) {
				ColumnInfo ci = ViewInfo.ColumnsInfo[VisibleColumns[newFocusedCellIndex]];
				if(ci != null) {
					bool needRefreshRowsInfo = MakeColumnVisible(ci) || !ViewInfo.IsValid;
					if(needRefreshRowsInfo) RefreshRowsInfo();
					else {
						viewInfo.ChangeFocusedCell(FocusedRow, newFocusedCellIndex, oldFocusedCellIndex);
						InvalidateFocusedRowCells();
					}
				} 
				RaiseFocusedColumnChanged(newFocusedCellIndex, oldFocusedCellIndex);
			}
		}
		bool MakeColumnVisible(ColumnInfo ci) {
			if(ci.Bounds.Left < viewInfo.ViewRects.Client.Left + viewInfo.ViewRects.IndicatorWidth) {
				LeftCoord -= viewInfo.ViewRects.Client.Left + viewInfo.ViewRects.IndicatorWidth - ci.Bounds.Left;
				return true;
			}
			if(ci.Bounds.Left + ci.Column.VisibleWidth > viewInfo.ViewRects.Client.Right) {
				LeftCoord += ci.Bounds.Left + Math.Min(viewInfo.ViewRects.Client.Width - viewInfo.ViewRects.IndicatorWidth, ci.Column.VisibleWidth) 
					- viewInfo.ViewRects.Client.Right;
				return true;
			}
			return false;
		}
		internal void MoveFocusedRow(int delta) {
			this.focusedNode = null;
			FocusedRowIndex = Math.Max(0, FocusedRowIndex + delta);
		}
		void ClearInternalSettings() {
			leftCoord = 0;
			SetTopVisibleNodeIndexCore(0);
			focusedRowIndex = -1;
			focusedCellIndex = -1;
			rowCount = -1;
			allNodesCount = -1;
			rowAsFooterCount = 0;
			Selection.Clear();
			ViewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
			ViewInfo.IsValid = false;
			isFocusedNodeDataModified = false;
			focusedNode = null;
			autoHeights.Clear();
			ContainerHelper.DeactivateEditor(false);
		}
		public void ClearSorting() {
			if (SortedColumnCount == 0) return;
			BeginUpdate();
			try { RecalcSortColumns(null, true); } finally { EndUpdate(); }
		}
		internal void RefreshSortColumns() {
			SortedColumns.Clear();
			foreach (TreeListColumn col in this.Columns) {
				if (col.SortOrder != SortOrder.None) SortedColumns.Add(col);
			}			
		}
		internal void RecalcSortColumns(TreeListColumn column, bool clearSortedColumns) {
			if(clearSortedColumns) SortedColumns.Clear();
			if (column != null) {
				int index = SortedColumns.IndexOf(column);
				if (index < 0) { if (column.SortOrder != SortOrder.None) SortedColumns.Add(column); }
				else if (column.SortOrder == SortOrder.None) SortedColumns.RemoveAt(index); 
			}
			foreach (TreeListColumn col in this.Columns) {
				if (SortedColumns.IndexOf(col) < 0) col.sortOrder = SortOrder.None;
			}
			DoSort(this.Nodes);
			return;
		}
		#endregion
		[Obsolete("You should use the 'CalcHitInfo' method instead of 'GetHitInfo'"), EditorBrowsable(EditorBrowsableState.Never)]
		public TreeListHitInfo GetHitInfo(Point pt) {
			return CalcHitInfo(pt);
		}
		public TreeListHitInfo CalcHitInfo(Point pt) {
			TreeListHitTest ht = Handler.GetHitTest(pt);
			return new TreeListHitInfo(ht);
		}
		internal bool IsComponentSelected(object component) { return Handler.IsComponentSelected(component); }
		internal void InvalidateDragArrow() {
			this.Invalidate(new Rectangle(viewInfo.ViewRects.Rows.Left + viewInfo.ViewRects.IndicatorWidth, viewInfo.ViewRects.Rows.Top, Painter.NodeDragImages.ImageSize.Width, viewInfo.ViewRects.Rows.Height));
		}
		protected void InvalidateFocusedRowCells() {
			if(FocusedRow != null) Invalidate(FocusedRow.DataBounds);
		}
		public virtual void InvalidateColumnPanel() {
			if (OptionsView.ShowColumns) Invalidate(ViewInfo.ViewRects.ColumnPanel);
		}
		public virtual void InvalidateColumnHeader(TreeListColumn column) {
			ColumnInfo ci = ViewInfo.ColumnsInfo[column];
			if(ci != null) Invalidate(ci.Bounds);
		}
		public virtual void InvalidateNodes() {
			Invalidate(ViewInfo.ViewRects.Rows);
		}
		public virtual void InvalidateNode(TreeListNode node) {
			RowInfo ri = ViewInfo.RowsInfo[node];
			if(ri != null) Invalidate(ri.Bounds);			
		}
		public virtual void InvalidateCell(TreeListNode node, TreeListColumn column) {
			if(node == FocusedNode && column == FocusedColumn && ActiveEditor != null) {
				((Control)ActiveEditor).Refresh();
				return;
			}
			RowInfo ri = ViewInfo.RowsInfo[node];
			if(ri == null) return;
			CellInfo cell = ri[column];
			if(cell != null) Invalidate(cell.Bounds);
		}
		public virtual void InvalidateSummaryFooterPanel() {
			if(OptionsView.ShowSummaryFooter) Invalidate(ViewInfo.ViewRects.Footer);
		}
		public virtual void BeginUnboundLoad()
		{
			BeginSort();
			LockReloadNodes();
			++lockUnbound;
		}
		public virtual void EndUnboundLoad()
		{
			--lockUnbound;
			CorrectIndentWidth();
			UnlockReloadNodes();
			EndSort();
		}
		void OnHScroll(object sender, EventArgs e) {
			this.LeftCoord = scrollInfo.HScrollPos;
		}
		void OnVScroll(object sender, EventArgs e) {
			this.TopVisibleNodeIndex = scrollInfo.VScrollPos;
		}
		protected void DoLeftCoordChanged() {
			CloseEditor();			
			if(IsLockUpdate) return;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
			this.Refresh();
			RaiseLeftCoordChanged();
		}
		protected internal virtual bool OnBeforeChangeExpanded(TreeListNode node, bool newVal) {
			bool result = true;
			if (newVal) RaiseBeforeExpand(node, ref result);
			else RaiseBeforeCollapse(node, ref result);
			return result;
		}
		protected internal virtual void OnAfterChangeExpanded(TreeListNode node, int prevIndex) {
			TreeListNode oldFocusedNode = FocusedNode; 
			bool needRaiseFocusedNode = OnChangeNodeState(prevIndex, node.Expanded);
			if(node.Expanded) {
				RaiseAfterExpand(node);
				node.HasChildren = node.Nodes.Count > 0;
				return;
			}
			RaiseAfterCollapse(node);
			if (oldFocusedNode == null) return;
			if(oldFocusedNode.HasAsParent(node)) {
				if(CanFocusNode(oldFocusedNode, node)) {					
					Position = node.Id;
					FocusedNode = node;
					if(oldFocusedNode != FocusedNode) {
						Selection.InternalRemove(oldFocusedNode);
						Selection.Add(FocusedNode);
					}
				} else {			
					this.focusedNode = null;
					focusedRowIndex = -1;
					Selection.InternalClear();
					RefreshRowsInfo();
					needRaiseFocusedNode = true;
				}
				if(needRaiseFocusedNode) RaiseFocusedNodeChanged(oldFocusedNode, focusedNode);
			}
		}
		bool OnChangeNodeState(int absoluteIndex, bool expand) {
			int oldRowCount = this.RowCount;
			rowCount = -1;
			if (absoluteIndex == -1) return false;
			bool needRaiseFocusedNode = false;
			int oldNewRowCount = oldRowCount - RowCount;
			if(expand) {
				if(FocusedRowIndex > absoluteIndex) this.focusedRowIndex -= oldNewRowCount;
			}
			else {
				if(FocusedRowIndex == absoluteIndex) { LayoutChanged(); return needRaiseFocusedNode; }
				if(FocusedRowIndex > absoluteIndex) {
					this.focusedRowIndex = Math.Max(absoluteIndex, FocusedRowIndex - oldNewRowCount);
					this.focusedNode = GetNodeByVisibleIndex(focusedRowIndex);
					TopVisibleNodeIndex -= oldNewRowCount;
					needRaiseFocusedNode = true;
					if (!OptionsSelection.MultiSelect) Selection.InternalSet(focusedNode);
				}
				else if(TopVisibleNodeIndex > 0) {
					oldNewRowCount = RowCount - this.ViewInfo.CalcVisibleNodeCount(GetNodeByVisibleIndex(TopVisibleNodeIndex), TopVisibleNodeIndex);
					if(oldNewRowCount <= TopVisibleNodeIndex)
						TopVisibleNodeIndex -= oldNewRowCount;
				}
			}
			LayoutChanged();
			return needRaiseFocusedNode;
		}
		protected virtual void OnOptionsViewChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "ShowIndicator") viewInfo.CalcIndicatorWidth();
			viewInfo.RC.NeedsRestore = true;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = e.Name == "ShowSummaryFooter" || e.Name == "AutoWidth" || e.Name == "ShowIndicator";
			LayoutChanged();
		}
		protected virtual void OnOptionsBehaviorChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "DragNodes") AllowDrop = OptionsBehavior.DragNodes;
			if(e.Name == "MultiSelect") Selection.Set(FocusedNode);
			if(e.Name == "AutoNodeHeight") LayoutChanged();
			if(e.Name == "SmartMouseHover" && IsHandleCreated) mouseIn = RectangleToScreen(Bounds).Contains(Cursor.Position);
		}
		protected virtual void OnOptionsPrintChanged(object sender, BaseOptionChangedEventArgs e) {
			if(e.Name == "UsePrintStyles") printer.PrintLayoutChanged();
			if(e.Name == "AutoRowHeight") printer.PrintLayoutChanged();
		}
		protected virtual void OnOptionsSelectionChanged(object sender, BaseOptionChangedEventArgs e) {
			LayoutChanged();
		}
		internal void NodeCollectionChanged(TreeListNodes nodes, TreeListNode node, NodeChangeTypeEnum changeType) {
			LayoutChanged();
			if(node == null) 
				foreach(TreeListNode n in nodes) InternalNodeChanged(n, changeType);			
			else InternalNodeChanged(node, changeType);
		}
		internal void ColumnOptionsChanged(TreeListColumn column, BaseOptionChangedEventArgs e) {
			if(e.Name == "AllowFocus" && !column.OptionsColumn.AllowFocus && column == FocusedColumn) FocusedCellIndex ++;
			if(e.Name == "ShowInCustomizationForm") RefreshCustomizationForm();
			if (column != null) RaiseColumnChanged(column);
		}
		protected internal virtual void InternalColumnChanged(TreeListColumn column) {
			OnColumnChanged(column);
			RaiseColumnChanged(column);
		}
		protected virtual void Columns_Changed(object sender, CollectionChangeEventArgs e) {
			ViewInfo.ColumnsInfo.CellWidthes.Clear();
			TreeListColumn column = e.Element as TreeListColumn;
			switch(e.Action) {
				case CollectionChangeAction.Add: OnColumnAdded(column); break;
				case CollectionChangeAction.Remove: OnColumnRemoved(column); break;
			}
			OnColumnChanged(e.Element as TreeListColumn);
		}
		protected virtual void OnColumnAdded(TreeListColumn column) {
			if (Container != null && column.Container == null) {
				try {
					if (column.FieldName != String.Empty && column.Name == String.Empty)
						Container.Add(column, GetColumnName(column.FieldName));
					else
						Container.Add(column);
				}
				catch {
					Container.Add(column);
				}
			}
			if (column.Name == String.Empty && !IsLoading) column.Name = GetColumnName(column.FieldName);
		}
		protected virtual string GetColumnName(string fieldName) {
			string result = (TreeListLocalizer.Active.GetLocalizedString(TreeListStringId.ColumnNamePrefix) + fieldName).Replace(" ", "");
			string name = result;
			int i = 1;
			while (Container != null && Container.Components[name] != null) {
				name = result + (i++).ToString();
			}
			return name;
		}
		protected virtual void OnColumnRemoved(TreeListColumn column) {
			int pos = VisibleColumns.IndexOf(column);
			int fcell = FocusedCellIndex;
			if(pos != -1) {
				VisibleColumns.RemoveAt(pos);
				if(fcell == pos) fcell = -1;
				else
					if(pos < fcell) fcell --;						
			}
			if (Container != null) Container.Remove(column);
			RefreshVisibleColumnsIndexes();
			if (!TreeListDisposing) RefreshCustomizationForm();
			if(fcell == -1) {
				int oldFCell = FocusedCellIndex;
				this.focusedCellIndex = -1;
				RaiseFocusedColumnChanged(-1, oldFCell);
				return;
			}
			this.focusedCellIndex = fcell;
		}
		protected virtual void OnColumnChanged(TreeListColumn column) {
			if(TreeListDisposing) return;
			ViewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
			autoHeights.Clear();
			if (IsUnboundMode) Data.PopulateColumns();
			LayoutChanged();
			RefreshCustomizationForm();
		}
		protected internal virtual void InternalNodeChanged(TreeListNode node, NodeChangeTypeEnum changeType) {
			if (changeType == NodeChangeTypeEnum.HasChildren) LayoutChanged();
			switch(changeType) {
				case NodeChangeTypeEnum.ImageIndex:
				case NodeChangeTypeEnum.StateImageIndex:
				case NodeChangeTypeEnum.SelectImageIndex:
					NodeImageChanged(node);
					break;
			}
			RaiseNodeChanged(new NodeChangedEventArgs(node, changeType));
		}
		internal int InternalGetStateImage(TreeListNode node) {
			int imageIndex = node.StateImageIndex;
			RaiseGetStateImage(node, ref imageIndex);
			return imageIndex;
		}
		internal int InternalGetSelectImage(TreeListNode node, bool focused) {
			int index;
			index = GetImageIndexFromDataSource(node);
			if (index == -1)
				index = focused ? node.SelectImageIndex : node.ImageIndex;
			RaiseGetSelectImage(node, focused, ref index);
			return index;
		}
		internal void InternalSelectImageClick(TreeListHitTest ht) {
			if(ht.RowInfo != null) {
				NodeClickEventArgs e = new NodeClickEventArgs(ht.RowInfo.Node, ht.MousePoint);
				RaiseSelectImageClick(e);
			}				
		}
		internal void InternalStateImageClick(TreeListHitTest ht) {
			if(ht.RowInfo != null) {
				NodeClickEventArgs e = new NodeClickEventArgs(ht.RowInfo.Node, ht.MousePoint);
				RaiseStateImageClick(e);
			}				
		}
		internal object InternalGetNodeValue(TreeListNode node, TreeListColumn column) {
			GetNodeDisplayValueEventArgs args = new GetNodeDisplayValueEventArgs(column, node);
			RaiseGetNodeDisplayValue(args);
			return args.Value;
		}
	}
}
