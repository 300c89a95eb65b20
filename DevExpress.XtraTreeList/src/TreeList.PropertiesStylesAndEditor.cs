/*
 * Holds the TreeList properties that clamp, store and react to scroll, focus, data-position and
 * layout values, the handlers that rebuild view info when appearances or styles change, and the
 * in-place editor lifecycle. Most setters ignore an unchanged value and then call LayoutChanged or
 * a Refresh method, so the cached layout in viewInfo matches the new state. ShowEditor resolves
 * the focused row and cell and calls ActivateEditor. PostEditor writes the editor value into Data
 * and redraws that cell, and HideEditorCore deactivates the editor. CloseEditor runs PostEditor
 * before HideEditor so a modified value is written while the editor is still active.
 */
using System;
using DevExpress.XtraEditors.Container;
using DevExpress.XtraEditors.Controls;
using System.Windows.Forms;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Data.Common;
using DevExpress.XtraTreeList.Enumerators;
using DevExpress.XtraTreeList.Painter;
using DevExpress.XtraTreeList.ViewInfo;
using DevExpress.XtraTreeList.Helpers;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Nodes.Operations;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.DrawHelpers;
using DevExpress.XtraEditors;
using DevExpress.XtraTreeList.Data;
using DevExpress.XtraPrinting;
using DevExpress.XtraEditors.Repository;
using DevExpress.Utils.Menu;
using DevExpress.XtraTreeList.Localization;
using DevExpress.XtraTreeList.Handler;
using DevExpress.XtraTreeList.Registrator;
using System.Security.Permissions;
using DevExpress.XtraTreeList.Blending;
using DevExpress.XtraTreeList.Scrolling;
using System.ComponentModel.Design;
using DevExpress.Utils.Design;
using DevExpress.Utils.About;
using System.Collections.Generic;
using DevExpress.LookAndFeel;
using DevExpress.Utils;
using DevExpress.Utils.Paint;
using DevExpress.Utils.Serializing;
using System.Drawing.Drawing2D;

namespace DevExpress.XtraTreeList {
	public partial class TreeList : DevExpress.XtraEditors.Container.EditorContainer, IXtraSerializable, IPrintable, INavigatableControl, IToolTipControlClient, IAppearanceOwner, ISupportLookAndFeel {
		#region Scroll properties
		/// <summary>
		/// Assigning the current value does nothing. A change triggers LayoutChanged, and
		/// IsNeededHScrollBar reads this value to choose Never, Always or an automatic width test.
		/// </summary>
		[DefaultValue(ScrollVisibility.Auto), Category("Layout"), Localizable(true), XtraSerializableProperty]
		public ScrollVisibility HorzScrollVisibility {
			get { return horzScrollVisibility; } 
			set {
				if(HorzScrollVisibility == value) return;
				horzScrollVisibility = value;
				LayoutChanged();
			}
		}
		[XtraSerializableProperty, Category("Behavior"), DefaultValue(3)]
		public int HorzScrollStep {
			get { return horzScrollStep; }
			set {
				// The step is clamped to 1..100 before comparison, so 0 becomes 1 and 250 becomes
				// 100, and an out-of-range value that clamps to the current step causes no
				// relayout.
				value = Math.Min(100, Math.Max(value, 1));
				if(HorzScrollStep == value) return;
					
				horzScrollStep = value;
				LayoutChanged();
			}
		}
		/// <summary>
		/// Vertical counterpart of HorzScrollVisibility, read by IsNeededVScrollBar.
		/// </summary>
		[XtraSerializableProperty, DefaultValue(ScrollVisibility.Auto), Category("Layout"), Localizable(true)]
		public ScrollVisibility VertScrollVisibility {
			get { return vertScrollVisibility; } 
			set {
				if(VertScrollVisibility == value) return;
				vertScrollVisibility = value;
				LayoutChanged();
			}
		}
		#endregion Scroll properties

