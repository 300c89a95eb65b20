/*
 * Holds the layout state a tree list view computes and then paints from: shared brushes and sizes,
 * the region rectangles of the control, per-column header state, per-row and per-cell geometry,
 * summary and row footers, indent areas and tooltip identity. RowsInfo and ColumnsInfo own lists
 * of RowInfo and ColumnInfo entries, each RowInfo owns its CellInfo list, and each CellInfo pairs
 * a ColumnInfo with a RowInfo and wraps an editor view info that supplies its bounds. Marking a
 * row dirty also marks all its cells dirty. Lookups by node or column are linear scans comparing
 * by reference.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Nodes;

namespace DevExpress.XtraTreeList.ViewInfo {
	/// <summary>
	/// Holds resources shared by the view: the tree line brush, which this object creates and
	/// disposes, plus image sizes and panel heights that all start at zero. NeedsRestore starts
	/// true.
	/// </summary>
	public class ResourceInfo : IDisposable {
		public bool NeedsRestore;
		private Brush treeLineBrush;
		public Brush ControlBackBrush;
		public Size StateImageSize 	 = Size.Empty;
		public Size SelectImageSize  = Size.Empty;
		public Size ColumnImageSize  = Size.Empty;
		public Size PlusMinusButtonSize = Size.Empty;
		internal int minRowHeight, rowHeight, previewRowHeight, columnPanelHeight,
						indicatorWidth, footerPanelHeight, groupFooterHeight, groupFooterCellHeight;
		internal int hlw , vlw ;
		TreeListViewInfo viewInfo;
		public ResourceInfo(TreeListViewInfo viewInfo) {
			this.viewInfo = viewInfo;
			NeedsRestore = true;
			this.treeLineBrush = null;
			this.ControlBackBrush = null;
			this.minRowHeight = this.rowHeight = this.previewRowHeight = this.columnPanelHeight = 
				this.footerPanelHeight = this.groupFooterHeight = this.groupFooterCellHeight = this.indicatorWidth = 0;
			this.hlw = this.vlw = 0;
		}

		public virtual void Dispose() {
			DestroyLineBrush();
		}
		/// <summary>
		/// Builds a new appearance object on each call by combining the given array through
		/// AppearanceHelper.Combine.
		/// </summary>
		internal DevExpress.Utils.AppearanceObject CreateAppearance(DevExpress.Utils.AppearanceObject[] combine) {
			DevExpress.Utils.AppearanceObject res = new DevExpress.Utils.AppearanceObject();
			AppearanceHelper.Combine(res, combine);
			return res;
		}
		/// <summary>
		/// Disposes any previous brush before building the new one, so repeated calls do not leave
		/// earlier brushes undisposed.
		/// </summary>
		public virtual void CreateLineBrush(DevExpress.Utils.AppearanceObject vs, LineStyle style) {
			DestroyLineBrush();
			this.treeLineBrush = GetTreeLineBrush(vs, style);
		}

		/// <summary>
		/// Solid and None are tested before the cast because their numeric values would otherwise
		/// be read as hatch patterns. Every other style is cast to HatchStyle, with the appearance
		/// BackColor as foreground and Color.Empty as background. Each call returns a new brush
		/// that the caller must dispose.
		/// </summary>
		protected internal virtual Brush GetTreeLineBrush(DevExpress.Utils.AppearanceObject foreAppearance, LineStyle lineStyle) {
			if(lineStyle == LineStyle.Solid) 
				return new SolidBrush(foreAppearance.BackColor);
			if(lineStyle == LineStyle.None) 
				return new SolidBrush(Color.Empty);
			return new HatchBrush((HatchStyle)lineStyle, foreAppearance.BackColor, Color.Empty);
		}

		/// <summary>
		/// Returns early when no brush exists, so after the first call further calls do nothing.
		/// </summary>
		protected virtual void DestroyLineBrush() {
			if(this.TreeLineBrush == null) return;
			this.treeLineBrush.Dispose();
			this.treeLineBrush = null;
		}

		public Brush TreeLineBrush { get { return treeLineBrush; }}
	}

	public partial class ViewRects {
		public Rectangle ClipRectangle,
			Window,	// allocated for control (this is TreeList.Bounds)
			Client, 	// this is Window without border
			ColumnPanel, // this is column panel rect 
			Rows,	 // this is rows rect
			Footer, // this is footer panel rect
			EmptyRows, // this is part of control that is under the last visible row
			EmptyBehindColumn, // this is part of control that is right to the last visible column
			BeyondScrollSquare; // the empty square between VScrollBar and HScrollBar
		public int ColumnTotalWidth, // sum of all visible column width
			IndicatorWidth, // represent the Level indicator width
			LevelWidth,  // the width of treelines
			RowsTotalHeight; // sum of all rows height
		public int MaxIndents; // maximum visible level count
		public Size SortShapeSize;
		/// <summary>
		/// Resets Client first and then copies that empty rectangle into every other region.
		/// LevelWidth goes back to 18 rather than 0, while MaxIndents and SortShapeSize keep their
		/// values.
		/// </summary>
		public virtual void Clear() {
			Client = Rectangle.Empty;
			ClipRectangle = Window =  EmptyRows = ColumnPanel = Rows  = 
				Footer = EmptyBehindColumn = BeyondScrollSquare = Client;
			ColumnTotalWidth	= 0;
			IndicatorWidth		= 0;
			LevelWidth			= 18; 
			RowsTotalHeight		= 0;
		}

		/// <summary>
		/// A header counts as visible only if it lies wholly inside the column panel minus the
		/// indicator strip on its left. Example: a panel at X 0, width 300, with indicator 20 gives
		/// a strip from X 20, width 280, so a header starting at X 10 is not contained.
		/// </summary>
		public bool IsColumnRectVisible(Rectangle bounds) {
			Rectangle columnClientBounds = new Rectangle(ColumnPanel.Left + IndicatorWidth,
				ColumnPanel.Top, ColumnPanel.Width - IndicatorWidth, ColumnPanel.Height);
			return columnClientBounds.Contains(bounds);
		}

		/// <summary>
		/// Yields Rectangle.Empty when neither the area below the last row nor the area right of
		/// the last column has any extent.
		/// </summary>
		public Rectangle EmptyUnionArea { get { return IsEmptyVisible ?
									GetUnionRectangle() : Rectangle.Empty; }}
		bool IsEmptyVisible { get { return EmptyRows.Height != 0 || EmptyBehindColumn.Width != 0; } }
		/// <summary>
		/// The indicator strip sits at the rows' top-left corner, IndicatorWidth wide and as tall
		/// as the rows area.
		/// </summary>
		public Rectangle IndicatorBounds { get { return new Rectangle(Rows.Location, new Size(IndicatorWidth, Rows.Height)); } }
	}

	#region ColumnsInfo
	public class ColumnsInfo {
		public ArrayList Columns, CellWidthes;
		/// <summary>
		/// Linear scan comparing by reference; a null column or no match gives null.
		/// </summary>
		public ColumnInfo this[TreeListColumn col] {
			get {
				if(col == null) return null;
				foreach(ColumnInfo ci in Columns) {
					if(ci.Column == col) return ci;
				}
				return null;
			}
		}
		public ColumnsInfo() {
			this.Columns = new ArrayList();
			CellWidthes = new ArrayList();
		}
		/// <summary>
		/// Counts only entries of type Column, so button and blank entries are excluded; it is
		/// recomputed on each read.
		/// </summary>
		public int ColumnsCount { 
			get { 
				int i = 0; 
				foreach(ColumnInfo ci in Columns) {
					if(ci.Type == ColumnInfo.ColumnInfoType.Column) 
						i++;
				}
				return i;
			}
		}
	}

	/// <summary>
	/// Header paint state for one column. Pressed and MouseOver map onto separate bits of the
	/// inherited State, so each can be set independently.
	/// </summary>
	public class ColumnInfo : HeaderObjectInfoArgs {
		private TreeListColumn column;
		private ColumnInfoType type;
		HorzAlignment defaultCellTextAlignment;
		public enum ColumnInfoType { Column, ColumnButton, ColumnBlank }
		public ColumnInfo(TreeListColumn column) {
			this.column = column;
			// A null column gives an empty caption.
			this.Caption		= (Column == null ? string.Empty : Column.Caption);
			type				= ColumnInfoType.Column;
			defaultCellTextAlignment = HorzAlignment.Near;
		}
		public bool Pressed {
			get { return IsSetState(ObjectState.Pressed);}
			set {
				// Skips the state write when the value is already current.
				if(Pressed == value) return;
				SetState(ObjectState.Pressed, value);
			}
		}
		public bool MouseOver {
			get { return IsSetState(ObjectState.Hot);}
			set {
				if(MouseOver == value) return;
				SetState(ObjectState.Hot, value);
			}
		}
		/// <summary>
		/// True when any bit of objectState is present in State.
		/// </summary>
		bool IsSetState(ObjectState objectState) { return (base.State & objectState) != ObjectState.Normal; }
		/// <summary>
		/// Sets or clears only the given bits, leaving the others as they were; for example, Hot
		/// stays set while Pressed changes.
		/// </summary>
		void SetState(ObjectState objectState, bool check) {
			if(check)
				base.State |= objectState;
			else
				base.State &= ~objectState;
		}

		public TreeListColumn Column { get { return column; } }
		public TreeList TreeList { get { return Column.TreeList; }}
		/// <summary>
		/// Takes the bounds of the first inner element; with no inner elements the rectangle is
		/// empty.
		/// </summary>
		public Rectangle SortShapeRect { get { return InnerElements.Count != 0 ? InnerElements[0].ElementInfo.Bounds : Rectangle.Empty;}}
		public ColumnInfoType Type { 
			get { return type; } 
			set { type = value; }
		}
		public HorzAlignment DefaultCellTextAlignment {
			get { return defaultCellTextAlignment; }
			set { defaultCellTextAlignment = value; }
		}
	}
	#endregion ColumnsInfo


	#region RowsInfo
	/// <summary>
	/// Rows and RowFooters hold RowInfo and RowFooterInfo entries. Clear empties both lists but
	/// leaves IncreaseVisibleRows unchanged.
	/// </summary>
	public class RowsInfo {
		public int IncreaseVisibleRows;
		public ArrayList Rows, RowFooters;
		
		public RowsInfo() {
			Rows = new ArrayList();
			RowFooters = new ArrayList();
			IncreaseVisibleRows = 0;
		}
		/// <summary>
		/// Recounted on every read by testing each row's Selected bit.
		/// </summary>
		public int SelectedCount { 
			get { 
				int count = 0;
				for(int i = 0; i < Rows.Count; i++) {
					RowInfo row = (RowInfo)Rows[i];
					if(row.Selected) count++;
				}
				return count;
			}
		}
		/// <summary>
		/// Linear scan by node reference; a null or absent node yields null.
		/// </summary>
		public RowInfo this[TreeListNode node] {
			get {
				if(node == null) return null;
				foreach(RowInfo ri in Rows) {
					if(ri.Node == node) return ri;
				}
				return null;
			}
		}
		public void Clear() {
			Rows.Clear();
			RowFooters.Clear();
		}
		/// <summary>
		/// Counts footers attached under rowAbove whose bottom edge passes bottomY. Example: two
		/// footers of rowAbove ending at 180 and 210, with bottomY 200, give 1.
		/// </summary>
		public int GetUnvisibleRowFooterLinesCount(RowInfo rowAbove, int bottomY) {
			int count = 0;
			foreach(RowFooterInfo ki in RowFooters) {
				if(ki.RowAbove == rowAbove) {
					if(ki.Bounds.Bottom > bottomY) count++;
				}
			}
			return count;
		}
	}

	/// <summary>
	/// Layout and paint state for one node row. It starts Dirty, with empty cell and line lists,
	/// its image indexes, VisibleIndex and NodeHeight at -1, and a fresh appearance of its own.
	/// </summary>
	public class RowInfo : StyleObjectInfoArgs {
		private TreeListNode node;
		private TreeNodeCellState rowState;
		private ArrayList cells, lines, floatLines;
		private bool fillImagesBackground, expanded, indentAsRowStyle, topMostIndicator;
		private int level; 
		private int indent;
		private int previewIndent;
		private int visibleIndex;
		private int indicatorImageIndex, stateImageIndex, selectImageIndex; 
		public Rectangle ButtonBounds = Rectangle.Empty;
		public Rectangle DataBounds = Rectangle.Empty;
		public Rectangle StateImageBounds = Rectangle.Empty;
		public Rectangle SelectImageBounds = Rectangle.Empty;
		public Rectangle PreviewBounds = Rectangle.Empty;
		public Rectangle IndicatorBounds = Rectangle.Empty;
		public Point StateImageLocation = Point.Empty;
		public Point SelectImageLocation = Point.Empty;	
		private IndentInfo indentInfo;
		RowFooterInfo lastFooter;
		int nodeHeight;
		string previewText, errorText;
		TreeListViewInfo viewInfo;
		public RowInfo(TreeListViewInfo viewInfo, TreeListNode node) {
			this.viewInfo = viewInfo;
			this.node = node;
			SetAppearance(new DevExpress.Utils.AppearanceObject());
			rowState = TreeNodeCellState.Dirty;
			cells = new ArrayList();
			lines = new ArrayList();
			floatLines = new ArrayList();
			indentInfo = new IndentInfo();
			fillImagesBackground = expanded = indentAsRowStyle = topMostIndicator = false;
			lastFooter = null;
			level = previewIndent = indent = 0;
			visibleIndex = indicatorImageIndex = stateImageIndex = selectImageIndex = -1;
			nodeHeight = -1;
			previewText = errorText = string.Empty;
		}
		public bool IsSamePaintBackground(AppearanceObject value) {
			return TreeListViewInfo.IsSamePaintBackground(this.PaintAppearance, value);
		}
		/// <summary>
		/// Widens DataBounds leftward over the indent when IndentAsRowStyle is set, and always
		/// takes the full row height. Example: Bounds.Left 10 and DataBounds at X 50, width 100,
		/// give X 10, width 140.
		/// </summary>
		public Rectangle GetFillBackgroundBounds() {
			Rectangle r = DataBounds;
			if(IndentAsRowStyle) {
				int add = DataBounds.Left - Bounds.Left;
				r.Width += add;
				r.X -= add;
			}
			r.Height = Bounds.Height;
			return r;
		}
		public AppearanceObject AppearancePreview { get { return viewInfo.PaintAppearance.Preview; } }
		public AppearanceObject AppearanceButton { get { return viewInfo.PaintAppearance.GroupButton; } }
		public AppearanceObject PaintAppearance { get { return Appearance; } }
		/// <summary>
		/// Marks the row and then each of its cells dirty, so both levels report Dirty.
		/// </summary>
		public void SetDirty() {
			this.RowState = TreeNodeCellState.Dirty;
			foreach(CellInfo ci in Cells) {
				ci.SetDirty();
			}
		}
		public bool FillImagesBackground { get { return fillImagesBackground; } set { fillImagesBackground = value; } }
		public bool Expanded { get { return expanded; } set { expanded = value; } }
		public bool IndentAsRowStyle { get { return indentAsRowStyle; } set { indentAsRowStyle = value; } }
		public bool TopMostIndicator { get { return topMostIndicator; } set { topMostIndicator = value; } }
		public int Level { get { return level; } set { level = value; } }
		public int Indent { get { return indent; } set { indent = value; } }
		public int PreviewIndent { get { return previewIndent; } set { previewIndent = value; } }
		public int VisibleIndex { get { return visibleIndex; } set { visibleIndex = value; } }
		public int IndicatorImageIndex { get { return indicatorImageIndex; } set { indicatorImageIndex = value; } }	
		public int StateImageIndex { get { return stateImageIndex; } set { stateImageIndex = value; } }
		public int SelectImageIndex { get { return selectImageIndex; } set { selectImageIndex = value; } }
		public int NodeHeight { set { nodeHeight = value; } get { return nodeHeight; }}
		public string PreviewText { get { return previewText; } set { previewText = value; } }
		public string ErrorText { get { return errorText; } set { errorText = value; } }
		public TreeNodeCellState RowState { get { return rowState; } set { rowState = value; }}
		public RowFooterInfo LastFooter { get { return lastFooter; } set { lastFooter = value; } }
		public ArrayList Cells { get { return cells; } }
		public ArrayList Lines { get { return lines; } }
		public ArrayList FloatLines { get { return floatLines; } }
		public IndentInfo IndentInfo { get { return indentInfo; } }
		public TreeListNode Node { get { return node; } }
		/// <summary>
		/// Tests only the Selected bit of RowState; other bits can be set alongside it.
		/// </summary>
		public bool Selected { get { return (RowState & TreeNodeCellState.Selected) != 0; } }
		/// <summary>
		/// Returns the first cell whose column matches by reference, or null. A null column matches
		/// a cell without ColumnInfo, because CellInfo.Column is null then.
		/// </summary>
		public CellInfo this[TreeListColumn col] {
			get {
				foreach(CellInfo ci in Cells) {
					if(ci.Column == col) return ci;
				}
				return null;
			}
		}
		public void AddLineInfo(int x, int y, int width, int height, DevExpress.Utils.AppearanceObject appearance) {
			Lines.Add(new LineInfo(x, y, width, height, appearance));
		}
		public void AddLineInfo(Rectangle r, DevExpress.Utils.AppearanceObject appearance) {
			Lines.Add(new LineInfo(r, appearance));
		}
		/// <summary>
		/// Keeps the location and width and replaces only the height.
		/// </summary>
		public void SetHeight(int h) {
			Bounds = new Rectangle(Bounds.Location, new Size(Bounds.Width, h));
		}
		
		// rect without treelines
		public Rectangle GetExcludeEmptyRect() {
			// A row whose Bounds equal IndicatorBounds is returned unchanged; otherwise the shared
			// helper trims Bounds using DataBounds.
			if(Bounds == IndicatorBounds)
				return Bounds;
			return TreeListViewInfo.GetExcludeEmptyRect(Bounds, DataBounds, IndentAsRowStyle);
		}
	}

	#region CellInfo
	/// <summary>
	/// One cell of a row: it links its ColumnInfo and RowInfo and wraps the editor view info that
	/// holds its value, format and bounds. CreateViewInfo must run before CalcViewInfo, Bounds,
	/// CellValueRect or Item, because they all read EditorViewInfo.
	/// </summary>
	public class CellInfo {
		private ColumnInfo columnInfo;
		private RowInfo rowInfo;
		private DevExpress.XtraEditors.ViewInfo.BaseEditViewInfo editorViewInfo;
		private DevExpress.Utils.AppearanceObject paintAppearance;
		private TreeNodeCellState state = TreeNodeCellState.Dirty;
		public CellInfo(ColumnInfo columnInfo, RowInfo rowInfo) {
			this.columnInfo = columnInfo;
			this.rowInfo = rowInfo;
			this.editorViewInfo = null;
			this.paintAppearance = new DevExpress.Utils.AppearanceObject();
		}

		/// <summary>
		/// Builds a detached cell with no row info, column info or paint appearance. The editor
		/// view info is created at once, receives the column's format unless its FormatType is
		/// None, and is loaded with the node's current value.
		/// </summary>
		protected internal CellInfo(TreeListColumn column, TreeListNode node) {
			this.columnInfo = null;
			this.rowInfo = null;
			this.paintAppearance = null;
			CreateViewInfo(column, node);
			if(column.Format.FormatType != DevExpress.Utils.FormatType.None)
				EditorViewInfo.Format.Assign(column.Format);
			EditorViewInfo.EditValue = column.TreeList.InternalGetNodeValue(node, column);
		}
		public void SetDirty() { this.State = TreeNodeCellState.Dirty;}
		public TreeNodeCellState State { get { return state;	} set { state = value;	} }
		public bool Focused { get { return (State & TreeNodeCellState.FocusedCell) != 0; } }
		public DevExpress.Utils.AppearanceObject PaintAppearance { get { return paintAppearance; } }
		public virtual void CreateViewInfo() {
			CreateViewInfo(this.ColumnInfo.Column, this.RowInfo.Node);
		}
		/// <summary>
		/// Asks the tree list for the repository item for this column and node, then puts its new
		/// view info in grid in-place mode.
		/// </summary>
		public virtual void CreateViewInfo(TreeListColumn column, TreeListNode node) {
			DevExpress.XtraEditors.Repository.RepositoryItem item = column.TreeList.InternalGetCustomNodeCellEdit(column, node);
			this.editorViewInfo = item.CreateViewInfo();
			this.editorViewInfo.InplaceType = DevExpress.XtraEditors.Controls.InplaceType.Grid;
		}
		/// <summary>
		/// Both short overloads lay out in CellValueRect, the editor's current bounds, and differ
		/// only in the point passed on.
		/// </summary>
		public void CalcViewInfo(Graphics g) { CalcViewInfo(g, Point.Empty, CellValueRect); }
		public void CalcViewInfo(Graphics g, Point pt) { CalcViewInfo(g, pt, CellValueRect); }
		public virtual void CalcViewInfo(Graphics g, Point pt, Rectangle bounds) {
			// The cell's appearance is pushed into the editor before its layout is computed.
			EditorViewInfo.PaintAppearance = PaintAppearance;
			EditorViewInfo.CalcViewInfo(g, System.Windows.Forms.MouseButtons.None, pt, bounds);
		}
		/// <summary>
		/// Only a Default horizontal alignment is replaced, with the column's
		/// DefaultCellTextAlignment; cells without a column keep Default.
		/// </summary>
		public void CheckHAlignment() {
			if(this.PaintAppearance.HAlignment == HorzAlignment.Default && Column != null) {
				this.PaintAppearance.TextOptions.HAlignment = Column.DefaultCellTextAlignment;
			}
		}

		/// <summary>
		/// Editor bounds grown by CellTextIndent on every side. Example: editor bounds at 10,5 with
		/// size 100x20 give 9,4 with size 102x22.
		/// </summary>
		public virtual Rectangle Bounds { get { return Rectangle.Inflate(EditorViewInfo.Bounds, CellTextIndent, CellTextIndent);}}
		public virtual Rectangle CellValueRect { get { return EditorViewInfo.Bounds;}}

		public virtual DevExpress.XtraEditors.Repository.RepositoryItem Item { get { return EditorViewInfo.Item; } }

		public DevExpress.XtraEditors.ViewInfo.BaseEditViewInfo EditorViewInfo { 
			get { return editorViewInfo; } 
			set { editorViewInfo = value; }
		}
		public ColumnInfo ColumnInfo { get { return columnInfo; } }
		public RowInfo RowInfo { get { return rowInfo; } }
		public TreeListColumn Column { get { return (ColumnInfo != null ? ColumnInfo.Column : null);}}
		public static int CellTextIndent { get { return 1;} }
	}
	#endregion CellInfo

	#endregion RowsInfo

	#region Footer

	/// <summary>
	/// Footer panel whose items are looked up by column reference; both recalc flags start true.
	/// </summary>
	public class SummaryFooterInfo : FooterPanelInfoArgs {
		public Rectangle ClientBounds;
		public ArrayList FooterItems;
		bool needsRecalcAll, needsRecalcRects;
		public FooterItem this[TreeListColumn column] {
			get {
				foreach(FooterItem item in FooterItems)
					if(item.Column == column) return item;
				return null;
			}
		}
		public SummaryFooterInfo() :base(null, 1, 0) {
			this.ClientBounds = Rectangle.Empty;
			this.FooterItems = new ArrayList();
			NeedsRecalcAll = NeedsRecalcRects = true;
		}

		/// <summary>
		/// Insets an item within its slot, using the vertical border as horizontal padding.
		/// Example: Bounds height 20 and ClientBounds height 14 give indent 3; pos 100 and width 80
		/// then give X 101 (indent / 2 truncates to 1) and width 77, at the client top and height.
		/// </summary>
		public virtual Rectangle GetItemBounds(int pos, int width) {
			int indent = (this.Bounds.Height - ClientBounds.Height) / 2;
			return new Rectangle(pos + indent / 2, ClientBounds.Top,
				width - indent, ClientBounds.Height);
		}
		public bool NeedsRecalcAll { get { return needsRecalcAll; } set { needsRecalcAll = value;	} }
		public bool NeedsRecalcRects { get { return needsRecalcRects; } set { needsRecalcRects = value;	} }
	}

	/// <summary>
	/// Footer tied to a node and to the RowInfo above it; RowsInfo.GetUnvisibleRowFooterLinesCount
	/// matches footers to rows by that reference.
	/// </summary>
	public class RowFooterInfo : SummaryFooterInfo {
		IndentInfo indentInfo;
		Rectangle indicatorBounds, footerBounds;
		TreeListNode node;
		RowInfo rowAbove;
		ArrayList floatLines;
		int level;

		public RowFooterInfo(TreeListNode node, RowInfo rowAbove) {
			indentInfo = new IndentInfo();
			this.indicatorBounds = this.footerBounds = Rectangle.Empty;
			this.node = node;
			this.rowAbove = rowAbove;
			this.level = 0;
			floatLines = new ArrayList();
		}
		public Rectangle GetExcludeEmptyRect(bool indentAsRowStyle) {
			return TreeListViewInfo.GetExcludeEmptyRect(Bounds, ClientBounds, indentAsRowStyle);
		}
		/// <summary>
		/// Reads the option through RowAbove, so RowAbove and its node must be set.
		/// </summary>
		public bool CanFillIndent { get { 
			return RowAbove.Node.TreeList.OptionsView.ShowIndentAsRowStyle; } 
		}
		public IndentInfo IndentInfo { get { return indentInfo; }}
		public Rectangle IndicatorBounds { get { return indicatorBounds; } }
		public Rectangle FooterBounds { get { return footerBounds; } set { footerBounds = value; } }
		public TreeListNode Node { get { return node; }}
		public RowInfo RowAbove { get { return rowAbove; }}
		public int Level { get { return level; } set { level = value; }}
		public ArrayList FloatLines { get { return floatLines; }}
		/// <summary>
		/// The indent area grows one pixel downward when horizontal lines are shown.
		/// </summary>
		public Rectangle IndentBounds {
			get {
				Rectangle extend = IndentInfo.Bounds;
				if(RowAbove.Node.TreeList.OptionsView.ShowHorzLines) extend.Height += 1;
				return extend;
			}
		}
	}
	#endregion Footer

	#region IndentInfo
	/// <summary>
	/// Indent area of a row or footer. IndentItems starts empty, TreeLineBrush null and LevelWidth
	/// zero.
	/// </summary>
	public class IndentInfo : StyleObjectInfoArgs {
		public ArrayList IndentItems;
		public Brush TreeLineBrush;
		int levelWidth;
		public IndentInfo() {
			levelWidth = 0;
			this.TreeLineBrush = null;
			IndentItems = new ArrayList();
		}
		public int LevelWidth { get { return levelWidth; } set { levelWidth = value; } }
	}
	#endregion IndentInfo

	#region TreeListCellToolTipInfo
	/// <summary>
	/// Identifies the cell a tooltip belongs to, so two infos for the same node, column and object
	/// compare equal.
	/// </summary>
	public class TreeListCellToolTipInfo {
		TreeListNode node;
		TreeListColumn column;
		object cellObject;
		public TreeListCellToolTipInfo(TreeListNode node, TreeListColumn column, object cellObject) {
			this.node = node;
			this.column = column;
			this.cellObject = cellObject;
		}
		public TreeListNode Node { get { return node; } }
		public TreeListColumn Column { get { return column; } }
		public object CellObject { get { return cellObject; } }

		/// <summary>
		/// Node and column are compared by reference and the cell object by object.Equals, so
		/// value-equal objects count as the same tooltip.
		/// </summary>
		public override bool Equals(object obj) {
			TreeListCellToolTipInfo info = obj as TreeListCellToolTipInfo;
			if(info == null) return false;
			return info.Node == Node && info.Column == Column && object.Equals(info.CellObject, CellObject);
		}

		/// <summary>
		/// Combines the three hashes through a formatted string, with 0 for each null. Objects
		/// equal under Equals give equal strings as long as CellObject's hash agrees with its
		/// Equals.
		/// </summary>
		public override int GetHashCode() {
			return string.Format("{0},{1},{2}", 
				Node == null ? 0 : Node.GetHashCode(), 
				Column == null ? 0 : Column.GetHashCode(), 
				CellObject == null ? 0 : CellObject.GetHashCode()).GetHashCode();
		}
		
	}
	#endregion
}
