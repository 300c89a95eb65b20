/*
 * Hosts a scrollable, zoomable page preview for a PrintingSystem document, with an optional
 * bookmark tree, scroll bars, a progress bar and a tooltip popup around an inner DocumentViewer.
 * Mouse, keyboard, wheel and scroll-bar input from the viewer is turned into zoom, scroll and
 * page-selection changes, or into PrintingSystemCommand calls. ExecCommand first offers each
 * command to the PrintingSystem; if it is not handled there, the nested PSCommandHandler runs it
 * from its own table (print, export, e-mail, zoom, navigation and dialogs). The shared state is
 * zoom, the scroll steps scrollX and scrollY, and fixedColumns/fixedRows, which remember a chosen
 * multi-page layout. Changing the zoom or layout always flows through OnZoomChanged, which resizes
 * the scroll bars and repaints.
 */
using System;
using System.Globalization;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraPrinting.Localization;
using DevExpress.XtraPrinting.Native.WinControls;
using DevExpress.XtraPrinting.Native;
using System.Collections;
using System.Drawing.Imaging;
using System.IO;
using DevExpress.XtraPrinting.Native.Navigation;

namespace DevExpress.XtraPrinting.Control {
	public partial class PrintControl : System.Windows.Forms.Control {
		#region fields and properties
		/// <summary>
		/// Keys into the inherited Events list, one per event, so a handler table is only allocated
		/// for events that actually get subscribers.
		/// </summary>
		static readonly object SelectedPageChangedEvent = new object();
		static readonly object DocumentChangedEvent = new object();
		static readonly object ZoomChangedEvent = new object();
		static readonly object BrickDownEvent = new object();
		static readonly object BrickUpEvent = new object();
		static readonly object BrickMoveEvent = new object();
		static readonly object BrickClickEvent = new object();
		static readonly object BrickDoubleClickEvent = new object();
		static readonly object CommandChangedEvent = new object();

		/// <summary>
		/// Current scale, where 1 is 100%; kept between MinZoom and MaxZoom by every setter shown
		/// here.
		/// </summary>
		float zoom = 1;
		/// <summary>
		/// Scroll steps in document units, each a fifth of the viewer's client size at the current
		/// zoom; UpdateScrollBars recomputes them, and they are 0 until it first runs with a
		/// non-empty document.
		/// </summary>
		float scrollX = 0, scrollY = 0;
		/// <summary>
		/// Multi-page layout chosen through SetPageView; positive means it is reapplied on resize,
		/// negated means it is remembered but suspended, and 0 means there is none.
		/// </summary>
		int fixedRows = 0, fixedColumns = 0;
		bool autoZoom = false;
		bool handTool = false;
		bool showPageMargins = true;
		/// <summary>
		/// Starts from the current region's measurement system; nothing in this control reads it
		/// apart from the property.
		/// </summary>
		bool isMetric = RegionInfo.CurrentRegion.IsMetric;
		Point prevMousePos = Point.Empty;
		PrintingSystem ps;
		PageMarginList margins;
		DocumentViewer docViewer;
		/// <summary>
		/// Text drawn on an empty document; the Status getter replaces an empty value with the
		/// localized empty-document message.
		/// </summary>
		string status = "";

		/// <summary>
		/// Zoom limits of 10% and 500%, which match the 10..500 percent clamp in GetZoomFactor.
		/// </summary>
		protected float fMinZoom = .10f;
		protected float fMaxZoom = 5;

		/// <summary>
		/// When true, document updates still refill the bookmark tree but do not force it to become
		/// visible.
		/// </summary>
		bool lockDocumentMapChanging = false;


		#region events
		[Category("Property Changed")]
		public event PageEventHandler SelectedPageChanged {
			add { Events.AddHandler(SelectedPageChangedEvent, value); }
			remove { Events.RemoveHandler(SelectedPageChangedEvent, value); }
		}
		[Category("Property Changed")]
		public event EventHandler DocumentChanged {
			add { Events.AddHandler(DocumentChangedEvent, value); }
			remove { Events.RemoveHandler(DocumentChangedEvent, value); }
		}
		[Category("Property Changed")]
		public event EventHandler ZoomChanged {
			add { Events.AddHandler(ZoomChangedEvent, value); }
			remove { Events.RemoveHandler(ZoomChangedEvent, value); }
		}
		[Category("Action")]
		public event BrickEventHandler BrickDown {
			add { Events.AddHandler(BrickDownEvent, value); }
			remove { Events.RemoveHandler(BrickDownEvent, value); }
		}
		[Category("Action")]
		public event BrickEventHandler BrickUp {
			add { Events.AddHandler(BrickUpEvent, value); }
			remove { Events.RemoveHandler(BrickUpEvent, value); }
		}
		[Category("Action")]
		public event BrickEventHandler BrickMove {
			add { Events.AddHandler(BrickMoveEvent, value); }
			remove { Events.RemoveHandler(BrickMoveEvent, value); }
		}
		[Category("Action")]
		public event BrickEventHandler BrickClick {
			add { Events.AddHandler(BrickClickEvent, value); }
			remove { Events.RemoveHandler(BrickClickEvent, value); }
		}
		[Category("Action")]
		public event BrickEventHandler BrickDoubleClick {
			add { Events.AddHandler(BrickDoubleClickEvent, value); }
			remove { Events.RemoveHandler(BrickDoubleClickEvent, value); }
		}
		[Category("Property Changed")]
		internal event EventHandler CommandChanged {
			add { Events.AddHandler(CommandChangedEvent, value); }
			remove { Events.RemoveHandler(CommandChangedEvent, value); }
		}

		/// <summary>
		/// Each brick handler first raises the public event and then reports the same action to the
		/// PrintingSystem as a change notification, named after the event and carrying the brick
		/// and the X/Y offsets. ps must be non-null here; the viewer callbacks ensure that by
		/// returning early on an empty document.
		/// </summary>
		void OnBrickDown(BrickEventArgs e) {
			BrickEventHandler handler = (BrickEventHandler)Events[BrickDownEvent];
			if(handler != null)
				handler(this, e);
			ps.OnAfterChange(CreateEventArgs("BrickDown", e));
		}
		void OnBrickUp(BrickEventArgs e) {
			BrickEventHandler handler = (BrickEventHandler)Events[BrickUpEvent];
			if(handler != null)
				handler(this, e);
			ps.OnAfterChange(CreateEventArgs("BrickUp", e));
		}
		void OnBrickMove(BrickEventArgs e) {
			BrickEventHandler handler = (BrickEventHandler)Events[BrickMoveEvent];
			if(handler != null)
				handler(this, e);
			ps.OnAfterChange(CreateEventArgs("BrickMove", e));
		}
		void OnBrickClick(BrickEventArgs e) {
			BrickEventHandler handler = (BrickEventHandler)Events[BrickClickEvent];
			if(handler != null)
				handler(this, e);
			ps.OnAfterChange(CreateEventArgs("BrickClick", e));
		}
		void OnBrickDoubleClick(BrickEventArgs e) {
			BrickEventHandler handler = (BrickEventHandler)Events[BrickDoubleClickEvent];
			if(handler != null)
				handler(this, e);
			ps.OnAfterChange(CreateEventArgs("BrickDoubleClick", e));
		}

		void OnDocumentChanged(EventArgs e) {
			EventHandler handler = (EventHandler)Events[DocumentChangedEvent];
			if(handler != null) handler(this, e);
		}
		/// <summary>
		/// Scroll ranges and repainting are refreshed before subscribers run, so handlers of
		/// ZoomChanged see scroll bars that already match the new zoom.
		/// </summary>
		void OnZoomChanged(EventArgs e) {
			UpdateScrollBars();
			docViewer.Invalidate();
			EventHandler handler = (EventHandler)Events[ZoomChangedEvent];
			if(handler != null) handler(this, e);
		}

		/// <summary>
		/// Command states are refreshed first, so enabled/disabled commands reflect the new page
		/// before listeners are told about it.
		/// </summary>
		void OnSelectedPageChanged(PageEventArgs e) {
			UpdateCommands();
			PageEventHandler handler = (PageEventHandler)Events[SelectedPageChangedEvent];
			if(handler != null) handler(this, e);
		}
		/// <summary>
		/// The scroll bars are synced only when a page is selected; the event is raised even when
		/// SelectedPage is null.
		/// </summary>
		internal void RaizeSelectedPageChanged() {
			if(SelectedPage != null)
				SetScrollBarValues();
			OnSelectedPageChanged(new PageEventArgs(SelectedPage));
		}

		/// <summary>
		/// CommandChanged fires only when the command set reports Dirty, and the flag is cleared
		/// before the handlers run, so repeated UpdateCommands calls with no real change raise
		/// nothing.
		/// </summary>
		void OnCommandChanged(EventArgs e) {
			if(ps == null) return;
			if(ps.CommandSet.Dirty) {
				ps.CommandSet.Dirty = false;
				EventHandler handler = (EventHandler)Events[CommandChangedEvent];
				if(handler != null) handler(this, e);
			}
		}
		#endregion