		#region Sorting
		[Browsable(false)]
		public int SortedColumnCount {
			get {
				// When lockSort is zero the SortedColumns list is used. Otherwise columns are
				// counted directly, so columns sorted Ascending, None and Descending give 2.
				if(lockSort == 0) return SortedColumns.Count;
				int res = 0;
				foreach(TreeListColumn column in Columns)
					if(column.SortOrder != SortOrder.None) res ++;
				return res;
			}
		}
		#endregion Sorting
		#region VisibleNodes
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public TreeListNode FocusedNode {
			get { 
				// A null cached node with a valid FocusedRowIndex is resolved by visible index and
				// cached. The setter calls SetFocusedNode only when the node differs from the
				// current one.
				if(focusedNode == null && FocusedRowIndex != -1) focusedNode = GetNodeByVisibleIndex(FocusedRowIndex);
				return focusedNode; 
			}
			set {
				if(FocusedNode != value) SetFocusedNode(value);
			}
		}
		#endregion VisibleNodes
		#region CustomizationForm
		/// <summary>
		/// The designer serializer writes CustomizationFormBounds only when this returns true, so
		/// an empty rectangle is not persisted.
		/// </summary>
		bool ShouldSerializeCustomizationFormBounds() { 
			return CustomizationFormBounds != Rectangle.Empty; 
		}
		[XtraSerializableProperty, Browsable(false)]
		public Rectangle CustomizationFormBounds {
			get { return customizationFormBounds; }
			set {
				// The value is normalized by CheckCustomizationFormBounds before the comparison.
				// An open customization form is moved only when the stored rectangle is not empty.
				value = TreeListCustomizationForm.CheckCustomizationFormBounds(value);
				if(CustomizationFormBounds == value) return;
				customizationFormBounds = value;
				if(CustomizationForm != null && !value.IsEmpty)
					CustomizationForm.Bounds = CustomizationFormBounds;
			}
		}
		#endregion CustomizationForm
		#region Data
		protected internal TreeListData Data {
			get { return data; }
			set {
				// Replacing Data disposes the previous instance first, so the TreeList owns
				// whatever TreeListData it holds.
				if(Data != null) Data.Dispose();
				data = value;
			}
		}
		protected CurrencyManager CurrencyManager {
			get { return currencyManager; }
			set {
				// The handlers are detached from the old manager before the new one is attached,
				// so a replaced manager no longer drives the tree. The equality check keeps the
				// same manager from being subscribed twice.
				if(CurrencyManager == value) return;
				if(CurrencyManager != null) {
					CurrencyManager.PositionChanged -= new EventHandler(CurrencyManager_PositionChanged); 
					CurrencyManager.ItemChanged -= new ItemChangedEventHandler(CurrencyManager_ItemChanged);
				}
				currencyManager = value;
				if(CurrencyManager != null) {
					CurrencyManager.PositionChanged += new EventHandler(CurrencyManager_PositionChanged);
					CurrencyManager.ItemChanged += new ItemChangedEventHandler(CurrencyManager_ItemChanged);
				}
			}
		}
		protected int Position {
			get {
				// Returns -1 with no manager. The setter clamps into -1..Count-1, so with 5 items
				// a value of 9 becomes 4, and with an empty list every value becomes -1.
				if(CurrencyManager == null) return -1;
				return CurrencyManager.Position;
			}
			set {
				if(CurrencyManager == null) return;
				if(value < -1) value = -1;
				if(value > CurrencyManager.List.Count - 1) value = CurrencyManager.List.Count - 1;
				CurrencyManager.Position = value;
			}
		}
		#endregion Data
		#region Scrolling Info
		internal DevExpress.XtraTreeList.Scrolling.ScrollInfo ScrollInfo { get { return scrollInfo; } }
		#endregion Scrolling Info

		/// <summary>
		/// True only while a printer exists and its isPrinting flag is set.
		/// </summary>
		internal bool IsCellPrinting { get { return printer != null && printer.isPrinting; } }

