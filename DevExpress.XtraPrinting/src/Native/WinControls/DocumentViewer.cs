/*
 * Draws one block of the print control's document pages at a time and maps mouse and scroll input
 * onto it. Places holds one rectangle per on-screen slot in document units, and page i sits in
 * slot i - startIndex. Vertical scrolling has two levels: startIndex moves in steps of
 * places.Count (one block, placeSize.Height tall), and scrollPos.Y scrolls within the current
 * block. Pixel and document coordinates are converted through PSUnitConverter with pc.Zoom and
 * scrollPos. A mouse press on a split cursor starts a margin resize through pc.Margins and the
 * popup. Releasing the mouse or deactivating the owning form ends it.
 */
using System;
using System.ComponentModel;
using System.Text;
using System.Drawing;
using System.Drawing.Text;
using System.Windows.Forms;
using DevExpress.XtraPrinting.Control;
using System.Collections;
namespace DevExpress.XtraPrinting.Native.WinControls {
	[ToolboxItem(false)]
	public partial class DocumentViewer : System.Windows.Forms.Control {
		/// <summary>
		/// Padding in document units around each page when computing the fitting zoom and the space
		/// one page takes on screen.
		/// </summary>
		const float innerMargin = 50;
		/// <summary>
		/// Walks the slots of the current block and pairs each slot with its page. The places,
		/// pages and startIndex values are read once at Reset, so changes made during a walk are
		/// not seen.
		/// </summary>
		protected class PageEnumerator : IEnumerator {
			private RectList places;
			private PageList pages;
			int startIndex;
			DocumentViewer docViewer;
			private int index;
			public PageEnumerator(DocumentViewer docViewer) {
				this.docViewer = docViewer;
				Reset();
			}
			public virtual Page Current {
				get { return (Page)(((IEnumerator)this).Current); }
			}
			object IEnumerator.Current {
				// Slot index plus startIndex gives the page index. For example, with startIndex 8,
				// slot 1 is page 9. Callers check the result for null before using it.
				get { return PSNativeMethods.GetValidValue(pages, startIndex + index); }
			}
			public RectangleF CurrentPlace {
				get { return places.Rect(index); }
			}
			/// <summary>
			/// Makes exactly places.Count steps whatever the page count, because the last block can
			/// have fewer pages than slots.
			/// </summary>
			public virtual bool MoveNext() {
				if(index >= places.Count - 1)
					return false;
				index++;
				return true;
			}
			/// <summary>
			/// Index -1 means the first MoveNext lands on slot 0.
			/// </summary>
			public virtual void Reset() {
				places = docViewer.Places;
				pages = docViewer.Pages;
				startIndex = docViewer.StartIndex;
				index = -1;
			}
		}
		#region RectList
		/// <summary>
		/// Slot rectangles in document units, typed over ArrayList.
		/// </summary>
		protected class RectList : ArrayList {
			public new RectangleF this[int index] {
				get { return (RectangleF)base[index]; }
				set { base[index] = value; }
			}
			/// <summary>
			/// Returns RectangleF.Empty when PSNativeMethods.IsValidIndex rejects the index, and
			/// callers test IsEmpty on that result.
			/// </summary>
			public RectangleF Rect(int index) {
				if(!PSNativeMethods.IsValidIndex(this, index))
					return RectangleF.Empty;
				return this[index];
			}
		}
		#endregion
		#region cnstr
		/// <summary>
		/// Offset within the current block in document units. Y is kept between 0 and MaxScrollY,
		/// and X between 0 and MaxScrollX.
		/// </summary>
		PointF scrollPos = PointF.Empty;
		RectList places = new RectList();
		/// <summary>
		/// -1 means no page is selected.
		/// </summary>
		int selectedPageIndex = -1;
		/// <summary>
		/// The owning form, stored so that the Deactivate handler can be removed in Dispose.
		/// </summary>
		Form form = null;
		/// <summary>
		/// Extent of one block of slots in document units. Its height is one step of block
		/// scrolling.
		/// </summary>
		SizeF placeSize;
		PrintControl pc;
		#endregion
		#region props
		/// <summary>
		/// With no PrintingSystem this returns a new empty list, so Count and IndexOf can be used
		/// without a null check.
		/// </summary>
		[Browsable(false)]
		public PageList Pages {
			get {
				if(pc.PrintingSystem == null)
					return new PageList();
				return pc.PrintingSystem.Document.Pages;
			}
		}
		int PageCount { get { return Pages.Count; } }
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public Page SelectedPage {
			get { return (Page)PSNativeMethods.GetValidValue(Pages, selectedPageIndex); }
			// A page not in Pages gives IndexOf -1, which SetSelectedIndex normalizes through
			// GetValidIndex.
			set { SelectedPageIndex = Pages.IndexOf(value); }
		}
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public int SelectedPageIndex {
			get { return selectedPageIndex; }
			// With no pages the index is set to -1 directly, and SetSelectedIndex is not called.
			set {
				if(Pages.Count > 0)
					SetSelectedIndex(value, false);
				else
					selectedPageIndex = -1;
			}
		}
		/// <summary>
		/// Index of the page shown in slot 0. Block code keeps it a multiple of places.Count.
		/// </summary>
		int startIndex;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Browsable(false)]
		public int StartIndex {
			get { return startIndex; }
			// Clamps the value to the start of the last block. For example, with 10 pages and 4
			// slots the cap is (9/4)*4 = 8, so 11 becomes 8 and -3 becomes 0. A value below the
			// cap, such as 5, is kept as is. places must be non-empty, or the integer division
			// throws.
			set { startIndex = Math.Max(0, Math.Min(value, ((PageCount - 1) / (places.Count)) * (places.Count))); }
		}
		[Browsable(false)]
		public PointF ScrollPos {
			get { return scrollPos; }
		}
		/// <summary>
		/// How far the current block can scroll: block height minus the client height in document
		/// units, and never below 0.
		/// </summary>
		protected float MaxScrollY {
			get {
				SizeF pageSize = PSUnitConverter.PixelToDoc(ClientSize, pc.Zoom);
				return Math.Max(0 , placeSize.Height - pageSize.Height);
			}
		}
		protected float MaxScrollX {
			get {
				SizeF pageSize = PSUnitConverter.PixelToDoc(ClientSize, pc.Zoom);
				return Math.Max(0, placeSize.Width - pageSize.Width);
			}
		}
		protected RectList Places { get { return places; } }
		/// <summary>
		/// Number of blocks needed for all pages, rounded up. For example, 10 pages in 4 slots
		/// gives ceil(2.5) = 3.
		/// </summary>
		private int DocPlaceCount {
			get {
				if(places.Count > 0) {
					float res = (float)PageCount / (float)places.Count;
					return (int)Math.Ceiling(res);
				}
				else
					return 0;
			}
		}
		/// <summary>
		/// Total scrollable extent: the block height times the number of blocks. The width is one
		/// block wide.
		/// </summary>
		[Browsable(false)]
		public SizeF ViewSize {
			get {
				SizeF res = placeSize;
				if(places.Count != 0)
					res.Height *= DocPlaceCount;
				return res;
			}
		}
		/// <summary>
		/// Absolute scroll position across all blocks. For example, startIndex 8, 4 slots, block
		/// height 1000 and scrollPos.Y 200 give a height of 2*1000 + 200 = 2200.
		/// </summary>
		[Browsable(false)]
		public SizeF DocOffset {
			get {
				SizeF res = new SizeF(scrollPos);
				if(places.Count == 0)
					return res;
				res.Height += (float)(startIndex / places.Count) * placeSize.Height;
				return res;
			}
		}
		/// <summary>
		/// Counts only while a page is selected, so with no page the margin state is ignored.
		/// </summary>
		protected bool IsMarginResizing {
			get {
				Page page = SelectedPage;
				return page != null && pc.Margins.IsMarginResizing;
			}
		}
		protected PopupForm PopupForm{ get { return pc.PopupForm; } }
		protected bool IsSplitCursor {
			get { return Cursor.Equals(Cursors.HSplit) || Cursor.Equals(Cursors.VSplit); }
		}
		#endregion
		#region metods
		public DocumentViewer(PrintControl pc) {
			InitializeComponent();
			this.pc = pc;
			// Double-buffered user painting with a full repaint on every resize.
			SetStyle(ControlStyles.DoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint |
				ControlStyles.ResizeRedraw, true);
		}
		protected override void Dispose(bool disposing) {
			// The form handler is removed so the form does not keep referencing this control. Any
			// exception during removal is swallowed.
			if(disposing) {
				try {
					if(form != null)
						form.Deactivate -= new EventHandler(OwnerDeactivate);
				} catch {}
			}
			base.Dispose(disposing);
		}
		/// <summary>
		/// Every key, including arrows and Tab, reaches the key events instead of being used for
		/// dialog navigation.
		/// </summary>
		protected override bool IsInputKey(Keys keyData) {
			return true;
		}
		protected override void OnHandleCreated(EventArgs e) {
			base.OnHandleCreated(e);
			try {
				// The form is activated and its Deactivate event hooked so that a margin resize
				// ends when the form loses focus. Exceptions here are swallowed.
				form = FindForm();
				if(form != null) {
					form.Activate();
					form.Deactivate += new EventHandler(OwnerDeactivate);
				}
				SetFocusInternal();
			} catch {
			}
		}
		#endregion
		#region InitComponent
		private void InitializeComponent() {
			BackColor = SystemColors.AppWorkspace;
			Name = "DocumentViewer";
		}
		#endregion
		#region popup
		void ShowInfo(Point pt, MarginSide side) {
			if(PopupForm.IsPopupOwner(this))
				return;
			// Does nothing if this viewer already owns the popup. The vertical scrollbar width is
			// passed as the horizontal offset.
			int xOffs = SystemInformation.VerticalScrollBarWidth;
			PopupForm.ShowPopup(pt, side, xOffs, this);
		}
		#endregion
		#region mouse
		protected override void OnMouseDown(MouseEventArgs e) {
			// A split cursor over a non-empty document starts a margin resize on the selected
			// page. Otherwise the control takes focus and the press is handled normally.
			if(!pc.DocumentIsEmpty && IsSplitCursor) {
				Point p = PointToClient(MousePosition);
				StartMarginResize(SelectedPage, p);
			}
			else {
				SetFocusInternal();
				base.OnMouseDown(e);
			}
		}
		protected internal virtual void SetFocusInternal(){
			// Focus is requested only when the control can be selected and does not already have
			// it.
			if(GetStyle(ControlStyles.Selectable) && !Focused)
				Focus();
		}
		protected override void OnMouseMove(MouseEventArgs e) {
			// While resizing, the margin line follows the pointer and the popup text is refreshed.
			// Base handling is skipped.
			if(SelectedPage != null && pc.Margins.IsMarginResizing) {
				PointF pt = PointToClient(MousePosition);
				pc.Margins.DrawMovingSide(pt);
				ShowMarginText(pc.Margins.ActiveMargin);
			}
			else
				base.OnMouseMove(e);
		}
		void ShowMarginText(PageMargin pageMargin) {
			if (pageMargin != null) {
				string text = pageMargin.GetText();
				PopupForm.ShowText(text, pageMargin.GetText(100 * GraphicsDpi.Document));
			}
		}
		protected override void OnMouseUp(MouseEventArgs e) {
			// Capture is released before the resize ends.
			Capture = false;
			EndMarginResize();
			base.OnMouseUp(e);
		}
		void StartMarginResize(Page page, PointF pt) {
			if(page == null)
				return;
			// Mouse capture sends later moves and the button release to this control even when the
			// pointer leaves it.
			Capture = true;
			pc.Margins.StartMarginResize(pt);
			ShowInfo(Cursor.Position, pc.Margins.ActiveSide);
			ShowMarginText(pc.Margins.ActiveMargin);
		}
		/// <summary>
		/// Ends a resize that is in progress when the owning form is deactivated, so capture is not
		/// left on.
		/// </summary>
		protected virtual void OwnerDeactivate(object sender, EventArgs e) {
			Capture = false;
			EndMarginResize();
		}
		void EndMarginResize() {
			if(PopupForm != null)
				PopupForm.HidePopup();
			if(IsMarginResizing)
				pc.Margins.EndMarginResize();
		}
		protected override void OnClick(EventArgs e) {
			// A click that finishes a margin drag is not passed on as an ordinary click.
			if(IsMarginResizing)
				return;
			base.OnClick(e);
		}
		#endregion
		internal void InvalidateRect(RectangleF r, bool update) {
			if(!r.IsEmpty) {
				// When update is true the invalidated area is painted at once; otherwise it is
				// painted on the next paint cycle.
				Invalidate(new Region(r));
				if(update)
					Update();
			}
		}
		#region page selection
		public bool IsSelected(Page page) {
			if(page == null || SelectedPage == null)
				return false;
			return page.Equals(SelectedPage);
		}
		protected internal void SetSelectedIndex(int value, bool force) {
			// The index is normalized first. The rest runs only if the index changed or force is
			// true.
			int val = PSNativeMethods.GetValidIndex(Pages, value);
			if(selectedPageIndex == val && force == false)
				return;
			// The old page is invalidated before the index changes, because SelectedPage reads the
			// index. The view then moves to the block holding the new page, which is also
			// invalidated, and the change is raised on the print control.
			InvalidatePage(SelectedPage);
			selectedPageIndex = val;
			ShowPage(SelectedPage);
			InvalidatePage(SelectedPage);
			pc.RaizeSelectedPageChanged();
		}
		public void ResetSelectedPageIndex() {
			// Keeps the current selection but lifts -1 to 0 when pages exist, and sets -1 when
			// there are none.
			SelectedPageIndex = PageCount == 0 ? -1 : Math.Max(0, selectedPageIndex);
		}
		#endregion
		#region methods
		public void Reset() {
			// After this, places is empty, so the StartIndex setter, ShowPage and OnSetPagePlace
			// would divide by zero until slots are set again.
			places.Clear();
			startIndex = 0;
			scrollPos = PointF.Empty;
		}
		int GetPlaceCount(float vertScrool) {
			// Rounds to the nearest block and caps the result at the last block. For example, with
			// height 1000 and 3 blocks, 2600 gives round(2.6) = 3, which is capped to 2.
			// Math.Round rounds .5 to even.
			int newPageCount = (int)Math.Round(vertScrool / placeSize.Height);
			return Math.Min(newPageCount, DocPlaceCount - 1);
		}
		public int GetStartIndex(float vertScrool) {
			int newPageCount = GetPlaceCount(vertScrool);
			// Gives the startIndex that SetVertScroll would choose, without changing any state.
			return newPageCount * places.Count;
		}
		public void SetVertScroll(float val) {
			// The remainder within the block becomes scrollPos.Y. For example, 2600 with block 2
			// gives 600. If the value rounded up, the remainder is negative and is clamped to 0:
			// 1600 gives block 2 with -400, which becomes 0.
			int newPageCount = GetPlaceCount(val);
			startIndex = newPageCount * places.Count;
			SetScrollPosY(val - newPageCount * placeSize.Height);
		}
		public void ClearVertScroll() {
			// Resets only the position within the block. startIndex is unchanged.
			scrollPos.Y = 0;
		}
		void SetScrollPosY(float val) {
			scrollPos.Y = Math.Max(0, Math.Min(val, MaxScrollY));
		}
		public void SetHorizScroll(float val) {
			scrollPos.X = Math.Max(0, Math.Min(val, MaxScrollX));
		}
		public void OffsetVertScroll(float dy) { OffsetVertScroll(dy, true); }
		public void OffsetVertScroll(float dy, bool canChangePage) {
			// Scrolls within the block first. Only at the bottom or top edge, and only if
			// canChangePage is true, does it move a whole block and jump to the other edge of that
			// block.
			if(dy > 0) {
				if(scrollPos.Y < MaxScrollY)
					scrollPos.Y = Math.Min(scrollPos.Y + dy, MaxScrollY);
				else if(canChangePage && ShowNextPages())
					scrollPos.Y = 0;
			} else {
				if(scrollPos.Y > 0)
					scrollPos.Y = Math.Max(scrollPos.Y + dy, 0);
				else if(canChangePage && ShowPrevPages())
					scrollPos.Y = MaxScrollY;
			}
		}
		public void OffsetHorzScroll(float dx) {
			// Horizontal scroll stays inside 0 to MaxScrollX and never changes the block.
			if(dx > 0) {
				if(scrollPos.X < MaxScrollX)
					scrollPos.X = Math.Min(scrollPos.X + dx, MaxScrollX);
			}
			else if(scrollPos.X > 0)
				scrollPos.X = Math.Max(scrollPos.X + dx, 0);
		}
		public bool IsVisiblePage(Page page) {
			// A page is visible when its slot index, the page index minus startIndex, is valid for
			// places.
			int index = Pages.IndexOf(page) - startIndex;
			return PSNativeMethods.IsValidIndex(places, index);
		}
		public void ShowPage(Page page) {
			if(page == null || IsVisiblePage(page))
				return;
			int index = Pages.IndexOf(page);
			// Moves to the start of the block holding the page. For example, page 9 with 4 slots
			// gives startIndex 8.
			startIndex = (index / places.Count) * places.Count;
		}
		public void ShowSelectedPage() { ShowPage(SelectedPage); }
		public void ShowPagePoint(Page page, PointF pagePoint) {
			if(page == null)
				return;
			ShowPage(page);
			RectangleF rect = GetPageRect(page);
			if(rect.IsEmpty)
				return;
			// The page-relative point becomes a block point. The scroll then centers it in the
			// client area, which is converted to document units, and the scroll clamps keep the
			// result in range.
			PointF pt = PSNativeMethods.TranslatePointF(pagePoint, rect.Location);
			SizeF pgSize = ClientSize;
			pgSize = PSUnitConverter.PixelToDoc(pgSize, pc.Zoom);
			PointF sz = new PointF(pgSize.Width / 2f, pgSize.Height / 2f);
			SetScrollPosY(pt.Y - sz.Y);
			SetHorizScroll(pt.X - sz.X);
		}
		bool ShowNextPages() {
			// Moves forward only if the next block starts before the page count.
			if(startIndex + places.Count < PageCount) {
				startIndex += places.Count;
				return true;
			}
			return false;
		}
		bool ShowPrevPages() {
			if(startIndex - places.Count >= 0) {
				startIndex -= places.Count;
				return true;
			}
			return false;
		}
		public bool PageContainsSreenPoint(Page page, Point pt) {
			return PageContainsPoint(page, PointToClient(pt));
		}
		public bool PageContainsPoint(Page page, PointF pt) {
			if(page == null)
				return false;
			// Converts the client pixel point into document coordinates, including scroll, and
			// then tests the page's slot.
			pt = PSUnitConverter.PixelToDoc(pt, pc.Zoom, scrollPos);
			RectangleF rect = GetPageRect(page);
			return !rect.IsEmpty && rect.Contains(pt);
		}
		public void InvalidateBrick(Brick brick) {
			PageEnumerator en = new PageEnumerator(this);
			while(en.MoveNext()) {
				if(en.Current == null)
					continue;
				// Brick bounds are relative to the page, so they are moved by the slot origin and
				// then converted to client pixels.
				RectangleF rect = en.Current.GetBrickBounds(brick);
				if(rect.IsEmpty)
					continue;
				rect.Offset(en.CurrentPlace.Location);
				rect = PSUnitConverter.DocToPixel(rect, pc.Zoom, scrollPos);
				InvalidateRect(rect, false);
			}
		}
		public Brick FindBrickBy(Point screenPoint, ref Page page, ref RectangleF brickBounds) {
			page = FindPage(screenPoint);
			if(page == null)
				return null;
			RectangleF pageRect = GetPageRect(page);
			if(pageRect.IsEmpty)
				return null;
			PointF point = PSUnitConverter.PixelToDoc((PointF)PointToView(screenPoint), pc.Zoom, scrollPos);
			// The point is made relative to the page by subtracting the slot origin. The found
			// page and the brick bounds come back through the ref parameters.
			point.X -= pageRect.X;
			point.Y -= pageRect.Y;
			return page.FindBrickBy(point, ref brickBounds);
		}
		public Page FindPage(Point screenPoint) {
			PointF point = PSUnitConverter.PixelToDoc((PointF)PointToView(screenPoint), pc.Zoom, scrollPos);
			PageEnumerator en = new PageEnumerator(this);
			while(en.MoveNext()) {
				// Returns the page in the first slot that contains the point.
				if(en.CurrentPlace.Contains(point))
					return en.Current;
			}
			return null;
		}
		public RectangleF GetPageRect(Page page) {
			int index = Pages.IndexOf(page) - startIndex;
			return places.Rect(index);
		}
		public void ExcludePlaceRegion(Region region) {
			PageEnumerator en = new PageEnumerator(this);
			while(en.MoveNext()) {
				RectangleF rect = en.CurrentPlace;
				if(en.Current == null || rect.IsEmpty)
					continue;
				// Every slot that holds a page is removed from the region in client pixels.
				rect = PSUnitConverter.DocToPixel(rect, pc.Zoom, scrollPos);
				region.Exclude(rect);
			}
		}
		public void Draw(Graphics graph, RectangleF clipRectangle) {
			bool oldMajorOffsetMode = false;
			// MajorOffsetMode is turned off while pages draw. oldMajorOffsetMode holds its previous
			// value, which the finally block restores even if drawing throws.
			PrintingDocument doc = pc.PrintingSystem.Document as PrintingDocument;
			if(doc != null && doc.Root != null) {
				oldMajorOffsetMode = doc.Root.MajorOffsetMode;
				doc.Root.MajorOffsetMode = false;
			}
			try {
				PageEnumerator en = new PageEnumerator(this);
				while(en.MoveNext()) {
					RectangleF rect = GetPageRect(en.Current);
					// Slot rectangles are shifted by the scroll offset before the clip test and
					// drawing.
					rect.Offset(-scrollPos.X, -scrollPos.Y);
					if(rect.IsEmpty || !clipRectangle.IntersectsWith(rect))
						continue;
					// Snaps the top-left corner to whole pixels so page edges do not blur. Width
					// and height are not changed.
					rect.X = Round(rect.X, GraphicsDpi.Document, GraphicsDpi.Pixel);
					rect.Y = Round(rect.Y, GraphicsDpi.Document, GraphicsDpi.Pixel); 
					en.Current.DrawInternal(new GdiGraphics(graph), rect, RectangleF.Empty, true);
					if(IsSelected(en.Current))
						DrawSelected(rect, graph);
					else
						DrawSimpleBorder(graph,  rect);
				}
			} finally {
				if(doc != null && doc.Root != null)
					doc.Root.MajorOffsetMode = oldMajorOffsetMode;
			}
		}
		float Round(float val, float baseDpi, float roundDpi) {
			// Converts the value to roundDpi units, rounds it, and converts it back. For example,
			// a value of 10.4 pixels comes back as exactly 10 pixels in document units.
			float ceil = GraphicsUnitConverter.Convert(val, baseDpi, roundDpi);
			return GraphicsUnitConverter.Convert((float)Math.Round(ceil), roundDpi, baseDpi);
		}
		void DrawSelected(RectangleF rect, Graphics gr) {
			if(rect.IsEmpty)
				return;
			pc.Margins.Draw(gr);
			DrawSelectBorder(gr, rect, SystemColors.ActiveCaption);
		}
		void DrawSimpleBorder(Graphics graph, RectangleF rect) {
			// The pen width is one pixel expressed in document units at the current zoom, so the
			// border stays one pixel thick at any zoom.
			SizeF sz = PSUnitConverter.PixelToDoc((SizeF)new Size(1, 1), pc.Zoom);
			Pen pen = pc.Gdi.GetPen(SystemColors.WindowFrame, sz.Width);
			graph.DrawRectangle(pen, Rectangle.Round(rect));
		}
		void DrawSelectBorder(Graphics graph, RectangleF rect, Color color) {
			// Same conversion as the simple border, but two pixels wide.
			SizeF sz = PSUnitConverter.PixelToDoc(new SizeF(2, 2), pc.Zoom);
			Pen pen = pc.Gdi.GetPen(color, sz.Width);
			pen.Alignment = System.Drawing.Drawing2D.PenAlignment.Outset;
			graph.DrawRectangle(pen, Rectangle.Round(rect));
		}
		#endregion
		#region UI
		public float GetZoomFactor(SizeF pageSize, int columns, int rows) {
			// Gives the zoom that fits columns by rows pages, each padded by innerMargin on both
			// sides. For example, pages of 1000 by 1500 in 2 columns and 1 row need 2200 by 1600.
			// The smaller of the two control-to-needed ratios wins.
			float width = (pageSize.Width + innerMargin * 2) * columns;
			float height = (pageSize.Height + innerMargin * 2) * rows;
			float horz = Width / GraphicsUnitConverter.DocToPixel(width);
			float vert = Height / GraphicsUnitConverter.DocToPixel(height);
			return Math.Min(horz, vert);
		}
		SizeF GetPageMarginSize(SizeF pageSize, float zoom) {
			SizeF pagePixelSize = MathMethods.Scale(GraphicsUnitConverter.DocToPixel(pageSize), zoom);
			// Adds only one innerMargin to the scaled page size, unlike GetZoomFactor, which adds
			// two.
			float margin = GraphicsUnitConverter.DocToPixel(innerMargin) * zoom;
			SizeF marginSize = new SizeF(margin, margin);
			return pagePixelSize + marginSize;
		}
		public int GetViewColumns(SizeF pageSize, float zoom) {
			RectangleF viewRect = ClientRectangle;
			SizeF pageFullSize = GetPageMarginSize(pageSize, zoom);
			float columns = viewRect.Width / pageFullSize.Width;
			// Whole pages that fit across, never fewer than 1. For example, 800 pixels divided by
			// 350 gives 2.28, which becomes 2.
			columns = Math.Max(1, (float)Math.Floor(columns));
			return (int)columns;
		}
		public int GetViewRows(SizeF pageSize, float zoom) {
			RectangleF viewRect = ClientRectangle;
			SizeF pageFullSize = GetPageMarginSize(pageSize, zoom);
			float rows = viewRect.Height / pageFullSize.Height;
			rows = Math.Max(1, (float)Math.Floor(rows));
			return (int)rows;
		}
		public void FillPagePlace(SizeF pageSize) {
			// Fits as many rows and columns as the client area holds at the current zoom, at least
			// one of each, and passes that grid on.
			float rows = GetViewRows(pageSize, pc.Zoom);
			float columns = GetViewColumns(pageSize, pc.Zoom);
			SetPagePlace(pageSize, columns, rows);
		}
		float ValidateOuterMargin(float val) {
			// Converts pixels to document units, with innerMargin as the minimum.
			val = PSUnitConverter.PixelToDoc(val, pc.Zoom);
			return Math.Max(val, innerMargin);
		}
		void OnSetPagePlace() {
			// Clamps both scroll values to the current limits, then snaps startIndex to the start
			// of its block through the capping setter.
			SetScrollPosY(scrollPos.Y);
			SetHorizScroll(scrollPos.X);
			StartIndex = ((startIndex / places.Count) * places.Count);
		}
		#endregion
		#region InvalidatePage
		void InvalidatePage(Page page) {
			if(page == null)
				return;
			RectangleF rect = GetPageRect(page);
			// Grows the area by one pixel in document units so the border drawn around the page is
			// repainted too.
			SizeF inflate = PSUnitConverter.PixelToDoc(new SizeF(1f, 1f), pc.Zoom);
			rect.Inflate(inflate);
			rect = PSUnitConverter.DocToPixel(rect, pc.Zoom, scrollPos);
			InvalidateRect(rect, false);
		}
		#endregion
		Point PointToView(Point screenPoint) {
			return PointToClient(screenPoint);
		}
	}
}