		[Category("Appearance"), DefaultValue(BorderStyle.None)]
		public BorderStyle BorderStyle {
			get { return borderStyle; }
			// Unknown enum values are rejected, and the window handle is recreated only on a real
			// change, because the border comes from CreateParams, which Windows reads only when
			// the handle is created.
			set {
				if(!System.Enum.IsDefined(typeof(BorderStyle), value)) {
					throw new InvalidEnumArgumentException("value", (int)value, typeof(BorderStyle));
				}
				if(borderStyle != value) {
					borderStyle = value;
					RecreateHandle();
				}
			}
		}
		[Category("Printing"), DefaultValue(null)]
		public PrintingSystem PrintingSystem {
			get { return ps; }
			// Handlers are removed from the old system before the field is replaced and added to
			// the new one after, so a system never keeps a stale subscription or gets two.
			// Delegate removal matches by method and target, so new delegate instances remove the
			// earlier ones. With a null value, only the document map is cleared and no document or
			// zoom events are raised.
			set {
                UnsubscribeEvents(ps);
                ps = value;
			    if(ps != null){
                    OnDocumentChanged(EventArgs.Empty);
		    		OnZoomChanged(EventArgs.Empty);
			    	UpdatePageView();
			    }
                SubscribeEvents(ps);
				UpdateDocumentMap(!lockDocumentMapChanging);
			}
		}
		[Category("Printing"), Localizable(true)]
		public bool IsMetric {
			get { return isMetric; }
			set { isMetric = value; }
		}
		[Browsable(false)]
		public int MaxPageRows { get { return Math.Max(docViewer.GetViewRows(PageSize, MinZoom), 1); } }
		[Browsable(false)]
		public int MaxPageColumns { get { return Math.Max(docViewer.GetViewColumns(PageSize, MinZoom), 1); } }
		[Category("Printing"), DefaultValue(true)]
		public bool ShowPageMargins {
			get { return showPageMargins; }
			set { showPageMargins = value; }
		}
		[Category("Printing"), DefaultValue(false)]
		public bool AutoZoom {
			get { return autoZoom; }
			set { autoZoom = value; }
		}
		/// <summary>
		/// Setting Zoom clamps the value, discards any fixed multi-page layout and raises
		/// ZoomChanged.
		/// </summary>
		[Category("Printing"), DefaultValue(1f)]
		public float Zoom {
			get { return zoom; }
			set { SetZoomFactor(value, false); }
		}
		[EditorBrowsable(EditorBrowsableState.Never), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Obsolete("This property hasn't to be used")]
		public float BrickContentZoom {
			get { return 0.15f; }
			set { }
		}
		[Category("Printing"), DefaultValue(5.0f), Browsable(false)]public float MaxZoom { get { return fMaxZoom; } }
		[Category("Printing"), DefaultValue(.10f), Browsable(false)]public float MinZoom { get { return fMinZoom; } }
		[Browsable(false)]
		public Page SelectedPage { get { return docViewer.SelectedPage; } }
		/// <summary>
		/// Wraps the progress bar; HandleCommand registers it as the progress target for the
		/// duration of each command.
		/// </summary>
		ReflectorBar reflectorBar;
		internal IProgressReflector ProgressReflector { get { return reflectorBar; } }


		PSCommandHandler commandHandler;
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
		public int SelectedPageIndex {
			get { return docViewer.SelectedPageIndex; }
			set { docViewer.SelectedPageIndex = value; }
		}
		/// <summary>
		/// The three tooltip properties read and write the popup form directly, so they are only
		/// usable while popupForm exists, that is after the constructor and before Dispose.
		/// </summary>
		[Category("Appearance"), Localizable(true)]
		public Color TooltipForeColor {
            get { return popupForm.ForeColor; }
            set { popupForm.ForeColor = value; }
		}
		[Category("Appearance"), Localizable(true)]
		public Color TooltipBackColor {
            get { return popupForm.BackColor; }
            set { popupForm.BackColor = value; }
		}
		[Category("Appearance"),Localizable(true)]
		public System.Drawing.Font TooltipFont {
            get { return popupForm.Font; }
            set { popupForm.Font = value; }
		}
		/// <summary>
		/// BackColor and ForeColor are redirected to the inner viewer, which paints the document
		/// area, instead of the control itself.
		/// </summary>
		[Category("Appearance"), Localizable(true)]
		public new Color BackColor {
            get { return docViewer.BackColor; }
            set { docViewer.BackColor = value; }
		}
		[Category("Appearance"), Localizable(true)]
		public new Color ForeColor {
            get { return docViewer.ForeColor; }
            set { docViewer.ForeColor = value; }
		}
		internal bool HandTool {
			get { return handTool; }
			// Changing the tool updates the cursor at once for whatever page is selected.
			set {
				handTool = value;
				SetCursor(SelectedPage);
			}
		}

		SizeF PageSize {
			// Falls back to a 1x1 size with no printing system, so layout math never sees a zero
			// size.
			get { return ps == null ? new SizeF(1, 1) : ps.PageSettings.PageSize; }
		}
		internal bool DocumentIsEmpty {
			get { return ps == null || ps.Document.PageCount == 0; }
		}
		internal PageMarginList Margins { get { return margins; } }
		internal DocumentViewer DocViewer { get { return docViewer; } }
		internal GdiHashtable Gdi { get { return gdi; } }
		internal PopupForm PopupForm { get { return popupForm; } }
		/// <summary>
		/// Viewer scroll offset in document units, converted to whole pixels at the current zoom;
		/// this is the value the scroll bars are set to.
		/// </summary>
		internal Size ScrollSize { get { return Size.Round(PSUnitConverter.DocToPixel(docViewer.DocOffset, zoom)); } }
		/// <summary>
		/// Below 100% the cursor offers zooming in, and at 100% or more it offers zooming out;
		/// HandlePageClick checks this cursor to decide which way a click zooms.
		/// </summary>
		protected Cursor ZoomCursor { get { return zoom < 1 ? PSCursors.ZoomOutCursor : PSCursors.ZoomInCursor; } }
		internal bool LockDocumentMapChanging { get { return lockDocumentMapChanging; } }
		protected string Status {
			// An empty value is filled lazily, so after HandleCommand resets Status to "" the next
			// read shows the empty-document message again.
			get {
				if(status.Length == 0)
					status = PreviewLocalizer.GetString(PreviewStringId.Msg_EmptyDocument);
				return status;
			}
			set { status = value; }
		}
		#endregion
		BorderStyle borderStyle = BorderStyle.None;
		/// <summary>
		/// Fixed3D maps to the sunken client-edge extended style and FixedSingle to a plain window
		/// border; None adds nothing.
		/// </summary>
		protected override CreateParams CreateParams {
			get {
				CreateParams cp = base.CreateParams;
				if(borderStyle == BorderStyle.Fixed3D) {
					cp.ExStyle |= Win32.WS_EX_CLIENTEDGE;
				} else if(borderStyle == BorderStyle.FixedSingle) {
					cp.Style |= Win32.WS_BORDER;
				}
				return cp;
			}
		}
		#region constructor
		/// <summary>
		/// The viewer needs docPanel, so it is created after InitializeComponent. Its default
		/// colors are the ones the ShouldSerialize methods treat as defaults, and it is brought to
		/// the front so it fills the panel inside the docked scroll bars. The popup, margins, GDI
		/// cache and handlers are created last; the tooltip properties and Dispose depend on them.
		/// </summary>
		public PrintControl() {
			InitializeComponent();
			docViewer = new DocumentViewer(this);
			docViewer.BackColor = SystemColors.AppWorkspace;
			docViewer.ForeColor = SystemColors.ActiveCaptionText;
			docViewer.Dock = DockStyle.Fill;
			docViewer.Size = new Size(319, 320);
			docViewer.TabIndex = 0;
			docViewer.TabStop = true;

			docViewer.Click += new EventHandler(viewer_Click);
			docViewer.Resize += new EventHandler(viewer_Resize);
			docViewer.Paint += new PaintEventHandler(viewer_Paint);
			docViewer.KeyDown += new KeyEventHandler(viewer_OnKeyDown);
			docViewer.MouseUp += new MouseEventHandler(viewer_OnMouseUp);
			docViewer.DoubleClick += new EventHandler(viewer_OnDoubleClick);
			docViewer.MouseMove += new MouseEventHandler(viewer_OnMouseMove);
			docViewer.MouseWheel += new MouseEventHandler(viewer_OnMouseWheel);
			docViewer.MouseDown += new MouseEventHandler(viewer_OnMouseDown);

			docPanel.Controls.Add(docViewer);
			docViewer.BringToFront();

			AdjustScrollBars();
			popupForm = new PopupForm();
			margins = new PageMarginList(this);
			gdi = new GdiHashtable();
			brickHandler = new BrickHandler(this);
			commandHandler = new PSCommandHandler(this);
			reflectorBar  = new ReflectorBar(progressBar);
		}