		#region HasFocus
		[Browsable(false)]
		public virtual bool HasFocus { 
			get {
				// Focus counts as held if the control contains it or the internal focus lock is
				// nonzero. Otherwise it counts only when an active editor reports that it contains
				// focus.
				if(ContainsFocus || ContainerHelper.InternalFocusLock != 0) return true;
				return ActiveEditor != null && ActiveEditor.EditorContainsFocus;
			}
		}
		#endregion
		#region LeftCoord && TopVisibleNodeIndex
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int LeftCoord {
			get { return leftCoord; }
			set { 
				// Clamped to 0..ColumnTotalWidth, upper bound first, so a negative total width
				// still ends at 0. DoLeftCoordChanged runs only on an actual change.
				if(value > viewInfo.ViewRects.ColumnTotalWidth) value = viewInfo.ViewRects.ColumnTotalWidth;
				if(value < 0) value = 0;
				if(LeftCoord != value) {
					leftCoord = value;
					DoLeftCoordChanged();
				}
			}
		}
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int TopVisibleNodeIndex {
			get { return topVisibleNodeIndex; }
			set { 
				// Clamped to 0..RowCount-1. With RowCount 0 the first step gives -1 and the second
				// raises it to 0.
				if(value >= RowCount) value = RowCount - 1;
				if(value < 0) value = 0;
				if(value == TopVisibleNodeIndex) return;
				InternalSetTopVisibleNodeIndex(value);
			}
		}
		#endregion
		#region VisibleNodesCount
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int VisibleNodesCount { get { return RowCount; } }
		#endregion
		#region AllNodesCount
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public int AllNodesCount {
			get { 
				// A cached count below the root Nodes.Count is treated as stale and recomputed
				// with CalcAllNodesCount. A value at or above it is returned without recounting.
				if(allNodesCount < Nodes.Count) allNodesCount = CalcAllNodesCount();
				return allNodesCount; 
			}
		}
		#endregion AllNodesCount
		#region LayoutVersion
		[Category("Data"), DefaultValue("")]
		public virtual string LayoutVersion {
			get { return layoutVersion; }
			set {
				// Null is stored as an empty string, matching DefaultValue(""), so a null
				// assignment is not serialized as a change.
				if(value == null) value = string.Empty;
				layoutVersion = value;
			}
		}
		#endregion LayoutVersion

		#region Handler && painting
		protected DevExpress.XtraTreeList.Handler.TreeListHandler Handler { get { return handler; } }
		#endregion Handler && painting

		#region FocusedRowIndex & FocusedCellIndex
		protected internal virtual int FocusedRowIndex {
			get { return focusedRowIndex; }
			set {
				// Clamped to -1..RowCount-1, where -1 means no focused row. With RowCount 0 every
				// value becomes -1.
				if(value < -1) value = -1;
				if(value >= RowCount) value = RowCount - 1;
				if(value == FocusedRowIndex) return;
				InternalSetFocusedRowIndex(value);
			}
		}
		protected internal virtual RowInfo FocusedRow {
			get {
				RowInfo res = null;
				// Maps the absolute row index to the laid-out rows. For example, focused row 12
				// with top row 10 gives Rows[2]. The result is null when the focused row is
				// scrolled out of view.
				int index = FocusedRowIndex - TopVisibleNodeIndex;
				if(index > -1 && index < viewInfo.RowsInfo.Rows.Count)
					res = viewInfo.RowsInfo.Rows[index] as RowInfo;
				return res;
			}
		}
		protected internal virtual int FocusedCellIndex {
			get { return focusedCellIndex; }
			set {
				// With AutoMoveRowFocus, moving past the last column wraps to the next row. For
				// example, with 4 visible columns on row 5 of 10, a value of 4 gives row 6 and
				// cell 0. Without it, the value is clamped to the last column.
				int fri = FocusedRowIndex;
				if(value >= VisibleColumns.Count) {
					if(OptionsBehavior.AutoMoveRowFocus) {
						fri = Math.Min(fri + 1, RowCount - 1);
						if(fri > FocusedRowIndex) value = 0;
					}
					else value = VisibleColumns.Count - 1;
				}
				// Moving before the first column wraps backwards. For example, a value of -1 on
				// row 5 gives row 4 and the last cell index, 3 for 4 columns.
				if(value < 0 && OptionsBehavior.AutoMoveRowFocus) {
					fri = Math.Max(fri - 1, 0);
					if(fri < FocusedRowIndex) value = VisibleColumns.Count - 1;
				}
				if(value == FocusedCellIndex) return;
				InternalSetFocusedCellIndex(value);
				// The cell index is applied before the row index, and the row setter clamps the
				// row again.
				FocusedRowIndex = Math.Min(fri, RowCount - 1);
			}
		}
		#endregion
		#region PressedColumn
		protected internal virtual TreeListColumn PressedColumn {
			get { return pressedColumn; }
			set {
				if(PressedColumn == value) return;
				pressedColumn = value;
				// Rebuilds the column header info so the pressed and released states are redrawn.
				RefreshColumnsInfo();
			}
		}
		#endregion PressedColumn
		#region PressedNode
		protected internal virtual TreeListNode PressedNode {
			get { return pressedNode; }
			set { if(PressedNode == value) return; pressedNode = value; }
		}
		#endregion PressedNode
		#region SizeColumn
		protected internal virtual TreeListColumn SizedColumn {
			get { return sizedColumn; }
			set { if(SizedColumn == value) return; sizedColumn = value; }
		}
		#endregion SizeColumn
		#region IsAutoWidth
		protected internal bool IsAutoWidth { get { return OptionsView.AutoWidth; } }
		#endregion
		#region Container Helper
		protected internal TreeListContainerHelper ContainerHelper { get { return EditorHelper as TreeListContainerHelper; } }
		#endregion Container Helper

