using System;
using DevExpress.XtraTreeList.Data;
using DevExpress.XtraTreeList.Printing;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Collections;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Container;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraTreeList.Columns;
using System.Windows.Forms;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.LookAndFeel;
using DevExpress.XtraPrinting;
using DevExpress.XtraTreeList.Dragging;
using DevExpress.XtraTreeList.Nodes.Operations;
using DevExpress.XtraTreeList.Nodes;
using System.Drawing.Printing;
using DevExpress.XtraTreeList.ViewInfo;
using DevExpress.Utils.Serializing;
using DevExpress.Utils.Serializing.Helpers;
using DevExpress.XtraTreeList.StyleFormatConditions;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraTreeList.Handler; 
using DevExpress.XtraTreeList.Internal;


namespace DevExpress.XtraTreeList {
	/// <summary>
	/// Represents a control that displays hierarchical data in a tree-like structure.
	/// </summary>
	public partial class TreeList : EditorContainer, IPrintable, IBasePrintable, IXtraSerializable, INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel {
		/// <summary>
		/// Works out a node's height in two modes. With AutoNodeHeight off, only the CalcNodeHeight
		/// event can change the height, the cache is not used and cells stays empty. With it on,
		/// the height is measured from the cell editors and the CalcNodeHeight event is not raised.
		/// A cache hit also returns an empty cells list, so callers that need the per-cell info
		/// must pass useCache false.
		/// </summary>
		internal int InternalCalcNodeHeight(TreeListNode node, int nodeHeight, ArrayList ColumnWidthes, bool useCache, out ArrayList cells) {
			cells = new ArrayList();
			if(!OptionsBehavior.AutoNodeHeight) {
				RaiseCalcNodeHeight(node, ref nodeHeight);
				return nodeHeight;
			}
			// The cache is keyed by node and holds the final measured height, so a node keeps its
			// cached height until its entry is removed.
			if(useCache) {
				object res = autoHeights[node];
				if(res != null) return (int)res;
			}
			// Measuring needs a graphics context. It is released in the finally block so it is
			// freed even if an editor throws while measuring.
			ViewInfo.GInfo.AddGraphics(null);
			try {
				foreach(ColumnWidthInfo info in ColumnWidthes) {
					CellInfo ci = new CellInfo(info.Column, node);
					// The row appearance is cloned so a GetCustomNodeCellStyle handler can change
					// this cell's colours and fonts without altering the shared row appearance.
					AppearanceObject ap = (AppearanceObject)ViewInfo.PaintAppearance.Row.Clone();
					ci.EditorViewInfo.PaintAppearance = InternalGetCustomNodeCellStyle(info.Column, node, ap);
					// Only editors that implement IHeightAdaptable can make the node taller. Other
					// editors keep the incoming height but are still added to cells.
					DevExpress.XtraEditors.ViewInfo.IHeightAdaptable ih = ci.EditorViewInfo as DevExpress.XtraEditors.ViewInfo.IHeightAdaptable;
					// The editor is measured at the column width minus 2, and the tallest cell
					// wins, never going below the starting height. For example, with a start of
					// 18, a 100-wide column measured at 98 that reports 34, and another column
					// reporting 20, the result is 34.
					if(ih != null)
						nodeHeight = Math.Max(ih.CalcHeight(ViewInfo.GInfo.Cache, info.Width - 2), nodeHeight);
					cells.Add(new AutoHeightInfo(info.Column, ci.EditorViewInfo, ci.Item));
				}
			}
			finally {
				ViewInfo.GInfo.ReleaseGraphics();
			}
			if(useCache)
				autoHeights[node] = nodeHeight;
			return nodeHeight;
		}

		/// <summary>
		/// If no handler is attached, the image index is returned as passed in.
		/// </summary>
		internal int InternalCalcNodeDragImageIndex(CalcNodeDragImageIndexEventArgs e) {
			RaiseCalcNodeDragImageIndex(e);
			return e.ImageIndex;
		}

		/// <summary>
		/// Validation runs before BeforeFocusNode. If the focused node's data fails validation, the
		/// modified flag stays set, BeforeFocusNode is not raised, and the move is refused by a
		/// HideException or by returning false.
		/// </summary>
		protected virtual bool CanFocusNode(TreeListNode oldNode, TreeListNode node) {
			// This flag is refreshed on every call, so it reflects the most recent validation
			// attempt.
			isFocusedNodeDataModified = !CheckValidateFocusNode();
			if(IsFocusedNodeDataModified) {
				if(ContainerHelper.AllowHideException) throw new HideException();
				return false;
			}
			bool ok = true;
			RaiseBeforeFocusNode(oldNode, node, ref ok);
			return ok;
		}

		/// <summary>
		/// This is true only when a CompareNodeValues handler is attached, which lets callers skip
		/// building event args when nobody handles the comparison.
		/// </summary>
		internal bool ExistsCompareNodeValuesHandler { get { return Events[compareNodeValues] != null; } }
		/// <summary>
		/// If no handler is attached, the result is whatever value e already carried.
		/// </summary>
		internal int InternalGetCompareResult(CompareNodeValuesEventArgs e) {
			RaiseCompareNodeValues(e);
			return e.Result;
		}

		internal void InternalDragCancelNode() {
			RaiseDragCancelNode();
		}

		internal void InternalCustomDrawNodeIndicator(CustomDrawNodeIndicatorEventArgs e) {
			RaiseCustomDrawNodeIndicator(e);
		}

		internal void InternalCustomDrawColumnHeader(CustomDrawColumnHeaderEventArgs e) {
			RaiseCustomDrawColumnHeader(e);
		}

		internal void InternalCustomDrawNodePreview(CustomDrawNodePreviewEventArgs e) {
			RaiseCustomDrawNodePreview(e);
		}