		/// <summary>
		/// Sizes the scroll bars from system metrics, and the horizontal bar is shortened by the
		/// vertical bar's width so the two do not overlap in the corner.
		/// </summary>
		void AdjustScrollBars() {
			SuspendLayout();
			vScrollBar.Width = SystemInformation.VerticalScrollBarWidth;
			hPanel.Height = SystemInformation.HorizontalScrollBarHeight;
			hScrollBar.Width = hPanel.Width - vScrollBar.Width;
			ResumeLayout();
		}
		#endregion
		#region Component Designer generated code
		/// <summary>
		/// Managed parts are released only on disposing, and each field is nulled after release;
		/// the printing system is only unsubscribed, not disposed, because the control does not
		/// create it.
		/// </summary>
		protected override void Dispose(bool disposing) {
			if(disposing) {
				if(gdi != null){
					gdi.Dispose();
					gdi = null;
				}
				if(ps != null){
					UnsubscribeEvents(ps);
					ps = null; 
				}
				if(brickHandler != null) {
					brickHandler.Dispose();
					brickHandler = null;
				}
				if(popupForm != null) {
					popupForm.Dispose();
					popupForm = null;
				}
				if(commandHandler != null) {
					commandHandler.Dispose();
					commandHandler = null;
				}
			}
			base.Dispose(disposing);
		}
		/// <summary>
		/// The popup form is shown once the control's handle exists.
		/// </summary>
		protected override void OnHandleCreated(EventArgs e) {
			base.OnHandleCreated(e);
			popupForm.Show();
		}
		#endregion
		#region DocumentMap
		/// <summary>
		/// Toggles the bookmark tree together with its splitter, then triggers a relayout.
		/// </summary>
		void ShowDocumentMap(bool show) {
			bmTreeView.Visible = splitLeft.Visible = show;
			OnResize(EventArgs.Empty);
		}
		/// <summary>
		/// Designer serialization helpers: a property is written only when it differs from the
		/// default the constructor or popup applies.
		/// </summary>
		protected bool ShouldSerializeTooltipFont() {
			return TooltipFont != DefaultFont;
		}
		protected bool ShouldSerializeTooltipBackColor() {
			return TooltipBackColor != SystemColors.Info;
		}
		protected bool ShouldSerializeTooltipForeColor() {
			return TooltipForeColor != SystemColors.InfoText;
		}
		protected bool ShouldSerializeBackColor() {
			return this.BackColor != SystemColors.AppWorkspace;
		}
		protected bool ShouldSerializeForeColor() {
			return this.ForeColor != SystemColors.ActiveCaptionText;
		}

		protected System.Windows.Forms.Splitter splitLeft;
		protected DevExpress.XtraPrinting.Native.WinControls.BookmarkTreeView bmTreeView;
		BrickHandler brickHandler;
		PopupForm popupForm;
		GdiHashtable gdi;
		System.Windows.Forms.Control docPanel;
		protected System.Windows.Forms.Panel hPanel;
		protected DevExpress.XtraEditors.HScrollBar hScrollBar;
		System.Windows.Forms.ProgressBar progressBar;
		protected DevExpress.XtraEditors.VScrollBar vScrollBar;
		#endregion

        /// <summary>
        /// Builds the child layout: the bookmark tree docked left with its splitter (both hidden at
        /// first), the progress bar docked at the bottom, and docPanel filling the rest with the
        /// vertical bar on the right and hPanel holding the horizontal bar at the bottom. Both
        /// scroll bars share scrollBar_ValueChanged for repainting, and each has its own Scroll
        /// handler.
        /// </summary>
        private void InitializeComponent() {
			this.bmTreeView = new DevExpress.XtraPrinting.Native.WinControls.BookmarkTreeView();
			this.splitLeft = new System.Windows.Forms.Splitter();
			this.hScrollBar = new DevExpress.XtraEditors.HScrollBar();
			this.vScrollBar = new DevExpress.XtraEditors.VScrollBar();
			this.progressBar = new System.Windows.Forms.ProgressBar();
			this.hPanel = new System.Windows.Forms.Panel();
			this.docPanel = new System.Windows.Forms.Control();
			this.hPanel.SuspendLayout();
			this.docPanel.SuspendLayout();
			this.SuspendLayout();
			// 
			// bmTreeView
			// 
			this.bmTreeView.BorderStyle = System.Windows.Forms.BorderStyle.None;
			this.bmTreeView.Dock = System.Windows.Forms.DockStyle.Left;
			this.bmTreeView.HideSelection = false;
			this.bmTreeView.ImageIndex = -1;
			this.bmTreeView.Name = "bmTreeView";
			this.bmTreeView.SelectedImageIndex = -1;
			this.bmTreeView.Size = new System.Drawing.Size(150, 336);
			this.bmTreeView.TabIndex = 0;
			this.bmTreeView.Visible = false;
			this.bmTreeView.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.bmTreeView_AfterSelect);
			// 
			// splitLeft
			// 
			this.splitLeft.BackColor = System.Drawing.SystemColors.Control;
			this.splitLeft.Location = new System.Drawing.Point(150, 0);
			this.splitLeft.Name = "splitLeft";
			this.splitLeft.Size = new System.Drawing.Size(3, 336);
			this.splitLeft.TabIndex = 1;
			this.splitLeft.TabStop = false;
			this.splitLeft.Visible = false;
			// 
			// progressBar
			// 
			this.progressBar.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.progressBar.Size = new System.Drawing.Size(488, 8);
			// 
			// hScrollBar
			// 
			this.hScrollBar.Anchor = (System.Windows.Forms.AnchorStyles) (
				((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right));
			this.hScrollBar.Name = "hScrollBar";
			this.hScrollBar.Size = new System.Drawing.Size(319, 16);
			this.hScrollBar.TabIndex = 5;
			this.hScrollBar.ValueChanged += new System.EventHandler(this.scrollBar_ValueChanged);
			this.hScrollBar.Scroll += new System.Windows.Forms.ScrollEventHandler(this.hScrollBar_Scroll);
			// 
			// vScrollBar
			// 
			this.vScrollBar.Dock = System.Windows.Forms.DockStyle.Right;
			this.vScrollBar.Location = new System.Drawing.Point(319, 0);
			this.vScrollBar.Name = "vScrollBar";
			this.vScrollBar.Size = new System.Drawing.Size(16, 320);
			this.vScrollBar.TabIndex = 3;
			this.vScrollBar.ValueChanged += new System.EventHandler(this.scrollBar_ValueChanged);
			this.vScrollBar.Scroll += new System.Windows.Forms.ScrollEventHandler(this.vScrollBar_Scroll);
			// 
			// hPanel
			// 
			this.hPanel.Controls.AddRange(new System.Windows.Forms.Control[] {this.hScrollBar});
			this.hPanel.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.hPanel.Location = new System.Drawing.Point(0, 320);
			this.hPanel.Name = "hPanel";
			this.hPanel.Size = new System.Drawing.Size(335, 16);
			this.hPanel.TabIndex = 4;
			// 
			// docPanel
			// 
			this.docPanel.Controls.AddRange(new System.Windows.Forms.Control[] {this.vScrollBar,
																				this.hPanel});
			this.docPanel.Dock = System.Windows.Forms.DockStyle.Fill;
			this.docPanel.Location = new System.Drawing.Point(153, 0);
			this.docPanel.Name = "docPanel";
			this.docPanel.Size = new System.Drawing.Size(335, 336);
			this.docPanel.TabIndex = 2;
			this.docPanel.TabStop = false;
			// 
			// PrintControl
			// 
			this.Controls.AddRange(new System.Windows.Forms.Control[] {this.docPanel,
																		  this.splitLeft,
																		  this.bmTreeView,
																		  this.progressBar});
			this.Name = "PrintControl";
			this.Size = new System.Drawing.Size(488, 344);
			this.TabStop = false;
			this.hPanel.ResumeLayout(false);
			this.docPanel.ResumeLayout(false);
			this.ResumeLayout(false);
		}
		/// <summary>
		/// These setters write straight into the PrintingSystem page settings and need a non-null
		/// PrintingSystem.
		/// </summary>
		internal void SetLeftMargin(int value) {
			PrintingSystem.PageSettings.LeftMargin = value;
		}
		internal void SetTopMargin(int value) {
			PrintingSystem.PageSettings.TopMargin = value;
		}
		internal void SetRightMargin(int value) {
			PrintingSystem.PageSettings.RightMargin = value;
		}
		internal void SetBottomMargin(int value) {
			PrintingSystem.PageSettings.BottomMargin = value;
		}
		#region handling keys
		/// <summary>
		/// Returns true for every key it maps, even when the command itself does nothing. Page
		/// Down/Right and Page Up/Left change pages, Up/Down scroll by one step, numpad +/- zoom,
		/// numpad / sets 100%, and numpad * fits a whole page. P prints only when Control is the
		/// sole modifier; otherwise it falls through and returns false.
		/// </summary>
		bool HandleKey(Keys key) {
			switch(key) {
				case Keys.Home:
					ExecCommand(PrintingSystemCommand.ShowFirstPage);
					return true;
				case Keys.End:
					ExecCommand(PrintingSystemCommand.ShowLastPage);
					return true;
				case Keys.Next:
				case Keys.Right:
					ExecCommand(PrintingSystemCommand.ShowNextPage);
					return true;
				case Keys.Prior:
				case Keys.Left:
					ExecCommand(PrintingSystemCommand.ShowPrevPage);
					return true;
				case Keys.Down:
					IncrementVertScroll();
					return true;
				case Keys.Up:
					DecrementVertScroll();
					return true;
				case Keys.Add:
					ExecCommand(PrintingSystemCommand.ZoomIn);
					return true;
				case Keys.Subtract:
					ExecCommand(PrintingSystemCommand.ZoomOut);
					return true;
				case Keys.Divide:
					ExecCommand(PrintingSystemCommand.Zoom, new object[] { 1 });
					return true;
				case Keys.Multiply:
					ExecCommand(PrintingSystemCommand.ViewWholePage);
					return true;
				case Keys.P:
					if(ModifierKeys != Keys.Control) break;
					ExecCommand(PrintingSystemCommand.Print);
					return true;
			}
			return false;
		}
		/// <summary>
		/// Scrolls one step, which is a fifth of the view height, then selects the first visible
		/// page and moves the scroll bars to the viewer's actual offset.
		/// </summary>
		void IncrementVertScroll() {
			docViewer.OffsetVertScroll(this.scrollY);
			docViewer.SelectedPageIndex = docViewer.StartIndex;
			SetScrollBarValues();
		}
		void DecrementVertScroll() {
			docViewer.OffsetVertScroll(-this.scrollY);
			docViewer.SelectedPageIndex = docViewer.StartIndex;
			SetScrollBarValues();
		}
		#endregion
		#region exec		
		/// <summary>
		/// A command counts as runnable if either the PrintingSystem accepts it or the local
		/// handler has an entry for it.
		/// </summary>
		internal bool CanExecCommand(PrintingSystemCommand command) {
			return (this.ps != null && this.ps.CanExecCommand(command, this)) || commandHandler.CanHandleCommand(command, this);
		}
		/// <summary>
		/// The PrintingSystem gets the first chance and can claim the command through handled; only
		/// unhandled commands reach the local table. With no PrintingSystem, the local handler
		/// still gets the call, but it returns without acting.
		/// </summary>
		public void ExecCommand(PrintingSystemCommand command, params object[] args) {
			bool handled = false;
			if(ps != null)
				ps.ExecCommand(command, args, this, ref handled);
			if(!handled)
				commandHandler.HandleCommand(command, args, this, ref handled);
		}
		public void ExecCommand(PrintingSystemCommand command) {
			ExecCommand(command, new object[] { });
		}
		#endregion
		#region commands