		#region Nodes & Columns

		#region Nodes
		[Category("Data"), Editor("DevExpress.XtraTreeList.Design.NodesEditor, DevExpress.XtraTreeList3.Design", typeof(System.Drawing.Design.UITypeEditor)),
		Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TreeListNodes Nodes {
			get { return nodes; }
		}
		#endregion Nodes
		#region Columns
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content), XtraSerializableProperty(true, true, true), Browsable(false)]
		public DevExpress.XtraTreeList.Columns.TreeListColumnCollection Columns {
			get { return columns; }
		}
		#endregion Columns
		
		#endregion Nodes & Columns
		#region ViewInfo
		[Browsable(false)]
		public DevExpress.XtraTreeList.ViewInfo.TreeListViewInfo ViewInfo { get { return viewInfo; } }
		#endregion View Info
		#region ClientSize

		protected int ClientWidth {
			get {
				// Excludes the vertical scrollbar when it is visible, and the border width. The
				// result is floored at 0.
				int res = ClientSize.Width - (scrollInfo.VScrollVisible ? scrollInfo.ScrollSize : 0);
				return Math.Max(0, res - ViewInfo.BorderSize.Width);
			}
		}
		protected int ClientHeight {
			get {
				int res = ClientSize.Height - (scrollInfo.HScrollVisible ? scrollInfo.ScrollSize : 0);
				return Math.Max(0, res - ViewInfo.BorderSize.Height);
			}
		}
		#endregion ClientSize
		#region IsNeededHScroll & IsNeededVScroll
		protected internal virtual bool IsNeededHScrollBar { 
			get { 
				if(HorzScrollVisibility == ScrollVisibility.Never) return false;
				if(HorzScrollVisibility == ScrollVisibility.Always) return true;
				// In AutoWidth mode columns shrink to fit, so a bar is needed only when the
				// minimum widths of all columns from index 0 exceed the client width minus the
				// indicator. Otherwise the total column width is compared.
				if(IsAutoWidth) return GetMinColumnsWidthRight(0, false) > ClientWidth - viewInfo.ViewRects.IndicatorWidth;
				return viewInfo.ViewRects.ColumnTotalWidth > ClientWidth;
			}
		}
		protected internal virtual bool IsNeededVScrollBar { 
			get {
				if(VertScrollVisibility == ScrollVisibility.Never) return false;
				if(VertScrollVisibility == ScrollVisibility.Always) return true;
				// The checks run in order: an empty tree needs no bar, and a scrolled top forces
				// one so the user can scroll back. Valid view info compares measured heights and
				// row counts. Otherwise the code estimates how many nodes fit below the top node
				// in the client height minus the column panel and footer.
				if(Nodes.Count == 0) return false;
				if(TopVisibleNodeIndex != 0) return true;
				if(ViewInfo.IsValid) 
					return viewInfo.ViewRects.RowsTotalHeight > viewInfo.ViewRects.Rows.Height || 
						RowCount > viewInfo.VisibleRowCount || !LowestRowFooterIsVisible;
				return VisibleNodesCount > ViewInfo.CalcVisibleNodeCount(
					GetNodeByVisibleIndex(TopVisibleNodeIndex), TopVisibleNodeIndex, ClientHeight - 
						ViewInfo.ColumnPanelHeight - ViewInfo.FooterPanelHeight);
			} 
		}
		#endregion IsNeededHScroll & IsNeededVScroll
		#region Preview
		internal bool PreviewColumnExists {
			get { return Columns[PreviewFieldName] != null; }
		}
		#endregion Preview
		#region LowestRowFooterIsVisible
		bool LowestRowFooterIsVisible {
			get {
				// True only when LowestRowFooterLines is zero. Otherwise IsNeededVScrollBar asks
				// for a bar.
				return LowestRowFooterLines == 0;
			}
		}
		#endregion LowestRowFooterIsVisible
		#region RowCount
		protected internal virtual int RowCount {
			get {
				// Uses the same stale-cache rule as AllNodesCount. The setter relayouts only on a
				// change.
				if(rowCount < Nodes.Count) rowCount = CalcRowCount();
				return rowCount;
			}
			set {
				if(rowCount != value) {
					rowCount = value;
					LayoutChanged();
				}
			}
		}
		#endregion