		internal void InternalCustomDrawNodeCell(CustomDrawNodeCellEventArgs e) {
			RaiseCustomDrawNodeCell(e);
		}

		internal void InternalCustomDrawFooter(CustomDrawEventArgs e) {
			RaiseCustomDrawFooter(e);
		}

		internal void InternalCustomDrawRowFooter(CustomDrawRowFooterEventArgs e) {
			RaiseCustomDrawRowFooter(e);
		}

		internal void InternalCustomDrawRowFooterCell(CustomDrawRowFooterCellEventArgs e) {
			RaiseCustomDrawRowFooterCell(e);
		}

		internal void InternalCustomDrawEmptyArea(CustomDrawEmptyAreaEventArgs e) {
			RaiseCustomDrawEmptyArea(e);
		}

		internal void InternalCustomDrawNodeImages(CustomDrawNodeImagesEventArgs e) {
			RaiseCustomDrawNodeImages(e);
		}

		internal void InternalCustomDrawNodeButton(CustomDrawNodeButtonEventArgs e) {
			RaiseCustomDrawNodeButton(e);
		}

		/// <summary>
		/// The control is invalidated before the event is raised, so a repaint is already pending
		/// when handlers run.
		/// </summary>
		internal void InternalDefaultPaintHelperChanged() {
			Invalidate();
			RaiseDefaultPaintHelperChanged();
		}
		/// <summary>
		/// The layout is brought up to date before drawing, so the painter never draws a stale
		/// ViewInfo.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e) {
			UpdateLayout();
			Painter.DoDraw(ViewInfo, new DevExpress.Utils.Drawing.DXPaintEventArgs(e));
		}
		protected override void OnLoaded() {
			// Load work runs only once: it is skipped while still loading and after initialisation
			// has finished.
			if(IsLoading || IsInitialized) return;
			base.OnLoaded();
			OnLoadedCore();
		}
		/// <summary>
		/// Columns are populated before the data source is reloaded, so the loaded nodes have
		/// columns to bind to. The remaining setup runs inside an update lock.
		/// </summary>
		protected virtual void OnLoadedCore() {
			Handler.SetControlState(Handler.Regular);
			Data.PopulateColumns();
			BeginUpdate();
			try {
				if(CanForceLoadNodes) UpdateDataSource(true);
				CorrectIndentWidth();
				CheckDefaultStylesLoaded();
				ConvertStyles2Appearances();
				printer.CheckPrintStylesLoaded();
				ViewInfo.RC.NeedsRestore = true;
				ViewInfo.SummaryFooterInfo.NeedsRecalcAll = true;
				NormalizeVisibleColumnIndices();
				RefreshSortColumns();
			} finally {
				// CancelUpdate ends the lock without a layout pass. The layout is done once below,
				// either by the sort or by LayoutChanged.
				CancelUpdate();
			}
			// DoSort returning false means no sort pass ran, so LayoutChanged is called explicitly
			// instead.
			if(!DoSort(Nodes)) LayoutChanged();
			// With no focused node yet, focus falls to the node whose ID equals the current
			// Position.
			if(FocusedNode == null) FocusedNode = FindNodeByID(Position);
			// When Position is -1 the focused node is scrolled into view directly.
			if(Position == -1) MakeNodeVisible(FocusedNode);
			// Cell focus always restarts at the first cell after loading.
			FocusedCellIndex = 0;
		}
		/// <summary>
		/// A system colour change can alter the theme, so the theme painter is told about it before
		/// the layout is rebuilt.
		/// </summary>
		protected override void OnSystemColorsChanged(EventArgs e) {
			base.OnSystemColorsChanged(e);
			WXPaint.Painter.ThemeChanged();
			LayoutChanged();
		}

		/// <summary>
		/// A binding context change reloads the data only when the currency manager or its list
		/// actually changed. Nothing happens before initialisation or while another data-source
		/// update is in progress.
		/// </summary>
		protected override void OnBindingContextChanged(EventArgs e) {
			base.OnBindingContextChanged(e);						
			if(!IsInitialized || lockUpdateDataSource != 0) return;
			// The counter is held while looking up the currency manager, so any re-entrant call to
			// this method returns at the check above. The return inside try still decrements it
			// through finally.
			lockUpdateDataSource++;
			try {
				CurrencyManager mng = GetCurrencyManager();
				if(mng == CurrencyManager) {
					// Same manager with the same list, or no manager at all, means the binding is
					// unchanged and no reload is needed.
					if(mng == null || mng.List == CurrencyManager.List) return;
				}
			} finally {
				lockUpdateDataSource--;
			}
			// The reload runs after the counter is released, so UpdateDataSource itself is not
			// blocked by the guard.
			UpdateDataSource(true);
		}

		protected override void OnEnabledChanged(EventArgs e) {
			base.OnEnabledChanged(e);
			LayoutChanged();
		}

		/// <summary>
		/// The order matters here. Element look-and-feel and painters are refreshed and cached
		/// rectangles and appearances are marked dirty before the columns are fitted and the layout
		/// is rebuilt, so the final layout uses the new style's metrics.
		/// </summary>
		protected virtual void OnLookAndFeel_StyleChanged(object sender, EventArgs e) {
			UpdateElementsLookAndFeel();
			ViewInfo.RC.NeedsRestore = true;
			ViewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
			ViewInfo.SetAppearanceDirty();
			Painter.UpdateElementPainters();
			FitColumns();
			LayoutChanged();
		}
		protected virtual void UpdateElementsLookAndFeel() {
			// The active look-and-feel is copied into ElementsLookAndFeel, and
			// UseDefaultLookAndFeel is then turned off on that copy.
			ElementsLookAndFeel.Assign(LookAndFeel.ActiveLookAndFeel);
			ElementsLookAndFeel.UseDefaultLookAndFeel = false;
		}