		/// <summary>
		/// Passes page count, selected index and bookmark count to the command set, then raises
		/// CommandChanged only if that changed some command state.
		/// </summary>
		void UpdateCommands() {
			if(ps != null)
				UpdateCommands(ps.Document.PageCount, SelectedPageIndex, ps.Document.BookmarkNodes.Count);
		}
		void UpdateCommands(int pageCount, int pageIndex, int bookmarkCount) {
			if(ps != null)
				ps.CommandSet.UpdateCommands(pageCount, pageIndex, bookmarkCount);
			OnCommandChanged(EventArgs.Empty);
		}
		#endregion

		/// <summary>
		/// Listens for background changes (repaint), document changes (full refresh) and document
		/// creation (viewer reset); null is ignored.
		/// </summary>
		void SubscribeEvents(PrintingSystem ps) {
			if(ps != null){
				ps.Graph.PageBackgrChanged += new EventHandler(graph_PageBackgrChanged);
				ps.DocumentChanged += new EventHandler(ps_DocumentChanged);
				ps.AfterDocumentCreate += new EventHandler(ps_AfterDocumentCreate);
			}
		}
		void UnsubscribeEvents(PrintingSystem ps) {
			if(ps != null) {
				ps.Graph.PageBackgrChanged -= new EventHandler(graph_PageBackgrChanged);
				ps.DocumentChanged -= new EventHandler(ps_DocumentChanged);
				ps.AfterDocumentCreate -= new EventHandler(ps_AfterDocumentCreate);
			}
		}

		/// <summary>
		/// Fits pages to the view. With saveFixed the remembered layout is negated instead of
		/// cleared, so SetPageView stops reapplying it but HandlePageClick can restore it with
		/// Math.Abs. For example, a 2x3 layout becomes -2,-3 after a click zooms to a point, and
		/// clicking the selected page again restores 2x3.
		/// </summary>
		protected void FillPagePlace(bool saveFixed) {
			if(DocumentIsEmpty) return;
			docViewer.FillPagePlace(PageSize);
			if(saveFixed) {
				fixedColumns = -Math.Abs(fixedColumns);
				fixedRows = -Math.Abs(fixedRows);
				return;
			}
			fixedColumns = 0;
			fixedRows = 0;
		}
		/// <summary>
		/// Reapplies a fixed layout only when both values are positive; suspended or cleared
		/// layouts fall back to filling the page area at the current zoom.
		/// </summary>
		void SetPageView() {
			if(fixedRows > 0 && fixedColumns > 0) {
				SetPageView(fixedColumns, fixedRows);
				return;
			}
			if(DocumentIsEmpty) return;
			docViewer.FillPagePlace(PageSize);
		}
		/// <summary>
		/// Picks the zoom at which one page fits the viewer and clears any fixed layout.
		/// </summary>
		protected void ViewWholePage() {
			float zoomFactor = docViewer.GetZoomFactor(PageSize, 1, 1);
			SetZoomFactor(zoomFactor, false);
		}
		#region find and show funcs
		public Brick FindBrick(Point screenPoint) {
			Page page = null;
			RectangleF bounds = RectangleF.Empty;
			return docViewer.FindBrickBy(screenPoint, ref page, ref bounds);
		}

		/// <summary>
		/// The brick and page come from the current mouse position, not from e. X and Y are the
		/// mouse offset from the brick's top-left corner in document units. The brick bounds are
		/// shifted by the page rectangle, and the mouse point is converted from pixels using zoom
		/// and the scroll position. With no brick under the mouse, the args carry a null brick, the
		/// found page (possibly null) and 0,0.
		/// </summary>
		BrickEventArgs CreateBrickEventArgs(EventArgs e) {
			Page page = null;
			RectangleF bounds = RectangleF.Empty;
			Brick brick = docViewer.FindBrickBy(MousePosition, ref page, ref bounds);
			if(page != null && brick != null) {
				RectangleF rect = docViewer.GetPageRect(page);
				bounds.Offset(rect.Location);
				PointF pt = docViewer.PointToClient(MousePosition);
				pt = PSUnitConverter.PixelToDoc(pt, zoom, docViewer.ScrollPos);
				float x = pt.X - bounds.X;
				float y = pt.Y - bounds.Y;
				return new BrickEventArgs(brick, page, e, x, y);
			}
			return new BrickEventArgs(null, page, e, 0, 0);
		}
		#endregion
		public void InvalidateBrick(Brick brick) {
			if(brick != null)
				docViewer.InvalidateBrick(brick);
		}

		public void SelectFirstPage() { docViewer.SelectedPageIndex = 0; }
		/// <summary>
		/// Passes a very large index and leaves it to the viewer's SelectedPageIndex setter to
		/// settle on the last page.
		/// </summary>
		public void SelectLastPage() { docViewer.SelectedPageIndex = 100000; }
		public void SelectPrevPage() { docViewer.SelectedPageIndex--; }
		public void SelectNextPage() { docViewer.SelectedPageIndex++; }

		/// <summary>
		/// Assigns only on change, so frequent mouse-move updates do not reassign the same cursor.
		/// </summary>
		public void SetCursor(Cursor cursor) {
			if(!docViewer.Cursor.Equals(cursor)) {
				docViewer.Cursor = cursor;
			}
		}

		/// <summary>
		/// Non-positive sizes are ignored. The layout is remembered as fixed before the zoom is
		/// computed. If the request exceeds what fits at MinZoom, zoom drops to MinZoom and the
		/// grid is cut down to the maximum. For example, a request of 10 columns when
		/// MaxPageColumns is 6 gives zoom 0.1 and 6 columns. Zoom is assigned directly rather than
		/// through SetZoomFactor, because that path would clear the fixed values just stored.
		/// </summary>
		public void SetPageView(int columns, int rows) {
			if(columns <= 0 || rows <= 0) return;
			fixedColumns = columns;
			fixedRows = rows;
			float zoomFactor = columns > MaxPageColumns || rows > MaxPageRows ? MinZoom : docViewer.GetZoomFactor(PageSize, columns, rows);
			zoom = Math.Min(MaxZoom, Math.Max(MinZoom, zoomFactor));
			columns = Math.Min(columns, MaxPageColumns);
			rows = Math.Min(rows, MaxPageRows);
			docViewer.SetPagePlace(PageSize, columns, rows);
			docViewer.ShowSelectedPage();
			OnZoomChanged(EventArgs.Empty);
		}
		#region eventHandlers
		/// <summary>
		/// Picking a bookmark scrolls to its brick and highlights it; any other node clears the
		/// highlight by marking the empty pair.
		/// </summary>
		void bmTreeView_AfterSelect(object sender, TreeViewEventArgs e) {
			BrickPageNode node = e.Node as BrickPageNode;
			if(node != null) {
				ShowBrick(node.Brick, node.Page);
				UpdateMarkedBrick(node.Pair);
			} else
				UpdateMarkedBrick(BrickPagePair.Empty);
		}

		/// <summary>
		/// Only one brick is marked at a time: all marks are cleared before the new one is set, and
		/// the viewer is repainted to show the change.
		/// </summary>
		void UpdateMarkedBrick(BrickPagePair bpPair) {
			PrintingSystem.ClearMarkedBricks();
			PrintingSystem.MarkBrick(bpPair.Brick, bpPair.Page);
			docViewer.Invalidate();
		}