		protected override Size DefaultSize { get { return new Size(400, 200); } }
		/// <summary>
		/// True while loading or before initialization completes. TreeLineStyle uses it to defer
		/// rebuilding the line brush.
		/// </summary>
		protected internal bool IsIniting { get { return IsLoading || !IsInitialized; } }

		protected virtual bool CanForceLoadNodes { get { return Nodes.Count == 0; } }

		bool CanUseTab { get { return OptionsBehavior.UseTabKey; } }

		[Browsable(false)]
		public virtual bool IsDesignMode { get { return base.DesignMode; } }
		
		/// <summary>
		/// The cached paint appearance, restore flag, footer rectangles and auto row heights are
		/// invalidated before FitColumns and LayoutChanged, so the new layout is not measured with
		/// values cached under the old appearance.
		/// </summary>
		void OnAppearanceChanged(object sender, EventArgs e) {
			this.FireChanged();
			viewInfo.SetAppearanceDirty();
			viewInfo.RC.NeedsRestore = true;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;			
			autoHeights.Clear();
			FitColumns(); 
			LayoutChanged();
			RefreshCustomizationForm();
		}
		protected virtual TreeListViewStylesInfo CreateViewStylesInfo() {
			return new TreeListViewStylesInfo(this);
		}
		void OnStyleCollectionChanged(object sender, CollectionChangeEventArgs e) {
			ViewStyle style = e.Element as ViewStyle;
			if(style == null) return;
			// Each style stays wired to OnStyleChanged only while it is in the collection.
			// Elements that are not ViewStyle are ignored, and other actions neither attach nor
			// detach a handler.
			if(e.Action == CollectionChangeAction.Add) style.Changed += new EventHandler(OnStyleChanged);
			else if(e.Action == CollectionChangeAction.Remove) style.Changed -= new EventHandler(OnStyleChanged);
			viewInfo.RC.NeedsRestore = true;
			FireChanged();
		}
		protected virtual void OnCheckIsNeedSerializeStyle(object sender, CheckIsNeedSerializeStyleEventArgs e) {
			// Only styles that cannot be deleted are excluded from serialization. A null or
			// deletable style leaves NeedSerialize as it was.
			if(e.Style == null || e.Style.CanDelete) return;
			e.NeedSerialize = false;
		}
		void OnStyleChanged(object sender, EventArgs e) {
			FireChanged();
			viewInfo.RC.NeedsRestore = true;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
			autoHeights.Clear();
			LayoutChanged();
			RefreshCustomizationForm();
		}
		public void FireChanged() {
			// Passes the loading and design-mode flags and the change service to DesignHelper. The
			// `as` cast yields null when no IComponentChangeService is available.
			DesignHelper.FireChanged(this, IsLoading, IsDesignMode, GetService(typeof(IComponentChangeService)) as IComponentChangeService);
		}

		LineStyle treeLineStyle = LineStyle.Percent50;
		[Category("Appearance"), XtraSerializableProperty, DefaultValue(LineStyle.Percent50)]
		public LineStyle TreeLineStyle {
			get { return treeLineStyle; }
			set {
				if(treeLineStyle == value) return;
				treeLineStyle = value;
				// While initializing, the line brush is not rebuilt, but RefreshRowsInfo still
				// runs.
				if(!IsIniting)
					viewInfo.LineBrushChanged(treeLineStyle, ViewInfo.PaintAppearance.TreeLine);
				RefreshRowsInfo();
			}
		}
		#region AppearancePart


