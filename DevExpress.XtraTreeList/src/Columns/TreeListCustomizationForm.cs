/*
 * Lists the tree list's hidden columns (negative VisibleIndex and ShowInCustomizationForm set) in
 * a sizable tool window and draws each row as a column header through the tree list's own painter.
 * Mouse and Escape key input on the list box is converted to tree-list client coordinates and
 * passed to the tree list's handler, so column drags from this window go through the same handler.
 * The form owns the pressed column; the list box reads and writes it through the form, and each
 * change repaints the old and new rows. For each item index the painter asks the list box for a
 * ColumnInfo, whose bounds come from the list's visible items and whose other fields the tree
 * list's view info fills in. Size and position come from TreeList.CustomizationFormBounds when it
 * is set, otherwise from the minimum width, the row height and CustomizationRowCount.
 */
using System;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.ComponentModel;
using DevExpress.XtraTreeList;
using DevExpress.XtraTreeList.Nodes;
using DevExpress.XtraTreeList.Data;
using DevExpress.XtraTreeList.Columns;
using DevExpress.XtraTreeList.Handler;
using DevExpress.XtraTreeList.ViewInfo;
using DevExpress.XtraTreeList.Internal;
using DevExpress.XtraTreeList.Localization;

using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.Utils.Controls;
using DevExpress.Utils.Paint;
using DevExpress.Utils.Menu;
using DevExpress.Data;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraEditors.ViewInfo;
using DevExpress.XtraEditors.Drawing;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraTreeList.Columns {
	[ToolboxItem(false)]
	public class TreeListCustomizationForm : XtraForm {
		TreeList treeList;
		TreeListCustomizationListBox listBox;
		TreeListColumn pressedColumn;
		DevExpress.XtraTreeList.Handler.TreeListHandler handler;
		/// <summary>
		/// The list box must exist before UpdateStyle, FillListBox and UpdateSize, because all
		/// three use it. Its ItemHeight is taken from the column panel height, so each row is as
		/// tall as a header. The form stays hidden until ShowCustomization.
		/// </summary>
		public TreeListCustomizationForm(TreeList treeList, DevExpress.XtraTreeList.Handler.TreeListHandler handler) {
			this.Visible = false;
			this.Text = TreeListLocalizer.Active.GetLocalizedString(TreeListStringId.ColumnCustomizationText);
			this.treeList = treeList;
			this.handler = handler;
			this.pressedColumn = null;
			listBox = new TreeListCustomizationListBox(this);
			listBox.Dock = DockStyle.Fill;
			listBox.ItemHeight = treeList.ViewInfo.GetColumnPanelHeight();
			this.Controls.Add(listBox);
			UpdateStyle();
			this.ShowInTaskbar = false;
			this.MinimizeBox = false;
			this.MaximizeBox = false;
			this.MinimumSize = MinFormSize;
			this.FormBorderStyle = FormBorderStyle.SizableToolWindow;
			this.StartPosition = FormStartPosition.Manual;
			FillListBox();
			UpdateSize();
		}
		/// <summary>
		/// Rebuilds the items from scratch; EndUpdate is in finally so the update lock is released
		/// even if enumerating the columns throws.
		/// </summary>
		internal void FillListBox() {
			listBox.Items.BeginUpdate();
			try {
				listBox.Items.Clear();
				foreach(TreeListColumn col in TreeList.Columns) {
					if(col.VisibleIndex < 0 && col.OptionsColumn.ShowInCustomizationForm) 
						listBox.Items.Add(col);
				}
			}
			finally {
				listBox.Items.EndUpdate();
			}
		}
		/// <summary>
		/// An empty rectangle is returned unchanged and means no saved bounds. Otherwise each side
		/// is raised to the minimum, for example 150x80 becomes 200x100, and the location is passed
		/// through ControlUtils.CalcLocation with the adjusted size.
		/// </summary>
		protected internal static Rectangle CheckCustomizationFormBounds(Rectangle value) {
			if(value == Rectangle.Empty) return value;
			value.Width = Math.Max(MinFormSize.Width, value.Width);
			value.Height = Math.Max(MinFormSize.Height, value.Height);
			value.Location = ControlUtils.CalcLocation(value.Location, value.Location, value.Size);
			return value;
		}
		protected static Size MinFormSize { get { return new Size(200, 100); } }
		/// <summary>
		/// ShowCustomization treats this point, with both coordinates at int.MinValue, as a request
		/// to choose the location itself.
		/// </summary>
		protected internal static Point DefaultFormLocation { get { return new Point(int.MinValue, int.MinValue); } }
		/// <summary>
		/// Without saved bounds the client area is 200 wide and fits CustomizationRowCount rows
		/// plus 4 pixels: ItemHeight 20 and 5 rows give a height of 104. Saved bounds set the outer
		/// Size instead.
		/// </summary>
		public void UpdateSize() {
			if(TreeList.CustomizationFormBounds.IsEmpty) {
				this.ClientSize = new Size(MinFormSize.Width, listBox.ItemHeight * treeList.CustomizationRowCount + 4);
			}
			else
				this.Size = TreeList.CustomizationFormBounds.Size;
		}
		protected internal void UpdateStyle() {
			this.LookAndFeel.Assign(treeList.ElementsLookAndFeel);
			listBox.LookAndFeel.Assign(treeList.ElementsLookAndFeel);
		}
		/// <summary>
		/// With the default location and no saved bounds, the form's bottom-right corner is placed
		/// at the bottom-right of the parent's client area in screen coordinates, so
		/// treeList.Parent must not be null on that path. Focus goes back to the tree list after
		/// the form is shown.
		/// </summary>
		internal void ShowCustomization(Point location) {
			if(location == DefaultFormLocation) {
				if(TreeList.CustomizationFormBounds.IsEmpty) {
					location = treeList.Parent.PointToScreen(new Point(treeList.Parent.ClientRectangle.Right, treeList.Parent.ClientRectangle.Bottom));
					location.Offset(-Size.Width, -Size.Height);
				}
				else {
					location = TreeList.CustomizationFormBounds.Location;
				}
				location = ControlUtils.CalcLocation(location, location, this.Size);
			}
			this.Location = location;
			this.Visible = true;
			TreeList.Focus();
		}
		/// <summary>
		/// The point is in form client coordinates and is mapped through screen coordinates to the
		/// list box; only its content rectangle counts.
		/// </summary>
		internal bool ListBoxContains(Point pt) {
			pt = listBox.PointToClient(PointToScreen(pt));
			return listBox.ContainsPoint(pt);
		}
		internal ColumnInfo GetColumnInfoByPoint(Point pt) {
			pt = listBox.PointToClient(PointToScreen(pt));
			return listBox.GetColumnInfoByPoint(pt);
		}
		internal TreeList TreeList { get { return treeList; } }
		internal DevExpress.XtraTreeList.Handler.TreeListHandler Handler { get { return handler; } }
		/// <summary>
		/// Repaints the row of the old column and then the row of the new one; null is allowed
		/// because InvalidateItem ignores it.
		/// </summary>
		public TreeListColumn PressedColumn {
			get { return pressedColumn; }
			set {
				if(PressedColumn != value) {
					listBox.InvalidateItem(pressedColumn);
					pressedColumn = value;
					listBox.InvalidateItem(pressedColumn);
				}
			}
		}
	}
	[ToolboxItem(false)]
	public class TreeListCustomizationListBox : ListBoxControl, DevExpress.Utils.IToolTipControlClient {
		TreeListCustomizationForm form;
		public TreeListCustomizationListBox(TreeListCustomizationForm form) {
			this.form = form;
			TreeList.ToolTipController.AddClientControl(this);
		}
		protected override void Dispose(bool disposing) {
			if(disposing) {
				TreeList.ToolTipController.RemoveClientControl(this);
			}
			base.Dispose (disposing);
		}
		protected override DevExpress.XtraEditors.Drawing.BaseControlPainter CreatePainter() {
			return new TreeListCustomizationListBoxPainter(this);
		}
		/// <summary>
		/// The editor is closed first. While a column is pressed, a non-left button is forwarded
		/// without a new hit test. Otherwise a press outside any item does nothing, and a press on
		/// an item makes it the pressed column before forwarding.
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e) {
			base.OnMouseDown(e);
			TreeList.CloseEditor();
			if((MouseButtons.Left & e.Button) == 0 && PressedColumn != null) {
				TreeHandler.OnMouseDown(GetTreeListMouseArgs(e));
				return;
			}
			ColumnInfo ci = GetColumnInfoByPoint(new Point(e.X, e.Y));
			if(ci == null) return;
			PressedColumn = ci.Column;
			TreeHandler.OnMouseDown(GetTreeListMouseArgs(e));
		}
		protected override void OnMouseMove(MouseEventArgs e) {
			base.OnMouseMove(e);
			TreeHandler.OnMouseMove(GetTreeListMouseArgs(e));
		}
		/// <summary>
		/// The handler still sees PressedColumn set during mouse-up; it is cleared only afterwards.
		/// </summary>
		protected override void OnMouseUp(MouseEventArgs e) {
			base.OnMouseUp (e);
			TreeHandler.OnMouseUp(GetTreeListMouseArgs(e));
			PressedColumn = null;
		}
		/// <summary>
		/// Only Escape reaches the tree list handler; other keys keep normal list box behaviour.
		/// </summary>
		protected override void OnKeyDown(KeyEventArgs e) {
			base.OnKeyDown (e);
			if(e.KeyData == Keys.Escape) {
				TreeHandler.OnKeyDown(e);
				TreeList.CloseEditor();
			}
		}
		/// <summary>
		/// The index is an absolute item index, while VisibleItems counts from TopIndex, so index 7
		/// with TopIndex 5 reads VisibleItems[2]. CalcColumnInfo takes the left edge by ref, and
		/// the updated value is discarded. MouseOver follows the selected item.
		/// </summary>
		public ColumnInfo GetColumnInfo(int index) {
			TreeListColumn col = Items[index] as TreeListColumn;
			ColumnInfo info = new ColumnInfo(col);
			info.Bounds = ViewInfo.VisibleItems[index - TopIndex].Bounds;
			info.MouseOver = SelectedIndex == index;
			int dummy = info.Bounds.Left;
			TreeList.ViewInfo.CalcColumnInfo(info, ref dummy);
			info.Pressed = col == PressedColumn;
			return info;
		}
		public ColumnInfo GetColumnInfoByPoint(Point pt) {
			int index = IndexFromPoint(pt);
			if(index == -1) return null;
			return GetColumnInfo(index);
		}
		/// <summary>
		/// The row rectangle is ContentRect.Top plus visible position times ItemHeight: position 2,
		/// ItemHeight 20 and top 1 give a row starting at y 41.
		/// </summary>
		internal void InvalidateItem(TreeListColumn col) { 
			if(col == null) return;
			int visibleIndex = GetColumnVisibleIndex(col);
			if(visibleIndex == -1) return;
			Rectangle rect = new Rectangle(ViewInfo.ContentRect.Left, ViewInfo.ContentRect.Top + visibleIndex * ItemHeight, ViewInfo.ContentRect.Width, ItemHeight);
			Invalidate(rect);
		}
		/// <summary>
		/// Scans from TopIndex for at most CustomizationRowCount rows, so a column scrolled out of
		/// view yields -1 and is not repainted.
		/// </summary>
		int GetColumnVisibleIndex(TreeListColumn col) {
			if(Items.Count > 0)
				for(int i = TopIndex; i < Items.Count; i++) {
					if(i - TopIndex >= TreeList.CustomizationRowCount) break;
					TreeListColumn newCol = (TreeListColumn)Items[i];
					if(newCol == col) return (i - TopIndex);
				}
			return -1;
		}
		Point ToTreeListPoint(Point pt) { 
			return TreeList.PointToClient(PointToScreen(pt));
		}
		MouseEventArgs GetTreeListMouseArgs(MouseEventArgs e) { 
			Point pt = ToTreeListPoint(new Point(e.X, e.Y));
			return new MouseEventArgs(e.Button, e.Clicks, pt.X, pt.Y, e.Delta);
		}
		#region IToolTipControlClient Members
		bool DevExpress.Utils.IToolTipControlClient.ShowToolTips {
			get {
				return (TreeList as IToolTipControlClient).ShowToolTips;
			}
		}
		/// <summary>
		/// Tooltip lookups are delegated to the tree list after the point is mapped into its client
		/// coordinates.
		/// </summary>
		DevExpress.Utils.ToolTipControlInfo DevExpress.Utils.IToolTipControlClient.GetObjectInfo(Point point) {
			return (TreeList as IToolTipControlClient).GetObjectInfo(ToTreeListPoint(point));
		}
		#endregion
		public bool ContainsPoint(Point p) { 
			return ViewInfo.ContentRect.Contains(p);
		}
		#region private props
		TreeList TreeList { get { return form.TreeList; } }
		DevExpress.XtraTreeList.Handler.TreeListHandler TreeHandler { get { return form.Handler; } }
		public DevExpress.XtraTreeList.Painter.TreeListPainter TreePainter { get { return TreeList.Painter; } }
		TreeListColumn PressedColumn {
			get { return form.PressedColumn; }
			set {
				form.PressedColumn = value;
			}
		}
		#endregion
	}
	public class TreeListCustomizationListBoxPainter : BasePainterListBox {
		TreeListCustomizationListBox owner;
		public TreeListCustomizationListBoxPainter(TreeListCustomizationListBox owner) { 
			this.owner = owner;
		}
		/// <summary>
		/// Negative indexes are skipped; each item is drawn as a header built by GetColumnInfo.
		/// </summary>
		protected override void DrawItemCore(ControlGraphicsInfoArgs info, BaseListBoxViewInfo.ItemInfo itemInfo, ListBoxDrawItemEventArgs e) {
			if(e.Index < 0) return;
			ColumnInfo ci = owner.GetColumnInfo(e.Index);
			DrawColumn(e.Graphics, ci);
		}
		/// <summary>
		/// The GraphicsCache is disposed and EndPaint called in finally, so both run even if
		/// drawing throws.
		/// </summary>
		public void DrawColumn(Graphics g, ColumnInfo ci) {
			XPaint.Graphics.BeginPaint(g);
			GraphicsCache cache = new GraphicsCache(g);
			try {
				owner.TreePainter.DrawColumn(cache, ci);
			}
			finally {
				XPaint.Graphics.EndPaint(g);
				cache.Dispose();
			}
		}
	}
}