		void ps_AfterDocumentCreate(object sender, EventArgs e) {
			docViewer.Reset();
		}

		/// <summary>
		/// The tree is refilled whenever bookmarks exist, but shown only when ensureDocumentMap is
		/// true; with no printing system or no bookmarks it is cleared and hidden.
		/// </summary>
		internal void UpdateDocumentMap(bool ensureDocumentMap) {
			if(ps != null && ps.Document.BookmarkNodes.Count > 0) {
				bmTreeView.FillNodes(ps.Document.BookmarkNodes);
				if(ensureDocumentMap) {
					ShowDocumentMap(true);
				}
			} else {
				bmTreeView.Nodes.Clear();
				ShowDocumentMap(false);
			}
		}

		/// <summary>
		/// Scroll bars go back to the top before the page view is rebuilt, then the bookmark map
		/// and command states follow. DocumentChanged is raised last, so listeners see a fully
		/// updated control.
		/// </summary>
		void ps_DocumentChanged(object sender, EventArgs e) {
			hScrollBar.Value = 0;
			vScrollBar.Value = 0;
			UpdatePageView();
            UpdateDocumentMap(!lockDocumentMapChanging);
			UpdateCommands();
			OnDocumentChanged(EventArgs.Empty);
		}
		void graph_PageBackgrChanged(object sender, EventArgs e) {
			docViewer.Invalidate();
		}
		#endregion
		#region zoom
		public void ZoomIn() {
			this.Zoom = GetZoomFactor(1);
		}
		public void ZoomOut() {
			this.Zoom = GetZoomFactor(-1);
		}
		/// <summary>
		/// Moves the zoom by one step in percent: 5 below 100% and 10 from 100% up, in the
		/// direction of sign, clamped to 10..500. For example, 0.75 plus one step is 80 (0.8), 1.0
		/// minus one step is 90 (0.9), and 0.1 minus one step is 5, clamped back to 0.1. Only the
		/// sign of the argument matters, so a wheel delta of 120 counts as +1.
		/// </summary>
		float GetZoomFactor(float sign) {
			float zoomFactor = (float)Math.Round(Zoom * 100);
			float val = zoomFactor < 100 ? 5 : 10;
			zoomFactor += Math.Sign(sign) * val;
			zoomFactor = (float)Math.Round(zoomFactor * 5 / 5);
			return Math.Max(10, Math.Min(zoomFactor, 500)) / 100; 
		}
		/// <summary>
		/// Clamps to the zoom limits, refits the pages (keeping or clearing the fixed layout per
		/// saveFixed), refreshes the scroll bars and repaint via OnZoomChanged, then scrolls the
		/// selected page back into view.
		/// </summary>
		void SetZoomFactor(float val, bool saveFixed) {
			zoom = Math.Min(MaxZoom, Math.Max(MinZoom, val));
			FillPagePlace(saveFixed);
			OnZoomChanged(EventArgs.Empty);
			docViewer.ShowSelectedPage();
		}
		#endregion
		public void SetFocus() {
			docViewer.SetFocusInternal();
		}
		#region scrolling
		/// <summary>
		/// The scroll maximum is the larger of the viewer size and the zoomed document, so the bars
		/// never have a range smaller than the window. LargeChange is one viewport plus 1, and
		/// SmallChange is a fifth of it. For example, a 400-pixel-high viewer gives LargeChange 401
		/// and SmallChange 80. scrollX and scrollY are recomputed here as a fifth of the client
		/// size in document units.
		/// </summary>
		internal void UpdateScrollBars() {
			if(DocumentIsEmpty) return;
			Size viewSize = Size.Round(PSUnitConverter.DocToPixel(docViewer.ViewSize, zoom));
			vScrollBar.Maximum = Math.Max(docViewer.Height, viewSize.Height);
			hScrollBar.Maximum = Math.Max(docViewer.Width, viewSize.Width);
			hScrollBar.Minimum = 0;
			vScrollBar.Minimum = 0;
			hScrollBar.LargeChange = docViewer.Width + 1;
			vScrollBar.LargeChange = docViewer.Height + 1;
			vScrollBar.SmallChange = vScrollBar.LargeChange / 5;
			hScrollBar.SmallChange = hScrollBar.LargeChange / 5;
			SizeF clientSize = PSUnitConverter.PixelToDoc((SizeF)docViewer.ClientSize, zoom);
			scrollX = clientSize.Width / 5;
			scrollY = clientSize.Height / 5;
			SetScrollBarValues();
		}

		/// <summary>
		/// Pushes the viewer's real offset into the bars; the Scroll handlers rely on this to
		/// overwrite whatever value the user dragged to.
		/// </summary>
		void SetScrollBarValues() {
			vScrollBar.Value = ScrollSize.Height;
			hScrollBar.Value = ScrollSize.Width;
		}

		/// <summary>
		/// Order matters: the layout is settled first, so the scroll ranges are computed for the
		/// final page placement, before the selection is reset and the view repainted.
		/// </summary>
		public void UpdatePageView() {
			SetPageView();
			UpdateScrollBars();
			docViewer.ResetSelectedPageIndex();
			docViewer.Invalidate();
		}
		#endregion
		/// <summary>
		/// Only the height is compared: this is true when one page at the current zoom is no taller
		/// than the viewer's client area, even if it is wider.
		/// </summary>
		internal bool ContainsWholePage() {
			SizeF source = PSUnitConverter.DocToPixel(PageSize, zoom);
			SizeF target = (SizeF)docViewer.ClientSize;
			return source.Height <= target.Height;
		}
		#region popupForm
		/// <summary>
		/// Shown only once per owner; the popup is offset twice the vertical scroll-bar width to
		/// the left of the point.
		/// </summary>
		void ShowInfo(Point pt) {
			if(popupForm.IsPopupOwner(this))
				return;
			int x = 2 * SystemInformation.VerticalScrollBarWidth;
			popupForm.ShowPopup(pt, MarginSide.Left, x, this);
		}
		/// <summary>
		/// Converts the clicked pixel to a point inside the page in document units, switches to
		/// 100% while suspending any fixed layout, then brings that point into view. It does
		/// nothing when the page is null or has no rectangle in the viewer.
		/// </summary>
		void ShowPagePoint(Page page, PointF pt) {
			if(page == null) return;
			RectangleF rect = docViewer.GetPageRect(page);
			if(rect.IsEmpty) return;
			pt = PSUnitConverter.PixelToDoc(pt, zoom, docViewer.ScrollPos);			
			pt = PSNativeMethods.TranslatePointF(pt,-rect.X, -rect.Y);
			SetZoomFactor(1, true);
			docViewer.ShowPagePoint(page, pt);
			SetScrollBarValues();
		}

		/// <summary>
		/// Selects the brick's page, passes the brick's location through PointToClient, asks the
		/// viewer to show that point, then repaints and resizes the scroll bars. A null brick or
		/// page is ignored.
		/// </summary>
		public void ShowBrick(Brick brick, Page page) {
			if(page == null || brick == null) return;
			SelectedPageIndex = page.Index;
			PointF pt = page.GetBrickBounds(brick).Location;
			pt = docViewer.PointToClient(Point.Round(pt));
			docViewer.ShowPagePoint(page, pt);
			docViewer.Invalidate();
			UpdateScrollBars();
		}
		#endregion
		#region viewer events

		/// <summary>
		/// Ctrl+wheel zooms by one step in the wheel's direction. Otherwise the system wheel
		/// setting is divided by 3, so the default 3 lines scrolls one scrollY step per notch,
		/// upward when Delta is positive. A negative system setting switches to page-by-page
		/// navigation, where turning the wheel down moves to the next page.
		/// </summary>
		void viewer_OnMouseWheel(object sender, MouseEventArgs e) {
			if(DocumentIsEmpty) return;
			if(ModifierKeys == Keys.Control) {
				this.Zoom = GetZoomFactor(e.Delta);
				return;
			}
			float lines = SystemInformation.MouseWheelScrollLines / 3f;
			if(lines < 0) {
				if(e.Delta < 0)
					SelectNextPage();
				else
					SelectPrevPage();
			}else{
				if(e.Delta > 0)
					lines *= -1;
				docViewer.OffsetVertScroll(lines * scrollY);
			}
			SetScrollBarValues();
		}
		#region event helpers
		/// <summary>
		/// Packs the brick, its X/Y offsets, this control and the viewer as name/value pairs for
		/// the PrintingSystem change notification; ps must be set.
		/// </summary>
		ChangeEventArgs CreateEventArgs(string eventName, BrickEventArgs e) {
			object[,] args = { { "Brick", e.Brick }, { "X", e.X }, { "Y", e.Y },
								 { "PrintControl", this }, { "PreviewControl", docViewer } };
			return PrintingSystem.CreateEventArgs(eventName, args);
		}
		#endregion
		#region mouse
		/// <summary>
		/// Clearing prevMousePos ends a hand-tool drag, so the cursor computed next is the open
		/// hand rather than the dragging one.
		/// </summary>
		void viewer_OnMouseUp(object sender, MouseEventArgs e) {
			if(DocumentIsEmpty) return;
			OnBrickUp(CreateBrickEventArgs(e));
			prevMousePos= Point.Empty;
         	SetCursor(docViewer.FindPage(MousePosition));
		}