		#region Appearance
		void ResetAppearance() { Appearance.Reset();}
		[Category("Appearance"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TreeListAppearanceCollection Appearance {
			get { return appearance; }
		}
		#endregion Appearance
		#region AppearancePrint

		void ResetAppearancePrint() { AppearancePrint.Reset(); }
		[Category("Printing"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public TreeListPrintAppearanceCollection AppearancePrint
		{
			// The print appearances, like PrintStyles, live on the printer object rather than on
			// the TreeList.
			get { return printer.Appearance; }
		}
		#endregion Appearance print

		#region Styles
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public ViewStyleHashtable Styles { get { return styles; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public ViewStyleHashtable PrintStyles { get { return printer.Styles; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]
		public StyleHashTable ViewStyles { get { return viewStyles; } }
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never), Obsolete]
		public TreeListViewStylesInfo ViewStylesInfo { get { return viewStylesInfo; } }
		[Obsolete]
		public ViewStyle GetStyleByName(string name) { return GetStyleByNameCore(name); }
		/// <summary>
		/// Never returns null. An unknown name gets a fresh AppearanceObject, and each call wraps
		/// its result in a new ViewStyleExAppearance, so ConvertAppearance can use it directly.
		/// </summary>
		internal ViewStyle GetStyleByNameCore(string name) {
			AppearanceObject res = Appearance.GetAppearance(name);
			if(res == null) res = new AppearanceObject();
			return new ViewStyleExAppearance(res);
		}
		
		internal void FillViewStyles(Hashtable viewStyles) {
			// Skipped while loading, which leaves the table unchanged. Otherwise the table is
			// cleared and refilled with each default style name mapped to itself.
			if(IsLoading) return;
			viewStyles.Clear();
			for(int i = 0; i < AppearanceName.DefaultStyleNames.Length; i++)
				viewStyles.Add(AppearanceName.DefaultStyleNames[i], AppearanceName.DefaultStyleNames[i]);
		}
		public void RestoreDefaultStyles() {
			if(IsLoading) return;
			// EndUpdate sits in finally, so the batch of style changes ends the update lock even
			// if registration throws.
			BeginUpdate();
			try {
				RegisterDefaultStyles(true);
			}
			finally {
				EndUpdate();
			}
		}
		internal void RegisterDefaultStyles(bool refresh) {
			// With refresh true, existing default styles are reinitialized and RC is marked for
			// restore. With false, AddStyle only creates missing styles.
			if(refresh) viewInfo.RC.NeedsRestore = true;
			for(int i = 0; i < AppearanceName.Defaults.Length; i++)
				AddStyle(AppearanceName.Defaults[i], refresh);
		}

		void CheckDefaultStylesLoaded() {
			for(int i = 0; i < AppearanceName.DefaultStyleNames.Length; i++) {
				// Default styles absent from the table are skipped. Present ones are marked
				// internal through SetStyleAsInternal.
				ViewStyle vs = styles[AppearanceName.DefaultStyleNames[i]];
				if(vs != null) vs.SetStyleAsInternal();
			}
		}
		protected virtual void ConvertStyles2Appearances() {
			BeginUpdate();
			try {
				// Converts the style table into Appearance, then each column's named style into
				// its AppearanceCell, all inside one update lock.
				AppearanceConverter.ConvertAppearances(styles, Appearance);
				foreach(TreeListColumn col in Columns)
					ConvertAppearance(col.StyleName, col.AppearanceCell, true);
			}
			finally {
				EndUpdate();
			}
		}
		protected void ConvertAppearance(string styleName, AppearanceObject destinationAppearance, bool checkStyleOptions) {
			// A null or empty style name leaves the destination appearance untouched.
			if(styleName == null || styleName == string.Empty) return;
			ViewStyle style = GetStyleByNameCore(styleName);
			AppearanceConverter.ConvertAppearance(style, destinationAppearance);
		}

		internal void AddStyle(StyleDefaults defaults, bool refresh) {
			ViewStyle vs;
			string name = defaults.Name;
			// An existing style is left as is unless refresh is set. A missing one is added with
			// GetType().Name as the second argument. In both changed cases InitStyle applies the
			// defaults.
			if(Styles.Contains(name)) {
				if(!refresh) return;
				vs = Styles[name];
			}
			else vs = Styles.Add(name, GetType().Name);
			AppearanceName.InitStyle(defaults, vs);
		}
		internal void OnViewStyleValueChanged(object val) {
			// Marks the paint state for restore and the footer rectangles for recalculation before
			// notifying the designer and relayouting.
			viewInfo.RC.NeedsRestore = true;
			viewInfo.SummaryFooterInfo.NeedsRecalcRects = true;
			FireChanged(); LayoutChanged();
		}
		#endregion Styles
		protected internal virtual void OnAppearancePrintChanged() {
			FireChanged();
		}
		#endregion AppearancePart

		#region Blending
		internal XtraTreeListBlending Blending { get { return blending; } set { blending = value; } }
		internal bool CanUpdatePaintAppearanceBlending { get { return !DesignMode && Blending != null && Blending.Enabled; } }
		#endregion
		#region Editors

		#region ActiveEditor
		[Browsable(false)]
		public BaseEdit ActiveEditor { get { return ContainerHelper.ActiveEditor; } }
		#endregion ActiveEditor
		#region EditingValue
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual object EditingValue {
			get { return ActiveEditor == null ? null : ActiveEditor.EditValue; }
			set { if(ActiveEditor != null) ActiveEditor.EditValue = value; }
		}
		#endregion EditingValue
		#region Close Editor
		public virtual void CloseEditor() {
			// Posting first writes a modified value while the editor is still active. Hiding then
			// tears the editor down.
			PostEditor();
			HideEditor();
		}
		public virtual void HideEditor() { HideEditorCore(true); }
		protected virtual void HideEditorCore(bool setFocus) { 
			// Does nothing without an active editor. Otherwise it updates the indicator image,
			// returns the handler to Regular, updates the navigator buttons and raises
			// HiddenEditor.
			if(ActiveEditor == null) return;
			ContainerHelper.DeactivateEditor(setFocus);
			UpdateRowIndicatorImage(FocusedRow);
			Handler.SetControlState(TreeListState.Regular);
			navigationHelper.UpdateButtons();
			RaiseHiddenEditor();
		}
		#endregion close editor
		#region Post Editor
		public virtual void PostEditor() {
			// Requires a focused node and a modified editor that passes validation. The Posting
			// flag is set during the write and cleared in finally, even when SetValue throws.
			if(FocusedNode == null) return;
			if(ActiveEditor == null || !ActiveEditor.IsModified) return;
			object newValue = null;
			if(!ContainerHelper.ValidateEditor()) return;
			try {
				Data.DataHelper.Posting = true;
				newValue = EditingValue;
				// The last argument is true only on the first post for the focused node, because
				// isFocusedNodeDataModified is set right after. Later posts pass false.
				Data.SetValue(FocusedNode.Id, FocusedColumn, newValue, !IsFocusedNodeDataModified);
				isFocusedNodeDataModified = true;
				CellInfo cell = FocusedRow[FocusedColumn];
				ViewInfo.UpdateCell(cell, FocusedColumn, FocusedNode);
				Invalidate(cell.Bounds);
				RaiseCellValueChanged(new CellValueChangedEventArgs(FocusedColumn, FocusedNode, newValue));
			}
			catch(Exception ex) {
				// Any failure is wrapped as an EditorValueException and passed to ContainerHelper
				// with newValue, which is still null if reading EditingValue failed.
				if(!(ex is DevExpress.XtraEditors.Controls.EditorValueException))
					ex = new EditorValueException(ex, ex.Message);
				ContainerHelper.OnInvalidValueException(ex, newValue);
			}
			finally { 
				Data.DataHelper.Posting = false; 
			}
		}
		#endregion Post Editor
		#region Show Editor
		public virtual void ShowEditor() { 
			if(!CanShowEditor) return;
			// Scrolls the focused column into view before reading FocusedRow. It stops if the
			// focused row is not laid out or has no cell for the column.
			MakeColumnVisible(viewInfo.ColumnsInfo[FocusedColumn]);
			RowInfo ri = FocusedRow;
			if(ri == null) return;
			CellInfo cell = ri[FocusedColumn];
			if(cell == null) return;
			ActivateEditor(cell);
		}
		void ActivateEditor(CellInfo cell) {
			if(cell == null) return;
			// The editor bounds are the cell's value rectangle clipped to the rows area.
			// Activation is skipped when the clipped width is zero or less and the clipped height
			// differs from RowHeight.
			Rectangle rect = Rectangle.Intersect(cell.CellValueRect, viewInfo.ViewRects.Rows);
			if(rect.Width <= 0 && rect.Height != viewInfo.RowHeight) return;
			ViewInfo.UpdateRowCellPaintAppearance(cell);
			AppearanceObject editorAppearance = new AppearanceObject();
			// The editor appearance combines FocusedCell and Row and takes the cell's painted
			// horizontal alignment, so editor text keeps the cell's alignment.
			AppearanceHelper.Combine(editorAppearance, ViewInfo.PaintAppearance.FocusedCell, ViewInfo.PaintAppearance.Row);
			editorAppearance.TextOptions.HAlignment = cell.PaintAppearance.HAlignment;
			// The editor is read-only if either the column or the repository item is read-only. It
			// starts with the cell's displayed value and error icon text.
			ContainerHelper.ActivateEditor(cell.Item, new UpdateEditorInfoArgs(cell.ColumnInfo.Column.ReadOnly || cell.Item.ReadOnly, 
						rect, editorAppearance, cell.EditorViewInfo.EditValue, ElementsLookAndFeel, cell.EditorViewInfo.ErrorIconText));
			Handler.SetControlState(TreeListState.Editing);
			UpdateRowIndicatorImage(cell.RowInfo);
			navigationHelper.UpdateButtons();
			RaiseShownEditor();
		}
		protected internal virtual void OnActiveEditor_ValueChanging(object sender, ChangingEventArgs e) {
			RaiseCellValueChanging(new CellValueChangedEventArgs(FocusedColumn, FocusedNode, e.NewValue));
		}
		protected internal virtual void OnActiveEditor_GotFocus(object sender, EventArgs e) {
			// Focus changes made while the internal focus lock is held are ignored.
			if(ContainerHelper.InternalFocusLock != 0) return;
			RefreshRowsInfo();
		}
		protected internal virtual void OnActiveEditor_LostFocus(object sender, EventArgs e) {
			if(ContainerHelper.InternalFocusLock != 0) return;
			// Nothing happens while focus stays inside the editor. With CloseEditorOnLostFocus,
			// the value is posted only if focus left the whole control, and a HideException keeps
			// the editor open. The editor then hides without refocusing the tree.
			if(ActiveEditor != null && ActiveEditor.EditorContainsFocus) return;
			if(OptionsBehavior.CloseEditorOnLostFocus) {
				if(!HasFocus && ActiveEditor.IsModified) {
					try { PostEditor();
					}
					catch(HideException) { return; }
				}
				HideEditorCore(false);
			}
			// In multi-select mode all rows are refreshed. Otherwise only the focused row's
			// rectangle is invalidated after its active state is updated.
			if(OptionsSelection.MultiSelect) {
				RefreshRowsInfo(); return;
			}
			Rectangle rect = viewInfo.SetFocusedRowActive(FocusedRowIndex, HasFocus);
			Invalidate(rect);
		}
		void UpdateRowIndicatorImage(RowInfo ri) {
			if(ri == null) return;
			// The indicator area is invalidated only when the computed image index differs from
			// the current one.
			int index = ViewInfo.GetRowIndicatorImageIndex(ri);
			if(ri.IndicatorImageIndex != index) {
				ri.IndicatorImageIndex = index;
				Invalidate(ri.IndicatorBounds);
			}
		}

		internal RepositoryItem InternalGetCustomNodeCellEdit(TreeListColumn column, TreeListNode node) {
			// The handlers of the GetCustomNodeCellEdit event receive the default item and may
			// replace it through the ref argument.
			RepositoryItem item = GetColumnEdit(column);
			RaiseGetCustomNodeCellEdit(new GetCustomNodeCellEditEventArgs(column, node, item), ref item);
			return item;
		}
		protected virtual RepositoryItem GetColumnEdit(TreeListColumn column) {
			// A column's own ColumnEdit takes precedence. Otherwise the default repository
			// supplies an item for the column's ColumnType.
			if(column.ColumnEdit != null) return column.ColumnEdit;
			return ContainerHelper.DefaultRepository.GetRepositoryItem(column.ColumnType);
		}
		#endregion Show Editor
		internal AppearanceObject InternalGetCustomNodeCellStyle(TreeListColumn column, TreeListNode node, AppearanceObject appearance) {
			// The event arguments carry the computed appearance, and the raise method returns the
			// appearance to paint with.
			return RaiseGetCustomNodeCellStyle(new GetCustomNodeCellStyleEventArgs(column, node, appearance));
		}
		#endregion editors
	}
}