		#region Raise Events

		/// <summary>
		/// Raises the CellValueChanging event.
		/// </summary>
		/// <param name="e">A CellValueChangedEventArgs object containing data related to the event.</param>
		protected virtual void RaiseCellValueChanging(CellValueChangedEventArgs e) {
			CellValueChangedEventHandler cellValueChangingHandler = (CellValueChangedEventHandler)Events[cellValueChanging];
			if(cellValueChangingHandler != null)
				cellValueChangingHandler(this, e);
		}

		/// <summary>
		/// Raises the CellValueChanged event.
		/// </summary>
		/// <param name="e">A CellValueChangedEventArgs object containing data related to the event.</param>
		protected virtual void RaiseCellValueChanged(CellValueChangedEventArgs e) {
			CellValueChangedEventHandler cellValueChangedHandler = (CellValueChangedEventHandler)Events[cellValueChanged];
			if(cellValueChangedHandler != null)
				cellValueChangedHandler(this, e);
		}

		/// <summary>
		/// Raises the ColumnChanged event.
		/// </summary>
		/// <param name="column">A TreeListColumn that is the event source.</param>
		protected virtual void RaiseColumnChanged(TreeListColumn column) {
			ColumnChangedEventHandler columnChangedHandler = (ColumnChangedEventHandler)Events[columnChanged];
			if(columnChangedHandler != null)
				columnChangedHandler(this, new ColumnChangedEventArgs(column));
		}
		/// <summary>
		/// Raises the ColumnButtonClick event.
		/// </summary>
		protected internal virtual void RaiseColumnButtonClick() {
			EventHandler columnButtonClickHandler = (EventHandler)Events[columnButtonClick];
			if(columnButtonClickHandler != null)
				columnButtonClickHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the CreateCustomNode event.
		/// </summary>
		/// <param name="e">A CreateCustomNodeEventArgs object containing event data.</param>
		protected internal virtual void RaiseCreateCustomNode(CreateCustomNodeEventArgs e) {
			CreateCustomNodeEventHandler createCustomNodeHandler = (CreateCustomNodeEventHandler)Events[createCustomNode];
			if(createCustomNodeHandler != null)
				createCustomNodeHandler(this, e);
		}

		/// <summary>
		/// Raises the ValidatingEditor event.
		/// </summary>
		/// <param name="e">A BaseContainerValidateEditorEventArgs object containing event data.</param>
		protected internal virtual void RaiseValidatingEditor(BaseContainerValidateEditorEventArgs e) {
			BaseContainerValidateEditorEventHandler validatingEditorHandler = (BaseContainerValidateEditorEventHandler)Events[validatingEditor];
			if(validatingEditorHandler != null)
				validatingEditorHandler(this, e);
		}

		/// <summary>
		/// Raises the ShowingEditor event.
		/// </summary>
		/// <param name="cancel">Receives true if showing the editor is cancelled.</param>
		protected virtual void RaiseShowingEditor(ref bool cancel) {
			// The incoming value is ignored. Without a handler, the editor is always allowed to
			// show.
			cancel = false;
			CancelEventHandler showingEditorHandler = (CancelEventHandler)Events[showingEditor];
			if(showingEditorHandler != null) {
				CancelEventArgs e = new CancelEventArgs();
				showingEditorHandler(this, e);
				cancel = e.Cancel;
			}
		}

		/// <summary>
		/// Raise the ShownEditor event.
		/// </summary>
		protected virtual void RaiseShownEditor() {
			EventHandler shownEditorHandler = (EventHandler)Events[shownEditor];
			if(shownEditorHandler != null)
				shownEditorHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the HiddenEditor event.
		/// </summary>
		protected virtual void RaiseHiddenEditor() {
			EventHandler hiddenEditorHandler = (EventHandler)Events[hiddenEditor];
			if(hiddenEditorHandler != null)
				hiddenEditorHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the InvalidValueException event.
		/// </summary>
		/// <param name="e">An InvalidValueExceptionEventArgs object containing event data.</param>
		protected internal virtual void RaiseInvalidValueException(InvalidValueExceptionEventArgs e) {
			InvalidValueExceptionEventHandler invalidValueExceptionHandler = (InvalidValueExceptionEventHandler)Events[invalidValueException];
			if(invalidValueExceptionHandler != null)
				invalidValueExceptionHandler(this, e);
		}

		/// <summary>
		/// Raises the ValidateNode event.
		/// </summary>
		/// <param name="e">A ValidateNodeEventArgs object containing event data.</param>
		protected internal virtual void RaiseValidateNode(ValidateNodeEventArgs e) {
			ValidateNodeEventHandler validateNodeHandler = (ValidateNodeEventHandler)Events[validateNode];
			if(validateNodeHandler != null)
				validateNodeHandler(this, e);
		}

		/// <summary>
		/// Raises the InvalidNodeException event.
		/// </summary>
		/// <param name="ex">An InvalidNodeExceptionEventArgs object to store settings related to the exception.</param>
		protected virtual void RaiseInvalidNodeException(InvalidNodeExceptionEventArgs ex) {
			// The handler may change ExceptionMode before the mode is acted on below.
			InvalidNodeExceptionEventHandler invalidNodeExceptionHandler = (InvalidNodeExceptionEventHandler)Events[invalidNodeException];
			if(invalidNodeExceptionHandler != null)
				invalidNodeExceptionHandler(this, ex);
			// DisplayError asks the user with Yes/No. No turns the mode into Ignore, which cancels
			// the current edit. Yes leaves the mode as DisplayError, so the edit is neither
			// cancelled nor rethrown.
			if(ex.ExceptionMode == ExceptionMode.DisplayError)
				if(MessageBox.Show(ex.ErrorText, ex.WindowCaption,
					MessageBoxButtons.YesNo, MessageBoxIcon.Error) == DialogResult.No)
					ex.ExceptionMode = ExceptionMode.Ignore;
			if(ex.ExceptionMode == ExceptionMode.Ignore)
				CancelCurrentEdit();
			// In ThrowException mode the exception stored in the args is thrown to the caller.
			if(ex.ExceptionMode == ExceptionMode.ThrowException)
				throw ex.Exception;
		}

		/// <summary>
		/// Raises the GetCustomNodeCellEdit event.
		/// </summary>
		/// <param name="e">a GetCustomNodeCellEditEventArgs object to store parameters used during the event.</param>
		/// <param name="item">an item to return the repository item used by the end user to edit the node.</param>
		protected virtual void RaiseGetCustomNodeCellEdit(GetCustomNodeCellEditEventArgs e, ref RepositoryItem item) {
			GetCustomNodeCellEditEventHandler getCustomNodeCellEditHandler = (GetCustomNodeCellEditEventHandler)Events[customNodeCellEdit];
			if(getCustomNodeCellEditHandler != null) {
				getCustomNodeCellEditHandler(this, e);
				// The item is replaced with the handler's RepositoryItem only when a handler is
				// attached. Otherwise the caller's item is kept.
				item = e.RepositoryItem;
			}
		}

		/// <summary>
		/// Raises the GetCustomNodeCellStyle event.
		/// </summary>
		/// <param name="e">a GetCustomNodeCellStyleEventArgs object to store parameters used during the event.</param>
		protected virtual AppearanceObject RaiseGetCustomNodeCellStyle(GetCustomNodeCellStyleEventArgs e) {
			GetCustomNodeCellStyleEventHandler getCustomNodeCellStyleHandler = (GetCustomNodeCellStyleEventHandler)Events[nodeCellStyle];
			if(getCustomNodeCellStyleHandler != null)
				getCustomNodeCellStyleHandler(this, e);

			// The args' appearance is returned whether or not a handler ran.
			return e.Appearance;
		}

		/// <summary>
		/// Raises the GetPreviewText event.
		/// </summary>
		/// <param name="node">a TreeListNode representing the node for which the value should be returned.</param>
		/// <param name="text">a string representing the text used within the event.</param>
		protected virtual void RaiseGetPreviewText(TreeListNode node, ref string text) {
			GetPreviewTextEventHandler getPreviewTextHandler = (GetPreviewTextEventHandler)Events[getPreviewText];
			if(getPreviewTextHandler != null) {
				GetPreviewTextEventArgs e = new GetPreviewTextEventArgs(node, text);
				getPreviewTextHandler(this, e);
				text = e.PreviewText;
			}
		}

		/// <summary>
		/// Raises the GetPrintPreviewText event.
		/// </summary>
		/// <param name="node">a TreeListNode representing the node for which the value should be returned.</param>
		/// <param name="text">a string representing the text used within the event.</param>
		protected virtual void RaiseGetPrintPreviewText(TreeListNode node, ref string text) {
			// Printing uses GetPrintPreviewText when it has a handler, and otherwise falls back to
			// the on-screen GetPreviewText event.
			GetPreviewTextEventHandler getPrintPreviewTextHandler = (GetPreviewTextEventHandler)Events[getPrintPreviewText];
			if(getPrintPreviewTextHandler != null) {
				GetPreviewTextEventArgs e = new GetPreviewTextEventArgs(node, text);
				getPrintPreviewTextHandler(this, e);
				text = e.PreviewText;
			}
			else
				RaiseGetPreviewText(node, ref text);
		}

		/// <summary>
		/// Raises the GetPrintCustomSummaryValue event.
		/// </summary>
		/// <param name="nodes">A TreeListNodes collection.</param>
		/// <param name="col">A TreeListColumn.</param>
		/// <param name="val">An object representing the end user defined value.</param>
		protected virtual void RaiseGetPrintCustomSummaryValue(TreeListNodes nodes, TreeListColumn col, ref object val) {
			// Printing uses GetPrintCustomSummaryValue when it has a handler, and otherwise falls
			// back to GetCustomSummaryValue.
			GetCustomSummaryValueEventHandler getSummaryValueHandler = 
				(GetCustomSummaryValueEventHandler)Events[getPrintCustomSummaryValue];
			if(getSummaryValueHandler != null) {
				// The last argument is true when the summary is for the root Nodes collection,
				// meaning the whole tree rather than one node's children.
				GetCustomSummaryValueEventArgs e = new GetCustomSummaryValueEventArgs(nodes, col, nodes == Nodes);
				getSummaryValueHandler(this, e);
				val = e.CustomValue;
			} else
				RaiseGetCustomSummaryValue(nodes, col, ref val);
		}

		/// <summary>
		/// Raises the GetCustomSummaryValue event.
		/// </summary>
		/// <param name="nodes">A TreeListNodes collection.</param>
		/// <param name="col">A TreeListColumn.</param>
		/// <param name="val">An object representing the end user defined value.</param>
		protected virtual void RaiseGetCustomSummaryValue(TreeListNodes nodes, TreeListColumn col, ref object val) {
			GetCustomSummaryValueEventHandler getSummaryValueHandler = 
				(GetCustomSummaryValueEventHandler)Events[getCustomSummaryValue];
			// Without a handler, val keeps the value passed in.
			if(getSummaryValueHandler != null) {
				// The last argument is true when the summary is for the root Nodes collection.
				GetCustomSummaryValueEventArgs e = new GetCustomSummaryValueEventArgs(nodes, col, nodes == Nodes);
				getSummaryValueHandler(this, e);
				val = e.CustomValue;
			}
		}

		/// <summary>
		/// Raises the BeforeExpand event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="canExpand">A Boolean value indicating if the node can be expanded.</param>
		protected virtual void RaiseBeforeExpand(TreeListNode node, ref bool canExpand) {
			BeforeExpandEventHandler beforeExpandHandler = (BeforeExpandEventHandler)Events[beforeExpand];
			// Without a handler, canExpand keeps the caller's value.
			if(beforeExpandHandler != null) {
				BeforeExpandEventArgs e = new BeforeExpandEventArgs(node);
				beforeExpandHandler(this, e);
				canExpand = e.CanExpand;
			}
		}

		/// <summary>
		/// Raises the BeforeCollapse event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="canCollapse">A Boolean value indicating if the node can be collapsed.</param>
		protected virtual void RaiseBeforeCollapse(TreeListNode node, ref bool canCollapse) {
			BeforeCollapseEventHandler beforeCollapseHandler = (BeforeCollapseEventHandler)Events[beforeCollapse];
			// Without a handler, canCollapse keeps the caller's value.
			if(beforeCollapseHandler != null) {
				BeforeCollapseEventArgs e = new BeforeCollapseEventArgs(node);
				beforeCollapseHandler(this, e);
				canCollapse = e.CanCollapse;
			}
		}

		/// <summary>
		/// Raises the BeforeDragNode event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="canDrag">A Boolean value indicating if the node can be dragged.</param>
		protected virtual void RaiseBeforeDragNode(TreeListNode node, ref bool canDrag) {
			BeforeDragNodeEventHandler beforeDragNodeHandler = (BeforeDragNodeEventHandler)Events[beforeDragNode];
			// Without a handler, canDrag keeps the caller's value.
			if(beforeDragNodeHandler != null) {
				BeforeDragNodeEventArgs e = new BeforeDragNodeEventArgs(node);
				beforeDragNodeHandler(this, e);
				canDrag = e.CanDrag;
			}
		}

		/// <summary>
		/// Raises the AfterDragNode event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		protected virtual void RaiseAfterDragNode(TreeListNode node) {
			NodeEventHandler afterDragNodeHandler = (NodeEventHandler)Events[afterDragNode];
			if(afterDragNodeHandler != null)
				afterDragNodeHandler(this, new NodeEventArgs(node));
		}

		/// <summary>
		/// Raises the BeforeFocusNode event.
		/// </summary>
		/// <param name="oldNode">The last focused node.</param>
		/// <param name="node">The node to be focused.</param>
		/// <param name="canFocus">if true - focused node can be changed, false - unable to change the focused node.</param>
		protected virtual void RaiseBeforeFocusNode(TreeListNode oldNode, TreeListNode node, ref bool canFocus) {
			BeforeFocusNodeEventHandler beforeFocusNodeHandler = (BeforeFocusNodeEventHandler)Events[beforeFocusNode];
			// Without a handler, canFocus keeps the caller's value.
			if(beforeFocusNodeHandler != null) {
				BeforeFocusNodeEventArgs e = new BeforeFocusNodeEventArgs(oldNode, node);
				beforeFocusNodeHandler(this, e);
				canFocus = e.CanFocus;
			}
		}

		/// <summary>
		/// Raises the AfterFocusNode event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		protected virtual void RaiseAfterFocusNode(TreeListNode node) {
			NodeEventHandler afterFocusNodeHandler = (NodeEventHandler)Events[afterFocusNode];
			if(afterFocusNodeHandler != null)
				afterFocusNodeHandler(this, new NodeEventArgs(node));
		}

		/// <summary>
		/// Raises the SelectionChanged event.
		/// </summary>
		protected internal virtual void RaiseSelectionChanged() {
			// SelectionChanged is never raised unless multi-select is enabled.
			if(!OptionsSelection.MultiSelect) return;
			EventHandler selectionChangedHandler = (EventHandler)Events[selectionChanged];
			if(selectionChangedHandler != null)
				selectionChangedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the StateChanged event.
		/// </summary>
		protected internal virtual void RaiseStateChanged() {
			EventHandler stateChangedHandler = (EventHandler)Events[stateChanged];
			if(stateChangedHandler != null)
				stateChangedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the AfterExpand event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		protected virtual void RaiseAfterExpand(TreeListNode node) {
			NodeEventHandler afterExpandHandler = (NodeEventHandler)Events[afterExpand];
			if(afterExpandHandler != null)
				afterExpandHandler(this, new NodeEventArgs(node));
		}

		/// <summary>
		/// Raises the AfterCollapse event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		protected virtual void RaiseAfterCollapse(TreeListNode node) {
			NodeEventHandler afterCollapseHandler = (NodeEventHandler)Events[afterCollapse];
			if(afterCollapseHandler != null)
				afterCollapseHandler(this, new NodeEventArgs(node));
		}

		/// <summary>
		/// Raises the GetStateImage event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="nodeImageIndex">An index of the node's stateImage.</param>
		protected virtual void RaiseGetStateImage(TreeListNode node, ref int nodeImageIndex) {
			GetStateImageEventHandler getStateImageHandler = (GetStateImageEventHandler)Events[getStateImage];
			// Without a handler, the state image index is left as computed by the caller.
			if(getStateImageHandler != null) {
				GetStateImageEventArgs e = new GetStateImageEventArgs(node, nodeImageIndex);
				getStateImageHandler(this, e);
				nodeImageIndex = e.NodeImageIndex;
			}
		}

		/// <summary>
		/// Raises the GetSelectImage event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="focused">A boolean indicating a focus state of a node.</param>
		/// <param name="nodeImageIndex">An index of the node's selectImage.</param>
		protected virtual void RaiseGetSelectImage(TreeListNode node, bool focused, ref int nodeImageIndex) {
			GetSelectImageEventHandler getSelectImageHandler = (GetSelectImageEventHandler)Events[getSelectImage];
			// Without a handler, the select image index is left as computed by the caller.
			if(getSelectImageHandler != null) {
				GetSelectImageEventArgs e = new GetSelectImageEventArgs(node, nodeImageIndex, focused);
				getSelectImageHandler(this, e);
				nodeImageIndex = e.NodeImageIndex;
			}
		}

		/// <summary>
		/// Raises the StateImageClick event.
		/// </summary>
		/// <param name="e">A NodeClickEventArgs object containing event data.</param>
		protected virtual void RaiseStateImageClick(NodeClickEventArgs e) {
			NodeClickEventHandler stateImageClickHandler = (NodeClickEventHandler)Events[stateImageClick];
			if(stateImageClickHandler != null)
				stateImageClickHandler(this, e);
		}

		/// <summary>
		/// Raises the SelectImageClick event.
		/// </summary>
		/// <param name="e">A NodeClickEventArgs object containing event data.</param>
		protected virtual void RaiseSelectImageClick(NodeClickEventArgs e) {
			NodeClickEventHandler selectImageClickHandler = (NodeClickEventHandler)Events[selectImageClick];
			if(selectImageClickHandler != null)
				selectImageClickHandler(this, e);
		}

		/// <summary>
		/// Raises the GetNodeDisplayValue event.
		/// </summary>
		/// <param name="e">A GetNodeDisplayValueEventArgs object containing event data.</param>
		protected virtual void RaiseGetNodeDisplayValue(GetNodeDisplayValueEventArgs e) {
			GetNodeDisplayValueEventHandler getNodeDisplayValueHandler = (GetNodeDisplayValueEventHandler)Events[getNodeDisplayValue];
			if(getNodeDisplayValueHandler != null)
				getNodeDisplayValueHandler(this, e);
		}

		/// <summary>
		/// Raises the CalcNodeHeight event.
		/// </summary>
		/// <param name="node">A TreeListNode that is the event source.</param>
		/// <param name="nodeHeight">A nodeHeight.</param>
		protected virtual void RaiseCalcNodeHeight(TreeListNode node, ref int nodeHeight) {
			CalcNodeHeightEventHandler calcNodeHeightHandler = (CalcNodeHeightEventHandler)Events[calcNodeHeight];
			// Without a handler, nodeHeight is returned unchanged.
			if(calcNodeHeightHandler != null) {
				CalcNodeHeightEventArgs e = new CalcNodeHeightEventArgs(node, nodeHeight);
				calcNodeHeightHandler(this, e);
				nodeHeight = e.NodeHeight;
			}
		}

		/// <summary>
		/// Raises the CalcNodeDragImageIndex event.
		/// </summary>
		/// <param name="e">A CalcNodeDragImageIndexEventArgs object containing event data.</param>
		protected virtual void RaiseCalcNodeDragImageIndex(CalcNodeDragImageIndexEventArgs e) {
			CalcNodeDragImageIndexEventHandler calcNodeDragImageIndexHandler = (CalcNodeDragImageIndexEventHandler)Events[calcNodeDragImageIndex];
			if(calcNodeDragImageIndexHandler != null)
				calcNodeDragImageIndexHandler(this, e);
		}

		/// <summary>
		/// Raises the NodeChanged event.
		/// </summary>
		/// <param name="e">A NodeChangedEventArgs object containing event data.</param>
		protected virtual void RaiseNodeChanged(NodeChangedEventArgs e) {
			NodeChangedEventHandler nodeChangedHandler = (NodeChangedEventHandler)Events[nodeChanged];
			if(nodeChangedHandler != null)
				nodeChangedHandler(this, e);
		}

		/// <summary>
		/// Raises the FocusedNodeChanged event.
		/// </summary>
		/// <param name="oldNode">The last focused node.</param>
		/// <param name="newNode">The newly focused node.</param>
		protected virtual void RaiseFocusedNodeChanged(TreeListNode oldNode, TreeListNode newNode) {
			// Column errors are cleared on every focus change, even when the event is locked or
			// the node is the same.
			ClearColumnErrors();
			if(IsFocusedNodeChangedLocked) return;
			FocusedNodeChangedEventHandler focusedNodeChangedHandler = (FocusedNodeChangedEventHandler)Events[focusedNodeChanged];
			// The event is raised only when the focused node actually changed.
			if(focusedNodeChangedHandler != null && oldNode != newNode)
				focusedNodeChangedHandler(this, new FocusedNodeChangedEventArgs(oldNode, newNode));
		}

		/// <summary>
		/// Raises the FocusedColumnChanged event.
		/// </summary>
		/// <param name="newVisibleIndex">The visible index of the newly focused column.</param>
		/// <param name="oldVisibleIndex">The visible index of the last focused column.</param>
		protected virtual void RaiseFocusedColumnChanged(int newVisibleIndex, int oldVisibleIndex) {
			// Nothing is raised while the tree list is being disposed.
			if(TreeListDisposing) return;
			FocusedColumnChangedEventHandler focusedColumnChangedHandler = (FocusedColumnChangedEventHandler)Events[focusedColumnChanged];
			// Both indices are used to index VisibleColumns, so they must be valid visible indices
			// whenever a handler is attached and the indices differ.
			if(focusedColumnChangedHandler != null && newVisibleIndex != oldVisibleIndex) {
				TreeListColumn focusedColumn = VisibleColumns[newVisibleIndex];
				TreeListColumn oldFocusedColumn = VisibleColumns[oldVisibleIndex];
				FocusedColumnChangedEventArgs e = new FocusedColumnChangedEventArgs(focusedColumn, oldFocusedColumn);
				focusedColumnChangedHandler(this, e);
			}
		}

		/// <summary>
		/// Raises the CompareNodeValues event.
		/// </summary>
		/// <param name="e">A CompareNodeValuesEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCompareNodeValues(CompareNodeValuesEventArgs e) {
			CompareNodeValuesEventHandler compareNodeValuesHandler = (CompareNodeValuesEventHandler)Events[compareNodeValues];
			if(compareNodeValuesHandler != null)
				compareNodeValuesHandler(this, e);
		}

		/// <summary>
		/// Raises the DragCancelNode event.
		/// </summary>
		protected virtual void RaiseDragCancelNode() {
			EventHandler dragCancelNodeHandler = (EventHandler)Events[dragCancelNode];
			if(dragCancelNodeHandler != null)
				dragCancelNodeHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the ShowCustomizationForm event.
		/// </summary>
		protected virtual void RaiseShowCustomizationForm() {
			EventHandler showCustomizationFormHandler = (EventHandler)Events[showCustomizationForm];
			if(showCustomizationFormHandler != null) 
				showCustomizationFormHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the HideCustomizationForm event.
		/// </summary>
		/// <param name="sender">The source of the event.</param>
		/// <param name="e">An System.EventArgs object that contains the event data.</param>
		protected virtual void RaiseHideCustomizationForm(object sender, EventArgs e) {
			// This method is attached to the customization form's Disposed event, so it detaches
			// itself first to avoid holding the disposed form.
			customizationForm.Disposed -= new EventHandler(RaiseHideCustomizationForm);
			// The bounds are saved before the reference is cleared, so they remain available after
			// the form is gone.
			customizationFormBounds = customizationForm.Bounds;
			EventHandler hideCustomizationFormHandler = (EventHandler)Events[hideCustomizationForm];
			if(hideCustomizationFormHandler != null) 
				hideCustomizationFormHandler(this, EventArgs.Empty);
			// Clearing the field marks that no customization form is open.
			customizationForm = null;
		}

		/// <summary>
		/// Raises the CustomDrawNodeIndicator event.
		/// </summary>
		/// <param name="e">A CustomDrawNodeIndicatorEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawNodeIndicator(CustomDrawNodeIndicatorEventArgs e) {
			CustomDrawNodeIndicatorEventHandler customDrawNodeIndicatorHandler = 
				(CustomDrawNodeIndicatorEventHandler)Events[customDrawNodeIndicator];
			if(customDrawNodeIndicatorHandler != null) 
				customDrawNodeIndicatorHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawColumnHeader event.
		/// </summary>
		/// <param name="e">A CustomDrawColumnHeaderEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawColumnHeader(CustomDrawColumnHeaderEventArgs e) {
			CustomDrawColumnHeaderEventHandler customDrawColumnHeaderHandler = 
				(CustomDrawColumnHeaderEventHandler)Events[customDrawColumnHeader];
			if(customDrawColumnHeaderHandler != null)
				customDrawColumnHeaderHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawNodePreview event.
		/// </summary>
		/// <param name="e">A CustomDrawNodePreviewEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawNodePreview(CustomDrawNodePreviewEventArgs e) {
			CustomDrawNodePreviewEventHandler customDrawNodePreviewHandler = 
				(CustomDrawNodePreviewEventHandler)Events[customDrawNodePreview];
			if(customDrawNodePreviewHandler != null) 
				customDrawNodePreviewHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawNodeCell event.
		/// </summary>
		/// <param name="e">A CustomDrawNodeCellEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawNodeCell(CustomDrawNodeCellEventArgs e) {
			CustomDrawNodeCellEventHandler customDrawNodeCellHandler = 
				(CustomDrawNodeCellEventHandler)Events[customDrawNodeCell];
			if(customDrawNodeCellHandler != null) 
				customDrawNodeCellHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawFooter event.
		/// </summary>
		/// <param name="e">A CustomDrawEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawFooter(CustomDrawEventArgs e) {
			CustomDrawFooterEventHandler customDrawFooterHandler = 
				(CustomDrawFooterEventHandler)Events[customDrawFooter];
			if(customDrawFooterHandler != null) 
				customDrawFooterHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawRowFooter event.
		/// </summary>
		/// <param name="e">A CustomDrawRowFooterEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawRowFooter(CustomDrawRowFooterEventArgs e) {
			CustomDrawRowFooterEventHandler customDrawRowFooterHandler = 
				(CustomDrawRowFooterEventHandler)Events[customDrawRowFooter];
			if(customDrawRowFooterHandler != null) 
				customDrawRowFooterHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawFooterCell event.
		/// </summary>
		/// <param name="e">A CustomDrawFooterCellEventArgs object to store parameters used during the event.</param>
		protected internal virtual void RaiseCustomDrawFooterCell(CustomDrawFooterCellEventArgs e) {
			CustomDrawFooterCellEventHandler customDrawFooterCellHandler = 
				(CustomDrawFooterCellEventHandler)Events[customDrawFooterCell];
			if(customDrawFooterCellHandler != null) 
				customDrawFooterCellHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawRowFooterCell event.
		/// </summary>
		/// <param name="e">A CustomDrawRowFooterCellEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawRowFooterCell(CustomDrawRowFooterCellEventArgs e) {
			CustomDrawRowFooterCellEventHandler customDrawRowFooterCellHandler = 
				(CustomDrawRowFooterCellEventHandler)Events[customDrawRowFooterCell];
			if(customDrawRowFooterCellHandler != null) 
				customDrawRowFooterCellHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawEmptyArea event.
		/// </summary>
		/// <param name="e">A CustomDrawEmptyAreaEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawEmptyArea(CustomDrawEmptyAreaEventArgs e) {
			CustomDrawEmptyAreaEventHandler customDrawEmptyAreaHandler = 
				(CustomDrawEmptyAreaEventHandler)Events[customDrawEmptyArea];
			if(customDrawEmptyAreaHandler != null) 
				customDrawEmptyAreaHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawNodeImages event.
		/// </summary>
		/// <param name="e">A CustomDrawNodeImagesEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawNodeImages(CustomDrawNodeImagesEventArgs e) {
			CustomDrawNodeImagesEventHandler customDrawNodeImagesHandler = 
				(CustomDrawNodeImagesEventHandler)Events[customDrawNodeImages];
			if(customDrawNodeImagesHandler != null) 
				customDrawNodeImagesHandler(this, e);
		}

		/// <summary>
		/// Raises the CustomDrawNodeButton event.
		/// </summary>
		/// <param name="e">A CustomDrawNodeButtonEventArgs object to store parameters used during the event.</param>
		protected virtual void RaiseCustomDrawNodeButton(CustomDrawNodeButtonEventArgs e) {
			CustomDrawNodeButtonEventHandler customDrawNodeButtonHandler = (CustomDrawNodeButtonEventHandler)Events[customDrawNodeButton];
			if(customDrawNodeButtonHandler != null)
				customDrawNodeButtonHandler(this, e);
		}

		/// <summary>
		/// Raises the ShowTreeListMenu event.
		/// </summary>
		/// <param name="e">A TreeListMenuEventArgs object containing event data.</param>
		protected virtual void RaiseShowTreeListMenu(TreeListMenuEventArgs e) {
			TreeListMenuEventHandler showTreeListMenuHandler = (TreeListMenuEventHandler)Events[showTreeListMenu];
			if(showTreeListMenuHandler != null)
				showTreeListMenuHandler(this, e);
		}

		/// <summary>
		/// Invokes the TreeListMenuItemClick event.
		/// </summary>
		/// <param name="e">A TreeListMenuItemClickEventArgs object containing event data.</param>
		protected virtual void RaiseTreeListMenuItemClick(TreeListMenuItemClickEventArgs e) {
			TreeListMenuItemClickEventHandler treelistMenuItemClickHandler = (TreeListMenuItemClickEventHandler)Events[treelistMenuItemClick];
			if(treelistMenuItemClickHandler != null)
				treelistMenuItemClickHandler(this, e);
		}

		/// <summary>
		/// Invokes the LeftCoordChanged event.
		/// </summary>
		protected virtual void RaiseLeftCoordChanged() {
			EventHandler leftCoordChangedHandler = (EventHandler)Events[leftCoordChanged];
			if(leftCoordChangedHandler != null)
				leftCoordChangedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invokes the TopVisibleNodeIndexChanged event.
		/// </summary>
		protected virtual void RaiseTopVisibleNodeIndexChanged() {
			EventHandler topVisibleNodeIndexChangedHandler = (EventHandler)Events[topVisibleNodeIndexChanged];
			if(topVisibleNodeIndexChangedHandler != null)
				topVisibleNodeIndexChangedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the DefaultPaintHelperChanged event.
		/// </summary>
		protected virtual void RaiseDefaultPaintHelperChanged() {
			EventHandler defaultPaintHelperChangedHandler = (EventHandler)Events[defaultPaintHelperChanged];
			if(defaultPaintHelperChangedHandler != null)
				defaultPaintHelperChangedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invokes the NodesReloaded event.
		/// </summary>
		protected virtual void RaiseNodesReloaded() {
			EventHandler nodesReloadedHandler = (EventHandler)Events[nodesReloaded];
			if(nodesReloadedHandler != null)
				nodesReloadedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invokes the StartSorting event.
		/// </summary>
		protected virtual void RaiseStartSorting() {
			EventHandler startSortingHandler = (EventHandler)Events[startSorting];
			if(startSortingHandler != null)
				startSortingHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invokes the EndSorting event.
		/// </summary>
		protected virtual void RaiseEndSorting() {
			EventHandler endSortingHandler = (EventHandler)Events[endSorting];
			if(endSortingHandler != null)
				endSortingHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Invokes the LayoutUpdated event.
		/// </summary>
		protected virtual void RaiseLayoutUpdated() {
			EventHandler layoutUpdatedHandler = (EventHandler)Events[layoutUpdated];
			if(layoutUpdatedHandler != null)
				layoutUpdatedHandler(this, EventArgs.Empty);
		}

		/// <summary>
		/// Raises the LayoutUpgrade event.
		/// </summary>
		/// <param name="e">A LayoutUpgadeEventArgs object that contains the event data.</param>
		protected virtual void RaiseLayoutUpgrade(LayoutUpgadeEventArgs e) {
			LayoutUpgadeEventHandler layoutUpgradeHandler = (LayoutUpgadeEventHandler)Events[layoutUpgrade];
			if(layoutUpgradeHandler != null)
				layoutUpgradeHandler(this, e);
		}

		/// <summary>
		/// Raises the BeforeLoadLayout event.
		/// </summary>
		/// <param name="e">A LayoutAllowEventArgs object that contains the event data.</param>
		protected internal virtual void RaiseBeforeLoadLayout(LayoutAllowEventArgs e) {
			LayoutAllowEventHandler beforeLoadLayoutHandler = (LayoutAllowEventHandler)Events[beforeLoadLayout];
			if(beforeLoadLayoutHandler != null)
				beforeLoadLayoutHandler(this, e);
		}
		#endregion

		/// <summary>
		/// The handler is told about the resize before the base class raises Resize, so its state
		/// is updated before Resize subscribers run.
		/// </summary>
		protected override void OnResize(EventArgs e) {
			Handler.OnResize();
			base.OnResize(e);
		}
	}
}