		/// <summary>
		/// A click on an already selected page in AutoZoom mode zooms instead of raising
		/// BrickClick; a click on another page selects it and raises BrickClick. Clicks outside any
		/// page are ignored.
		/// </summary>
		void viewer_Click(object sender, EventArgs e) {
			if(DocumentIsEmpty) return;
			Page page = docViewer.FindPage(MousePosition);
			if(page == null) return;
			if(docViewer.IsSelected(page) && autoZoom) {
				HandlePageClick(page);
			} else {
				docViewer.SelectedPage = page;
				OnBrickClick(CreateBrickEventArgs(e));
			}
		}

		void viewer_OnDoubleClick(object sender, EventArgs e) {
			if(DocumentIsEmpty) return;
			OnBrickDoubleClick(CreateBrickEventArgs(e));
		}
		/// <summary>
		/// The current cursor decides the direction. With the zoom-out cursor (zoom at or above
		/// 100%), the view goes to 100% at the clicked point and keeps the fixed layout suspended.
		/// Otherwise it restores a remembered layout using the absolute values, or fits a whole
		/// page when there is none.
		/// </summary>
		void HandlePageClick(Page page) {
			if(object.Equals(Cursor.Current, PSCursors.ZoomOutCursor)) {
				Point pt = docViewer.PointToClient(MousePosition);
				ShowPagePoint(page, pt);
			} else {
				if(fixedRows != 0 && fixedColumns != 0)
					SetPageView(Math.Abs(fixedColumns), Math.Abs(fixedRows));
				else
					ViewWholePage();
			}
		}
		/// <summary>
		/// The return value of HandleKey is not used, so unmapped keys get no further handling
		/// here.
		/// </summary>
		void viewer_OnKeyDown(object sender, KeyEventArgs e) {
			if(DocumentIsEmpty) return;
			HandleKey(e.KeyCode);
		}
		#endregion
		#region draw
		/// <summary>
		/// An empty document only shows the status text. Otherwise the Graphics is scaled by zoom,
		/// so the viewer draws in document units, and the clip rectangle is converted to document
		/// units to match.
		/// </summary>
		void viewer_Paint(object sender, PaintEventArgs e) {
			if(DocumentIsEmpty) {
				DrawString(e.Graphics, Status, docViewer.ClientRectangle);
				return;
			}
			Graphics gr = e.Graphics;
			PrintingSystem.PrepareGraphics(gr);
			SetSmoothingMode(gr);
			gr.ScaleTransform(zoom, zoom);
			docViewer.Draw(gr, PSUnitConverter.PixelToDoc(e.ClipRectangle, zoom));
		}

		/// <summary>
		/// Draws bold text centered both ways in rect with the control's ForeColor; the format and
		/// font are disposed after drawing.
		/// </summary>
		void DrawString(Graphics gr, string s, Rectangle rect) {
			StringFormat format = new StringFormat();
			format.Alignment = StringAlignment.Center;
			format.LineAlignment = StringAlignment.Center;
			Font font = new Font(PrintControl.DefaultFont, FontStyle.Bold);
			using(Brush brush = new SolidBrush(ForeColor)) {
				gr.DrawString(s, font, brush, rect, format);
			}
			format.Dispose();
			font.Dispose();
		}

		/// <summary>
		/// Anti-aliasing is used only below 100%, where shrunken content benefits from smoothing.
		/// </summary>
		void SetSmoothingMode(Graphics gr) {
			gr.SmoothingMode = Zoom < 1 ? System.Drawing.Drawing2D.SmoothingMode.AntiAlias : System.Drawing.Drawing2D.SmoothingMode.None;
		}
		#endregion
		/// <summary>
		/// The popup is hidden before the layout is refit to the new size, and the scroll ranges
		/// are recomputed for it.
		/// </summary>
		void viewer_Resize(object sender, EventArgs e) {
			if(DocumentIsEmpty) return;
			popupForm.HidePopup();
			SetPageView();
			UpdateScrollBars();
		}
		void scrollBar_ValueChanged(object sender, EventArgs e) {
			docViewer.Invalidate();
		}

		/// <summary>
		/// The new thumb position in pixels is converted to document units at the current zoom.
		/// </summary>
		void hScrollBar_Scroll(object sender, ScrollEventArgs e) {
			docViewer.SetHorizScroll(PSUnitConverter.PixelToDoc((float)e.NewValue, zoom));
		}

		/// <summary>
		/// Step and page clicks move the viewer by one or five scrollY steps and then overwrite
		/// e.NewValue with the viewer's actual offset, so the bar matches wherever the viewer
		/// settled. While dragging, the page number popup follows the thumb. On release, the
		/// vertical offset is cleared if a whole page fits in height. EndScroll hides the popup,
		/// and First/Last change nothing.
		/// </summary>
		void vScrollBar_Scroll(object sender, ScrollEventArgs e) {
			float val = PSUnitConverter.PixelToDoc((float)e.NewValue, zoom);
			switch(e.Type) {
				case ScrollEventType.LargeIncrement:
					docViewer.OffsetVertScroll(5 * scrollY);
					e.NewValue = ScrollSize.Height;
					break;
				case ScrollEventType.LargeDecrement:
					docViewer.OffsetVertScroll(-5 * scrollY);
					e.NewValue = ScrollSize.Height;
					break;
				case ScrollEventType.SmallIncrement:
					docViewer.OffsetVertScroll(scrollY);
					e.NewValue = ScrollSize.Height;
					break;
				case ScrollEventType.SmallDecrement:
					docViewer.OffsetVertScroll(-scrollY);
					e.NewValue = ScrollSize.Height;
					break;
				case ScrollEventType.ThumbTrack:
					ShowScrollInfo(val);
					docViewer.SetVertScroll(val);
					docViewer.Invalidate();
					break;
				case ScrollEventType.ThumbPosition:
					docViewer.SetVertScroll(val);
					if(ContainsWholePage()) docViewer.ClearVertScroll();
					e.NewValue = ScrollSize.Height;
					break;
				case ScrollEventType.EndScroll:
					popupForm.HidePopup();
					break;
				case ScrollEventType.First:
				case ScrollEventType.Last:
					break;
			}
		}
		/// <summary>
		/// The page shown is the 1-based index of the page at the given offset; the second string
		/// is passed to the popup along with it.
		/// </summary>
		void ShowScrollInfo(float scrollVal) {
			ShowInfo(Cursor.Position);
			string s = PreviewLocalizer.GetString(PreviewStringId.ScrollingInfo_Page);
			int pageIndex = docViewer.GetStartIndex(scrollVal) + 1;
			string pageInfo = s + string.Format(": {0}", pageIndex);
			string numberInfo = s + string.Format(": {0}", 99999);
			popupForm.ShowText(pageInfo, numberInfo);
		}
		#endregion
		#region cursors
		void SetCursor(Page page) {
			SetCursor(GetCursor(page));
		}
		/// <summary>
		/// Priority: inside the page, the hand tool (closed hand while a drag is in progress) or
		/// the AutoZoom cursor wins. Next come margin-resize cursors, checked within the page's
		/// area, then a hand cursor over a brick with a non-empty Url, and finally the default
		/// cursor.
		/// </summary>
		Cursor GetCursor(Page page) {
			if(page != null) {
				PointF pt = docViewer.PointToClient(MousePosition);
				if(docViewer.PageContainsPoint(page, pt)) {
					if(handTool)
						return (!prevMousePos.IsEmpty) ? PSCursors.HandDragCursor : PSCursors.HandCursor;
					else if(AutoZoom)
						return ZoomCursor;
				}
				MarginSide side = Margins.GetPointSide(pt);
				if(side != MarginSide.None) return Margins.GetCursor(side);
			}
			Brick brick = FindBrick(MousePosition);
			if(brick != null && brick.Url.Length > 0)
				return System.Windows.Forms.Cursors.Hand;
			return System.Windows.Forms.Cursors.Default;
		}

		/// <summary>
		/// Runs the commands the control itself implements through a table from each command to a
		/// handler delegate, and owns the multiple-pages popup form; every handler acts on the
		/// PrintControl it was created for.
		/// </summary>
		class PSCommandHandler : ICommandHandler, IDisposable {
			Hashtable commandHT;
			PrintControl printControl;
			/// <summary>
			/// Always reads the control's current PrintingSystem, so the handler follows
			/// reassignments of that property.
			/// </summary>
			PrintingSystem PrintingSystem { get { return printControl.PrintingSystem; } }
			MultiplePageForm pageDialog;

			public PSCommandHandler(PrintControl printControl) {
				this.printControl = printControl;
				commandHT = new Hashtable();
				// Each command maps to one delegate; Hashtable.Add throws on a duplicate key, so a
				// command can be registered only once.
				commandHT.Add(PrintingSystemCommand.DocumentMap, new CommandEventHandler(HandleDocumentMap));
				commandHT.Add(PrintingSystemCommand.HandTool, new CommandEventHandler(HandleHandTool));
				commandHT.Add(PrintingSystemCommand.Print, new CommandEventHandler(HandlePrint));
				commandHT.Add(PrintingSystemCommand.PrintDirect, new CommandEventHandler(HandlePrintDirect));
				commandHT.Add(PrintingSystemCommand.PageSetup, new CommandEventHandler(HandlePageSetup));
				commandHT.Add(PrintingSystemCommand.Magnifier, new CommandEventHandler(HandleMagnifier));
				commandHT.Add(PrintingSystemCommand.ZoomIn, new CommandEventHandler(HandleZoomIn));
				commandHT.Add(PrintingSystemCommand.ZoomOut, new CommandEventHandler(HandleZoomOut));
				commandHT.Add(PrintingSystemCommand.Zoom, new CommandEventHandler(HandleZoom));
				commandHT.Add(PrintingSystemCommand.ViewWholePage, new CommandEventHandler(HandleViewWholePage));
				commandHT.Add(PrintingSystemCommand.ShowFirstPage, new CommandEventHandler(HandleShowFirstPage));
				commandHT.Add(PrintingSystemCommand.ShowPrevPage, new CommandEventHandler(HandleShowPrevPage));
				commandHT.Add(PrintingSystemCommand.ShowNextPage, new CommandEventHandler(HandleShowNextPage));
				commandHT.Add(PrintingSystemCommand.ShowLastPage, new CommandEventHandler(HandleShowLastPage));
				commandHT.Add(PrintingSystemCommand.FillBackground, new CommandEventHandler(HandleFillBackground));
				commandHT.Add(PrintingSystemCommand.ExportCsv, new CommandEventHandler(HandleExportCsv));
				commandHT.Add(PrintingSystemCommand.ExportGraphic, new CommandEventHandler(HandleExportGraphic));
				commandHT.Add(PrintingSystemCommand.ExportHtm, new CommandEventHandler(HandleExportHtm));
				commandHT.Add(PrintingSystemCommand.ExportMht, new CommandEventHandler(HandleExportMht));
				commandHT.Add(PrintingSystemCommand.ExportPdf, new CommandEventHandler(HandleExportPdf));
				commandHT.Add(PrintingSystemCommand.ExportRtf, new CommandEventHandler(HandleExportRtf));
				commandHT.Add(PrintingSystemCommand.ExportTxt, new CommandEventHandler(HandleExportTxt));
				commandHT.Add(PrintingSystemCommand.ExportXls, new CommandEventHandler(HandleExportXls));
				commandHT.Add(PrintingSystemCommand.SendCsv, new CommandEventHandler(HandleSendCsv));
				commandHT.Add(PrintingSystemCommand.SendGraphic, new CommandEventHandler(HandleSendGraphic));
				commandHT.Add(PrintingSystemCommand.SendMht, new CommandEventHandler(HandleSendMht));
				commandHT.Add(PrintingSystemCommand.SendPdf, new CommandEventHandler(HandleSendPdf));
				commandHT.Add(PrintingSystemCommand.SendRtf, new CommandEventHandler(HandleSendRtf));
				commandHT.Add(PrintingSystemCommand.SendTxt, new CommandEventHandler(HandleSendTxt));
				commandHT.Add(PrintingSystemCommand.SendXls, new CommandEventHandler(HandleSendXls));
				commandHT.Add(PrintingSystemCommand.ClosePreview, new CommandEventHandler(HandleClosePreview));
				commandHT.Add(PrintingSystemCommand.Watermark, new CommandEventHandler(HandleWatermark));
				commandHT.Add(PrintingSystemCommand.MultiplePages, new CommandEventHandler(HandleMultiplePages));
				pageDialog = new MultiplePageForm();
			}
			/// <summary>
			/// Disposing releases only the popup dialog, and a second call does nothing because the
			/// field is nulled.
			/// </summary>
			public void Dispose() {
				if(pageDialog != null) {
					pageDialog.Dispose();
					pageDialog = null;
				}
			}
			delegate void CommandEventHandler(object[] args, PrintControl printControl);

			/// <summary>
			/// The Export handlers allow HTML among the file types, while the Send handlers below
			/// export without it.
			/// </summary>
			void HandleExportCsv(object[] args, PrintControl printControl) {
				ExecExport("Csv", true);
			}
			void HandleExportGraphic(object[] args, PrintControl printControl) {
				ExecExport("Graphic", true);
			}
			void HandleExportHtm(object[] args, PrintControl printControl) {
				ExecExport("Htm", true);
			}
			void HandleExportMht(object[] args, PrintControl printControl) {
				ExecExport("Mht", true);
			}
			void HandleExportPdf(object[] args, PrintControl printControl) {
				ExecExport("Pdf", true);
			}
			void HandleExportRtf(object[] args, PrintControl printControl) {
				ExecExport("Rtf", true);
			}
			void HandleExportTxt(object[] args, PrintControl printControl) {
				ExecExport("Txt", true);
			}
			void HandleExportXls(object[] args, PrintControl printControl) {
				ExecExport("Xls", true);
			}

			void HandleSendCsv(object[] args, PrintControl printControl) {
				SendEmail("Csv");
			}
			void HandleSendGraphic(object[] args, PrintControl printControl) {
				SendEmail("Graphic");
			}
			void HandleSendMht(object[] args, PrintControl printControl) {
				SendEmail("Mht");
			}
			void HandleSendPdf(object[] args, PrintControl printControl) {
				SendEmail("Pdf");
			}
			void HandleSendRtf(object[] args, PrintControl printControl) {
				SendEmail("Rtf");
			}
			void HandleSendTxt(object[] args, PrintControl printControl) {
				SendEmail("Txt");
			}
			void HandleSendXls(object[] args, PrintControl printControl) {
				SendEmail("Xls");
			}

			/// <summary>
			/// A temporary print controller is installed for the print dialog and always removed
			/// afterwards, even if printing throws.
			/// </summary>
			void HandlePrint(object[] args, PrintControl printControl) {
				try {
					PrintingSystem.PrintController = new PSPrintController();
					PrintingSystem.PrintDlg();
				}
				finally {
					PrintingSystem.PrintController = null;
				}
			}
			void HandlePrintDirect(object[] args, PrintControl printControl) {
				try {
					PrintingSystem.PrintController = new PSPrintController();
					PrintingSystem.Print();
				}
				finally {
					PrintingSystem.PrintController = null;
				}
			}
			void HandlePageSetup(object[] args, PrintControl printControl) {
				PrintingSystem.PageSetup();
			}
			/// <summary>
			/// Enabling the hand tool turns AutoZoom off first; args[0] carries the on/off state.
			/// </summary>
			void HandleHandTool(object[] args, PrintControl printControl) {
				printControl.AutoZoom = false;
				printControl.HandTool = Convert.ToBoolean(args[0]);
			}
			void HandleDocumentMap(object[] args, PrintControl printControl) {
				printControl.ShowDocumentMap(Convert.ToBoolean(args[0]));
			}
			/// <summary>
			/// Mirror of HandleHandTool: the hand tool is turned off and AutoZoom takes the on/off
			/// state from args[0].
			/// </summary>
			void HandleMagnifier(object[] args, PrintControl printControl) {
				printControl.HandTool = false;
				printControl.AutoZoom = Convert.ToBoolean(args[0]);
			}
			void HandleZoom(object[] args, PrintControl printControl) {
				// args[0] is the zoom factor itself, where 1 means 100%.
				printControl.Zoom = Convert.ToSingle(args[0]);
			}
			void HandleZoomIn(object[] args, PrintControl printControl) {
				printControl.ZoomIn();
			}
			void HandleZoomOut(object[] args, PrintControl printControl) {
				printControl.ZoomOut();
			}
			void HandleViewWholePage(object[] args, PrintControl printControl) {
				printControl.ViewWholePage();
			}
			void HandleShowFirstPage(object[] args, PrintControl printControl) {
				printControl.SelectFirstPage();
			}
			void HandleShowPrevPage(object[] args, PrintControl printControl) {
				printControl.SelectPrevPage();
			}
			void HandleShowNextPage(object[] args, PrintControl printControl) {
				printControl.SelectNextPage();
			}
			void HandleShowLastPage(object[] args, PrintControl printControl) {
				printControl.SelectLastPage();
			}
			/// <summary>
			/// args[0] is the screen rectangle to show the popup at, and args[1] is the toolbar
			/// button that opened it. The hide handler is attached on every show and detached when
			/// it runs, so only one subscription exists at a time.
			/// </summary>
			void HandleMultiplePages(object[] args, PrintControl printControl) {
				tbButton = (ToolBarButton)args[1];
				pageDialog.MaxPageColumns = printControl.MaxPageColumns;
				pageDialog.MaxPageRows = printControl.MaxPageRows;
				pageDialog.HidePopup += new EventHandler(pageDialog_OnHidePopup);
				pageDialog.ShowPopup((Rectangle)args[0], printControl);
			}
			/// <summary>
			/// Releases the toolbar button, applies the chosen grid (SetPageView ignores a zero or
			/// negative choice), then detaches itself.
			/// </summary>
			void pageDialog_OnHidePopup(object sender, EventArgs e) {
				if(tbButton != null) tbButton.Pushed = false;
				printControl.SetPageView(pageDialog.SelectedColumns, pageDialog.SelectedRows);
				pageDialog.HidePopup -= new EventHandler(pageDialog_OnHidePopup);
				tbButton = null;
			}
			void HandleFillBackground(object[] args, PrintControl printControl) {
				SetBackground();
			}
			void HandleClosePreview(object[] args, PrintControl printControl) {
				Form form = printControl.FindForm();
				if(form != null) form.Close();
			}
			/// <summary>
			/// The editor gets a copy of the current page settings and watermark, and the watermark
			/// is copied back and redrawn only when the dialog returns OK.
			/// </summary>
			void HandleWatermark(object[] args, PrintControl printControl) {
				WatermarkEditorForm editor = new WatermarkEditorForm();
				PageData data = PrintingSystem.PageSettings.Data;
				editor.PageSettings.Assign(data.Margins, data.MinMargins, data.PaperKind, data.Size, data.Landscape);
				editor.Assign(PrintingSystem.Watermark);
				if(editor.ShowDialog() == DialogResult.OK) {
					PrintingSystem.Watermark.CopyFrom(editor.Watermark);
					printControl.docViewer.Invalidate();
				}
				editor.Dispose();
			}

			ToolBarButton tbButton;

			/// <summary>
			/// Returns without setting handled when there is no printing system or the control is
			/// hidden. Otherwise the progress bar is registered and the status shows the
			/// creating-document message while the command runs. Both are undone in finally, even
			/// if the handler throws. Commands not in the table leave handled false.
			/// </summary>
			public void HandleCommand(PrintingSystemCommand command, object[] args, PrintControl printControl, ref bool handled) {
				// Nothing is done when there is no printing system or the control is hidden.
				if(PrintingSystem == null || !printControl.Visible) return;
				DevExpress.XtraPrinting.ProgressReflector.RegisterReflector(printControl.ProgressReflector);
				printControl.Status = PreviewLocalizer.GetString(PreviewStringId.Msg_CreatingDocument);
				try {
					// Commands without an entry are skipped and leave handled unchanged.
					if(commandHT.ContainsKey(command)) {
						((CommandEventHandler)commandHT[command])(args, printControl);
						handled = true;
					}
				} finally {
					DevExpress.XtraPrinting.ProgressReflector.UnregisterReflector(printControl.ProgressReflector);
					printControl.Status = "";
				}
			}
			/// <summary>
			/// Checks only the table and ignores whether a printing system is set or the control is
			/// visible, so a command may be reported runnable while HandleCommand would skip it.
			/// </summary>
			public bool CanHandleCommand(PrintingSystemCommand command, PrintControl printControl) {
				return commandHT.ContainsKey(command);
			}
			#region export && email
			/// <summary>
			/// A cancelled export returns an empty name, and then nothing is sent. If reading the
			/// user name throws, the message stays empty, and the exported file is still handed to
			/// MAPI with the window handle.
			/// </summary>
			void SendEmail(string fileType) {
				string fileName = ExecExport(fileType, false);
				if(fileName.Length > 0) {
					string message = string.Empty;
					try { message = PreviewLocalizer.GetString(PreviewStringId.EMail_From) + " " + SystemInformation.UserName; }
					catch { }
					new MAPI(printControl.Handle, fileName, message, " ");
				}
			}
			/// <summary>
			/// Builds the dialog filter from the file-type list and preselects the requested type;
			/// FilterIndex is 1-based, so Csv at list index 2 becomes FilterIndex 3, and Graphic
			/// starts at the first image type. The chosen filter string, not fileType, decides the
			/// export format, so the user can switch formats in the dialog. It returns the chosen
			/// path, or "" on cancel or an empty name.
			/// </summary>
			string ExecExport(string fileType, bool permitHtml) {
				ArrayList arr = fileType.Equals("Graphic") ? GetImageFilterItems() : GetFilterItems(permitHtml);
				int index = fileType.Equals("Pdf") ? arr.IndexOf(filterPdf) :
					fileType.Equals("Txt") ? arr.IndexOf(filterTxt) :
					fileType.Equals("Csv") ? arr.IndexOf(filterCsv) :
					fileType.Equals("Mht") ? arr.IndexOf(filterMht) :
					fileType.Equals("Xls") ? arr.IndexOf(filterXls) :
					fileType.Equals("Rtf") ? arr.IndexOf(filterRtf) :
					fileType.Equals("Htm") ? arr.IndexOf(filterHtm) 
					: 0;

				SaveFileDialog fileDialog = new SaveFileDialog();
				fileDialog.Title = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_Title);
				fileDialog.FileName = ValidateFileName(PrintingSystem.Document.Name, "Document");
				fileDialog.Filter = string.Join("|", (string[])arr.ToArray(typeof(string)));
				fileDialog.FilterIndex = index + 1;
				if(DialogRunner.ShowDialog(fileDialog) != DialogResult.OK || fileDialog.FileName.Length == 0)
					return "";
				string filter = (string)arr[fileDialog.FilterIndex - 1];
				ExportTo(filter, fileDialog.FileName);
				return fileDialog.FileName;
			}
			/// <summary>
			/// Tests whether the document name is a usable path by creating and immediately
			/// deleting a file with that name; an existing file is accepted as is, and any failure
			/// falls back to defaultFileName.
			/// </summary>
			string ValidateFileName(string fileName, string defaultFileName) {
				if(File.Exists(fileName)) return fileName;
				try {
					using(FileStream fs = File.Create(fileName)) {
						fs.Close();
					}
					File.Delete(fileName);
					return fileName;
				}
				catch {
					return defaultFileName;
				}
			}
			/// <summary>
			/// The order of this list decides each filter's index in the dialog; HTML is appended
			/// last and only when permitted.
			/// </summary>
			ArrayList GetFilterItems(bool permitHtml) {
				ArrayList arr = new ArrayList(new string[] {
					filterPdf,
					filterTxt,
					filterCsv,
					filterMht,
					filterXls,
					filterRtf});
				if(permitHtml)
					arr.Add(filterHtm);
				return arr;
			}
			ArrayList GetImageFilterItems() {
				return new ArrayList(new string[] {
					filterBmp,
					filterGif,
					filterJpg,
					filterPng,
					filterTiff,
					filterEmf,
					filterWmf});
			}
			/// <summary>
			/// Matches the chosen filter string against the known filters; CSV is text export with
			/// the current culture's list separator. Any other string is treated as an image
			/// filter, and nothing is written if it matches none. The wait cursor is restored even
			/// if the export throws.
			/// </summary>
			void ExportTo(string export, string fileName) {
				CursorStorage.SetCursor(Cursors.WaitCursor);
				try {
					if(export == filterPdf) {
						PrintingSystem.ExportToPdf(fileName);
					} else if(export == filterTxt) {
						PrintingSystem.ExportToText(fileName);
					} else if(export == filterCsv) {
						PrintingSystem.ExportToText(fileName, CultureInfo.CurrentCulture.TextInfo.ListSeparator, true);
					} else if(export == filterMht) {
						PrintingSystem.ExportToMht(fileName);
					} else if(export == filterXls) {
						PrintingSystem.ExportToXls(fileName);
					} else if(export == filterRtf) {
						PrintingSystem.ExportToRtf(fileName);
					} else if(export == filterHtm) {
						PrintingSystem.ExportToHtml(fileName);
					} else {
						ImageFormat format = GetImageFormat(export);
						if(format != null)
							PrintingSystem.ExportToImage(fileName, format);
					}
				} finally {
					CursorStorage.RestoreCursor();
				}
			}
			ImageFormat GetImageFormat(string s) {
				if(s == filterBmp) return ImageFormat.Bmp;
				if(s == filterGif) return ImageFormat.Gif;
				if(s == filterJpg) return ImageFormat.Jpeg;
				if(s == filterPng) return ImageFormat.Png;
				if(s == filterTiff) return ImageFormat.Tiff;
				if(s == filterEmf) return ImageFormat.Emf;
				if(s == filterWmf) return ImageFormat.Wmf;
				return null;
			}

			/// <summary>
			/// Filter strings are built once, when the class is first used, from localized names
			/// plus the extension pattern; later changes to the localizer do not affect them.
			/// </summary>
			static string filterBmp = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterBmp) + "|*.bmp";
			static string filterGif = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterGif) + "|*.gif";
			static string filterJpg = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterJpeg) + "|*.jpg";
			static string filterPng = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterPng) + "|*.png";
			static string filterTiff = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterTiff) + "|*.tiff";
			static string filterEmf = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterEmf) + "|*.emf";
			static string filterWmf = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterWmf) + "|*.wmf";
			static string filterPdf = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterPdf) + " (*.pdf)|*.pdf";
			static string filterTxt = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterTxt) + " (*.txt)|*.txt";
			static string filterCsv = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterCsv) + " (*.csv)|*.csv";
			static string filterMht = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterMht) + " (*.mht)|*.mht";
			static string filterXls = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterXls) + " (*.xls)|*.xls";
			static string filterRtf = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterRtf) + " (*.rtf)|*.rtf";
			static string filterHtm = PreviewLocalizer.GetString(PreviewStringId.SaveDlg_FilterHtm) + " (*.htm, *.html)|*.htm;*.html";

			#endregion

			#region background
			/// <summary>
			/// The page background color changes only when the color dialog returns OK.
			/// </summary>
			void SetBackground() {
				ColorDialog dialog = new ColorDialog();
				dialog.Color = PrintingSystem.Graph.PageBackColor;
				if(DialogRunner.ShowDialog(dialog) == DialogResult.OK)
					PrintingSystem.Graph.PageBackColor = dialog.Color;
			}
			#endregion
		}
		#endregion
	}
}
