/*
 * Holds the state behind printing a brick document: page settings, links, a lazily created
 * document and preview form, marked bricks, command handlers and command visibility. Begin marks
 * the system as initializing, finalizes the active link and starts the document; End closes it,
 * and End(link) then records the link that later margin and page-setting changes are pushed to.
 * Printing goes through CreatePrintDocument, which builds a nested PrintDocument that draws one
 * stored page per PrintPage event, then through PrintDocument, which turns some printer errors
 * into message boxes. Export methods hand the current Document to a builder for each format, and
 * overloads taking a path wrap a newly created file stream. While the initializing flag is set,
 * the change, margin, page-setting, page-paint and StartPrint events are not raised.
 */
using System;
using System.IO;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.Drawing.Design;
using System.Drawing.Imaging;
using System.Windows.Forms;
using System.Text;
using System.Runtime.Remoting;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraPrinting.Export.Web;
using DevExpress.XtraPrinting.Export.Text;
using DevExpress.XtraPrinting.Export.Pdf;
using DevExpress.XtraPrinting.Export.Rtf;
using DevExpress.XtraPrinting.Export.Imaging;
using DevExpress.XtraPrinting.Export.XLS;
using DevExpress.XtraPrinting.Preview;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Localization;
using DevExpress.XtraPrinting.Control;
using DevExpress.XtraPrinting.Context;
using DevExpress.XtraPrinting.Export;

namespace DevExpress.XtraPrinting {
	using DevExpress.Utils.About;

	[Designer("DevExpress.XtraPrinting.Design.PrintingSystemDesigner,DevExpress.XtraPrinting3.Design")]
	[DefaultProperty("Links")]
	public partial class PrintingSystem : Component, ISupportInitialize, IPrintingSystem, IAccessible {
		/// <summary>
		/// PrintDocument over the pages of the owning system's Document. index tracks the next page
		/// to draw across PrintPage events, and the device's minimum margins are read once, on the
		/// first page that is drawn.
		/// </summary>
		private class PSPrintDocument : PrintDocument {
			/// <summary>
			/// Captured in the constructor, so this instance keeps printing the Document that
			/// existed when it was created.
			/// </summary>
			Document doc;
			/// <summary>
			/// Page-sized rectangle at the origin. It is shifted by minus the device's minimum
			/// margins when drawing, because the printer Graphics origin sits at the corner of the
			/// printable area.
			/// </summary>
			RectangleF pageRect;
			Color backColor;

			/// <summary>
			/// CreatePrintDocument uses this overload when no printer is installed, so
			/// DefaultPageSettings and PrinterSettings keep the PrintDocument defaults.
			/// </summary>
			public PSPrintDocument(PrintingSystem ps, Color backColor) : this(ps, backColor, null) {
            }

            /// <summary>
            /// Zero-based index of the next page to print. It carries over between PrintPage calls,
            /// and this class never resets it.
            /// </summary>
            int index = 0;
            PrintingSystem ps = null;
            /// <summary>
            /// margins are the user's margins from the page settings. minMargins stays null until
            /// the first page is drawn, and after that holds the device's hard margins.
            /// </summary>
            Margins margins = null, minMargins = null;

			/// <summary>
			/// Applies the given settings and opens the full page range. For example, a 5-page
			/// document gets Minimum and From 1, and Maximum and To 5. The print dialog can then
			/// narrow From and To within those bounds.
			/// </summary>
			public PSPrintDocument(PrintingSystem ps, Color backColor, System.Drawing.Printing.PageSettings sets) {
                this.ps = ps;
                this.doc = ps.Document;
                this.backColor = backColor;
                this.DocumentName = ps.Document.Name;
                this.margins = ps.PageSettings.Margins;
                this.pageRect = new RectangleF(PointF.Empty, ps.PageSettings.PageSize);
                if(sets != null) {
                    this.DefaultPageSettings = sets;
                    this.PrinterSettings = sets.PrinterSettings;
                    this.PrinterSettings.MinimumPage = 1;
                    this.PrinterSettings.MaximumPage = doc.PageCount;
                    this.PrinterSettings.FromPage = 1;
                    this.PrinterSettings.ToPage = doc.PageCount;
                }
            }
            /// <summary>
            /// A null controller leaves the PrintDocument's own controller in place.
            /// GetActualPrintController returns null when no controller was assigned and the status
            /// dialog is allowed.
            /// </summary>
            public void SetPrintController(PrintController printController) {
				if(printController != null)
                    this.PrintController = printController;
            }
            /// <summary>
            /// Prints one page per call, starting at FromPage and advancing index when a page is
            /// drawn; HasMorePages is recomputed from the advanced index so printing stops after ToPage.
            /// </summary>
            protected override void OnPrintPage(PrintPageEventArgs e) {
                base.OnPrintPage(e);
                Graphics gr = e.Graphics;
                // On the first call this jumps to the start of the chosen range. With FromPage 3,
                // index goes from 0 to 2, because indexes are zero-based.
                index = Math.Max(index, PrinterSettings.FromPage - 1);
                // If the Graphics is null or the index is out of range, nothing is drawn and
                // HasMorePages comes straight from CanPrint.
                if(gr != null && CanPrint(index)) {
					// Hard margins can only be measured on a printer Graphics, so they are taken
					// on the first drawn page and reused for the rest of the job.
					if(minMargins == null) {
                        minMargins = GetMinMargins(gr);
                        // If the user declines the margins warning, the whole job is cancelled
                        // before any page is drawn.
                        if(!ValidateMargins()) {
                            e.Cancel = true;
                            return;
                        }
                    }
					PrintingSystem.PrepareGraphics(gr);
					MarginsF mf = new MarginsF(minMargins);
					// Page.IsPrinting is a static flag that is true only while this page draws.
					// The finally clears it even when DrawInternal throws.
					Page.IsPrinting = true;
					try {
						// Shifting the page rectangle left and up by the hard margins lines up
						// page coordinates with the printable-area origin of the printer Graphics.
						doc.Pages[index].DrawInternal(new GdiGraphics(gr), 
							RectFBase.Offset(pageRect, -mf.Left, -mf.Top), 
							RectangleF.Empty, false);
					}
					finally {
						Page.IsPrinting = false;
					}
                    // The index advances only after a page is drawn, so a call with a null
                    // Graphics does not consume a page.
                    index++;
                }
                // Example: with From 1 and To 3, drawing index 2 raises index to 3. CanPrint(3) is
                // false, so the job ends after three pages.
                e.HasMorePages = CanPrint(index);
            }
            /// <summary>
            /// Returns false only when all of these hold: ShowMarginsWarning is on, some user
            /// margin is below the device minimum, the localized text is non-empty, and the user
            /// answers No. Under ASP the box returns Yes without showing anything.
            /// </summary>
            private bool ValidateMargins() {
                if(ps.ShowMarginsWarning && CompareMargins(margins, minMargins) < 0) {
                    string text = PreviewLocalizer.GetString(PreviewStringId.Msg_PageMarginsWarning);
                    if(text.Length > 0)
                        return DialogResult.Yes == new PSMessageBox(DialogResult.Yes).Show(text, "XtraPrinting", MessageBoxButtons.YesNo, MessageBoxIcon.Question);
                }
                return true;
            }
            /// <summary>
            /// Maps the one-based FromPage and ToPage onto zero-based indexes. From 2 To 4 accepts
            /// indexes 1, 2 and 3.
            /// </summary>
            public bool CanPrint(int pageIndex) {
                return pageIndex >= PrinterSettings.FromPage - 1 && pageIndex < PrinterSettings.ToPage;
            }
            /// <summary>
            /// Left and top are the physical offset. Right and bottom are the physical size minus
            /// the offset minus the printable size, clamped at 0. Example: width 5100, offset 75
            /// and printable width 4950 give a right margin of 75.
            /// </summary>
            private Margins GetMinMargins(Graphics graph) {
				DeviceCaps dc = new DeviceCaps(graph);
				try {
					Size hvSize = dc.GetHVSize();
					Size physSize = dc.GetPhysSize();
					Point offset = dc.GetPhysOffset();
					return new Margins(offset.X, Math.Max(0, physSize.Width - offset.X - hvSize.Width), 
                        offset.Y, Math.Max(0, physSize.Height - offset.Y - hvSize.Height));
				} finally { 
					// Disposed in finally, so the device-caps wrapper is released even when a
					// query throws.
					dc.Dispose(); 
				}
            }
            /// <summary>
            /// Returns -1 if any side of m1 is smaller than the same side of m2, otherwise 1. It
            /// never returns 0, so equal margins pass the check.
            /// </summary>
            private int CompareMargins(Margins m1, Margins m2) {
                if(m1.Top < m2.Top || m1.Right < m2.Right || m1.Bottom < m2.Bottom || m1.Left < m2.Left)
                    return -1;
                return 1;
            }
        }

		#region static
		/// <summary>
		/// Message box wrapper. While PSNativeMethods.AspIsRunning is true, it shows nothing and
		/// returns the preset result, which is None for the parameterless constructor.
		/// </summary>
		private class PSMessageBox {
            DialogResult result = DialogResult.None;
            public PSMessageBox() {}
            public PSMessageBox(DialogResult result) {
                this.result = result;
            }
			public DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) {
                if(PSNativeMethods.AspIsRunning)
                    return result;
                return MessageBox.Show(text, caption, buttons, icon);
            }
			public DialogResult Show(string text, MessageBoxButtons buttons, MessageBoxIcon icon) {
				if(PSNativeMethods.AspIsRunning)
					return result;
				// Uses the active form's title as the caption when it is non-empty. Any exception
				// while reading it, such as when there is no active form, keeps this default
				// caption.
				string caption = "PrintingSystem";
                try {
                    Form active = Form.ActiveForm;
                    if(active.Text.Length > 0) 
						caption = active.Text;
                } catch { }
                return MessageBox.Show(text, caption, buttons, icon);
            }
		}

		/// <summary>
		/// One value shared by all PrintingSystem instances, read and written through DrawingPage.
		/// </summary>
		static Page drawingPage = null;
		static PrintingSystem() {
		}

		/// <summary>
		/// Each row of an n×2 array becomes a name/value pair, in row order:
		/// {{"Side","Left"},{"Value",10f}} adds Side and then Value. A null array adds nothing.
		/// Column 0 must hold strings or null, or the cast throws.
		/// </summary>
		static internal ChangeEventArgs CreateEventArgs(string eventName, object[,] parameters) {
            ChangeEventArgs e = new ChangeEventArgs(eventName);
            if(parameters != null) {
                for(int count = parameters.GetLength(0), i = 0; i < count; i++)
                    e.Add((string)parameters[i, 0], parameters[i, 1]);
            }
            return e;
        }
		internal static void PrepareGraphics(Graphics gr) {
			// GraphicsUnit.Document is 1/300 inch, the coordinate space used when pages draw to
			// the printer.
			gr.PageUnit = GraphicsUnit.Document;
		}
		public static Page DrawingPage {
			get { return drawingPage; }
			set { drawingPage = value; }
		}
		#endregion
		private XtraPageSettings xtraSettings = null;
		private LinkCollection links = null;
		private PrintPreviewForm previewForm = null;
		private Document fDocument = null;
		private BrickGraphics brickGraphics = null;
		private bool initializing = false;
		/// <summary>
		/// Set by End(link) and cleared by FinalizeLink. Margin and page-settings changes call
		/// UpdatePageSettingsInternal on it.
		/// </summary>
		private LinkBase activeLink = null;
		/// <summary>
		/// Brick/page pairs added by MarkBrick and looked up by page index in GetMarkedBricks.
		/// </summary>
		private BrickPagePairCollection markedPairs = new BrickPagePairCollection();
		private GdiHashtable gdi = null;
		private bool locked = false;
		private Watermark watermark = null;
		private PrintController printController = null;
		private bool showMarginsWarning = true, showPrintStatusDialog = true;
		/// <summary>
		/// ICommandHandler instances without duplicates. CanExecCommand and ExecCommand query them
		/// newest first.
		/// </summary>
		private ArrayList commandHandlers;
		private CommandSet commandSet;

		internal static bool IsVisible(System.Windows.Forms.Control control) {
			return control != null && control.Visible;
		}

		string IPrintingSystem.Version { 
			get { return typeof(PrintingSystem).Assembly.GetName().Version.ToString(); }
		}

		[DefaultValue(true), Category("Behavior")]
		public bool ShowMarginsWarning {
			get { return showMarginsWarning; }
			set { showMarginsWarning = value; }
		}

		[DefaultValue(true), Category("Behavior")]
		public bool ShowPrintStatusDialog {
			get { return showPrintStatusDialog; }
			set { showPrintStatusDialog = value; }
		}
		
		[Category("Behavior"), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public ExportOptions ExportOptions {
			get { return exportOptions; }
		}

		ExportOptions exportOptions = new ExportOptions();

		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public XtraPageSettings PageSettings {
			get {
				if(xtraSettings == null)
					xtraSettings = new XtraPageSettings(this);
				return xtraSettings;
			}
		}

		[Browsable(false)]
		public virtual PrintPreviewForm PreviewForm { 
			get {
				if(PSNativeMethods.AspIsRunning)
					return null;
				if(previewForm == null || previewForm.IsDisposed) {
					previewForm = new PrintPreviewForm();
					previewForm.PrintingSystem = this;
				}    
				return previewForm;
			}
		}

		[Category("Printing"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content), 
		Editor("DevExpress.XtraPrinting.Design.LinkItemsEditor,DevExpress.XtraPrinting3.Design", typeof(UITypeEditor))]
		public LinkCollection Links {
			get { 
				if(links == null)
					links = new LinkCollection(this);
				return links; 
			}
		}

		[Browsable(false)]
		public BrickGraphics Graph {
			get { return brickGraphics; }
		}

		[Browsable(false)]
		public Document Document {
			get { 
				// A null or disposed document is replaced by a new PSLinkDocument, so this getter
				// never returns a disposed instance.
				if(DocumentIsDisposed(fDocument))
					fDocument = new PSLinkDocument(this, new MethodInvoker(AfterBuildPages));
				return fDocument; 
			}
		}

		[Browsable(false)]
		public Margins PageMargins {
			get { return PageSettings.Margins; }
		}

		[Browsable(false)]
		public Rectangle PageBounds {
			get {return PageSettings.Bounds; } 
		}

		internal GdiHashtable Gdi {
			get { return gdi; }
		}

		[Category("Appearance")]
		public Watermark Watermark {
			get {
				if (watermark == null) 
					watermark = new Watermark();
				return watermark;
			}
		}

		internal CommandSet CommandSet{
			get{return commandSet;}
		}

		internal bool Locked {
			get { return locked; } 
		}

		internal LinkBase ActiveLink {
			get { return activeLink; }
		}

		internal PrintController PrintController {
			get { return printController; }
			set { printController = value; }
		}

		internal bool PrinterExists {
			get {
				// Any exception while enumerating the installed printers counts as no printer.
				try {
					return PrinterSettings.InstalledPrinters.Count > 0;
				} catch {
					return false;
				}
			}
		}

		#region Events
		internal event EventHandler BeforeDocumentCreate {
			// Handlers are stored in Component.Events and keyed by the static objects declared
			// below.
			add { base.Events.AddHandler(BeforeDocumentCreateEvent, value); }
			remove { base.Events.RemoveHandler(BeforeDocumentCreateEvent, value); }
		}

		internal event EventHandler AfterDocumentCreate {
			add { base.Events.AddHandler(AfterDocumentCreateEvent, value); }
			remove { base.Events.RemoveHandler(AfterDocumentCreateEvent, value); }
		}

		internal event EventHandler DocumentChanged {
			add { base.Events.AddHandler(DocumentChangedEvent, value); }
			remove { base.Events.RemoveHandler(DocumentChangedEvent, value); }
		}

		[Category("Property Changed")]
		public event MarginsChangeEventHandler AfterMarginsChange {
			add { base.Events.AddHandler(AfterMarginsChangeEvent, value); }
			remove { base.Events.RemoveHandler(AfterMarginsChangeEvent, value); }
		}

		[Category("Property Changed")]
		public event MarginsChangeEventHandler BeforeMarginsChange {
			add { base.Events.AddHandler(BeforeMarginsChangeEvent, value); }
			remove { base.Events.RemoveHandler(BeforeMarginsChangeEvent, value); }
		}

		[Category("Action")]
		public event PageEventHandler BeforePagePaint {
			add { base.Events.AddHandler(BeforePagePaintEvent, value); }
			remove { base.Events.RemoveHandler(BeforePagePaintEvent, value); }
		}

		[Category("Action")]
		public event PageEventHandler AfterPagePaint {
			add { base.Events.AddHandler(AfterPagePaintEvent, value); }
			remove { base.Events.RemoveHandler(AfterPagePaintEvent, value); }
		}

		[Category("Property Changed")]
		public event ChangeEventHandler BeforeChange {
			add { base.Events.AddHandler(BeforeChangeEvent, value); }
			remove { base.Events.RemoveHandler(BeforeChangeEvent, value); }
		}

		[Category("Property Changed")]
		public event ChangeEventHandler AfterChange {
			add { base.Events.AddHandler(AfterChangeEvent, value); }
			remove { base.Events.RemoveHandler(AfterChangeEvent, value); }
		}

		[Category("Property Changed")]
		public event EventHandler PageSettingsChanged {
			add { base.Events.AddHandler(PageSettingsChangedEvent, value); }
			remove { base.Events.RemoveHandler(PageSettingsChangedEvent, value); }
		}

		[Category("Action")]
		public event PrintDocumentEventHandler StartPrint {
			add { base.Events.AddHandler(StartPrintEvent, value); }
			remove { base.Events.RemoveHandler(StartPrintEvent, value); }
		}

		/// <summary>
		/// Raised even while initializing, as are the two document-create events, unlike the change
		/// and paint events that follow.
		/// </summary>
		protected internal void OnDocumentChanged(EventArgs e) {
			EventHandler handler = base.Events[DocumentChangedEvent] as EventHandler;
			if(handler != null) handler(this, e);
		}
		protected internal void OnBeforeDocumentCreate(EventArgs e) {
			EventHandler handler = base.Events[BeforeDocumentCreateEvent] as EventHandler;
			if(handler != null) handler(this, e);
		}
		protected internal void OnAfterDocumentCreate(EventArgs e) {
			EventHandler handler = base.Events[AfterDocumentCreateEvent] as EventHandler;
			if(handler != null) handler(this, e);
		}
        void OnStartPrint(PrintDocumentEventArgs e) {
            if(initializing) return;
            PrintDocumentEventHandler handler = Events[StartPrintEvent] as PrintDocumentEventHandler;
            if(handler != null) handler(this, e);
        }

		internal void OnBeforeChange(ChangeEventArgs e) {
			if(initializing) return;
			ChangeEventHandler handler = (ChangeEventHandler)base.Events[BeforeChangeEvent];
			if(handler != null) handler(this, e);
		}
		internal void OnAfterChange(ChangeEventArgs e) {
			if(initializing) return;
			ChangeEventHandler handler = (ChangeEventHandler)base.Events[AfterChangeEvent];
			if(handler != null) handler(this, e);
		}
		internal void OnBeforePagePaint(PageEventArgs e) {
			if(initializing) return;
			PageEventHandler handler = (PageEventHandler)base.Events[BeforePagePaintEvent];
			if (handler != null) handler(this, e);
		}
		internal void OnAfterPagePaint(PageEventArgs e) {
			if(initializing) return;
			PageEventHandler handler = (PageEventHandler)base.Events[AfterPagePaintEvent];
			if (handler != null) handler(this, e);
		}
		/// <summary>
		/// Raises the typed BeforeMarginsChange handlers first. It then raises BeforeChange with a
		/// Value entry seeded from their possibly edited value, and returns whatever the
		/// BeforeChange handlers left in Value. While initializing, the input value comes back
		/// unchanged.
		/// </summary>
		internal float OnBeforeMarginsChange(MarginSide side, float value) {
			if(initializing) return value;
			MarginsChangeEventArgs e = new MarginsChangeEventArgs(side, value);
			MarginsChangeEventHandler handler = (MarginsChangeEventHandler)base.Events[BeforeMarginsChangeEvent];
			if(handler != null) handler(this, e);
			ChangeEventArgs arg = CreateEventArgs("BeforeMarginsChange", 
				new object[2, 2]{{"Side", Convert.ToString(side)}, {"Value", e.Value}});
			OnBeforeChange(arg);
			return (float)arg.ValueOf("Value");
		}
		/// <summary>
		/// Pushes the change to the active link first, then raises AfterMarginsChange and the
		/// generic AfterChange with the same side and value. While initializing, nothing happens.
		/// </summary>
		internal void OnAfterMarginsChange(MarginSide side, float value) {
			if(initializing) return;

			if(activeLink != null)
				activeLink.UpdatePageSettingsInternal();
			
			MarginsChangeEventArgs e = new MarginsChangeEventArgs(side, value);
			MarginsChangeEventHandler handler = (MarginsChangeEventHandler)base.Events[AfterMarginsChangeEvent];
			if(handler != null) handler(this, e);
			ChangeEventArgs arg = CreateEventArgs("AfterMarginsChange",
				new object[2, 2]{{"Side", Convert.ToString(side)}, {"Value", value}});
			OnAfterChange(arg);
		}
		/// <summary>
		/// Same order as OnAfterMarginsChange: update the active link, raise the typed event, then
		/// raise AfterChange named PageSettingsChanged with no parameters.
		/// </summary>
		internal void OnPageSettingsChanged() {
			if(initializing) return;
			if(activeLink != null)
				activeLink.UpdatePageSettingsInternal();
			EventHandler handler = (EventHandler)base.Events[PageSettingsChangedEvent];
			if(handler != null) handler(this, EventArgs.Empty);
			ChangeEventArgs arg = CreateEventArgs("PageSettingsChanged", null);
			OnAfterChange(arg);
		}

		#region EventHandler
		/// <summary>
		/// Unique keys into Component.Events, one per event. They are shared by all instances
		/// because they are static.
		/// </summary>
		static readonly object 
			AfterMarginsChangeEvent = new object(), 
			BeforeMarginsChangeEvent = new object(),
			BeforePagePaintEvent = new object(), 
			AfterPagePaintEvent = new object(),
			BeforeChangeEvent = new object(),
			AfterChangeEvent = new object(),
			PageSettingsChangedEvent = new object(),
			StartPrintEvent = new object(),
			BeforeDocumentCreateEvent = new object(),
			AfterDocumentCreateEvent = new object(),
			DocumentChangedEvent = new object();
		#endregion		
		#endregion		

		public PrintingSystem() {
			brickGraphics = new BrickGraphics(this);
			commandHandlers = new ArrayList();
			gdi = new GdiHashtable();
			// Starts with the full command list from PSCommandHelper. Begin later hides and
			// disables parts of it.
			commandSet = new CommandSet(PSCommandHelper.GetCommands(), false);
		}
		public PrintingSystem(IContainer container) : this() {
			// Adding the component to the container ties its disposal to the container's.
			container.Add(this);
		}

		public CommandVisibility GetCommandVisibility(PrintingSystemCommand command) {
			return commandSet.GetCommandVisibility(command);
		}
		/// <summary>
		/// Public overloads pass Priority.High, while the defaults set in Begin pass Priority.Low.
		/// </summary>
		public void SetCommandVisibility(PrintingSystemCommand command, CommandVisibility visibility) {
			SetCommandVisibility(command, visibility, Priority.High);
		}
		public void SetCommandVisibility(PrintingSystemCommand[] commands, CommandVisibility visibility) {
			SetCommandVisibility(commands, visibility, Priority.High);
		}
		internal void SetCommandVisibility(PrintingSystemCommand command, CommandVisibility visibility, Priority priority) {
			commandSet.SetCommandVisibility(command, visibility, priority);
		}
		internal void SetCommandVisibility(PrintingSystemCommand[] commands, CommandVisibility visibility, Priority priority) {
			commandSet.SetCommandVisibility(commands, visibility, priority);
		}
		public void AddCommandHandler(ICommandHandler handler) {
			// Duplicates are ignored, so each handler is asked at most once per command.
			if(!commandHandlers.Contains(handler))
            	commandHandlers.Add(handler);
		}
        public void RemoveCommandHandler(ICommandHandler handler) {
            commandHandlers.Remove(handler);
        }
		/// <summary>
		/// Walks the handlers newest first and returns true at the first one that claims the
		/// command. An exception from any handler ends the walk and yields false.
		/// </summary>
		internal bool CanExecCommand(PrintingSystemCommand command, PrintControl printControl) {
			try {
				for(int i = commandHandlers.Count - 1; i >= 0 ; i--) { 
					if(((ICommandHandler)commandHandlers[i]).CanHandleCommand(command, printControl))
						return true;
				}
			} catch { }
			return false;
		}
		/// <summary>
		/// The newest handler gets the first try, and the loop stops once a handler sets handled.
		/// An exception from any handler ends the walk quietly and leaves handled as the last
		/// handler set it.
		/// </summary>
		internal void ExecCommand(PrintingSystemCommand command, object[] args, PrintControl printControl, ref bool handled) {
			try {
				for(int i = commandHandlers.Count - 1; i >= 0 ; i--) {
					((ICommandHandler)commandHandlers[i]).HandleCommand(command, args, printControl, ref handled);
					if(handled)
						return;
				}
			} catch { }
		}
		
		private void SetDocument(Document doc) {
			// Disposes the old document only when it is a different instance that is still alive.
			if(doc == fDocument) return;
			if(!DocumentIsDisposed(fDocument))
				fDocument.Dispose();
			fDocument = doc;
		}
		
		public void MarkBrick(Brick brick, Page page) {
			// Pairs with a null brick or page are ignored, both when marking and when unmarking.
			if(page != null && brick != null) 
				markedPairs.Add(new BrickPagePair(brick, page));
		}
		public void UnmarkBrick(Brick brick, Page page) {
			if(page != null && brick != null)
				markedPairs.Remove(new BrickPagePair(brick, page));
		}
		internal void ClearMarkedBricks() {
			markedPairs.Clear();
		}
		internal IList GetMarkedBricks(Page page) {
			// page must not be null, because only its Index is used for the lookup.
			return markedPairs.GetBricks(page.Index);
		}
		
		protected override void Dispose(bool disposing) {
			// Releases the GDI cache, every link, the preview form if it is still alive and the
			// current document, then clears the marked bricks and handlers. The links are disposed
			// but stay in the collection.
			if(disposing) {
				if(gdi != null) {
					gdi.Dispose();
					gdi = null;
				}
				if(links != null) {
					for(int i = 0 ; i < links.Count ; i++)
						links[i].Dispose();
				}
				if(previewForm != null && !previewForm.IsDisposed)
					previewForm.Dispose();
				if(!DocumentIsDisposed(fDocument))
					fDocument.Dispose();
				markedPairs.Clear();
				commandHandlers.Clear();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Designer initialization sets the same flag as Begin, so change and paint events stay
		/// quiet until EndInit.
		/// </summary>
		void ISupportInitialize.BeginInit() {
			initializing = true;
		}
		void ISupportInitialize.EndInit() {
			initializing = false;
		}

		object IAccessible.InvokeMethod(string name, object[] args) {
			return Accessor.InvokeMethod(this, name, args);
		}

		object IAccessible.GetProperty(string name) {
			return Accessor.GetProperty(this, name);
		}

		void IAccessible.SetProperty(string name, object value) {
			Accessor.SetProperty(this, name, value);
		}

		public virtual IBrick CreateBrick(string typeName) {
			// The short type name is appended to the DevExpress.XtraPrinting namespace, and a null
			// assembly name makes Activator search the executing assembly. The created object must
			// implement IBrick, or the cast throws.
			ObjectHandle handle = Activator.CreateInstance(null, "DevExpress.XtraPrinting." + typeName);
			return (IBrick)handle.Unwrap();
		}
		
		public void InsertPageBreak(float pos) {
			// pos is given in brickGraphics.Dpi units and is converted to document units before it
			// reaches the document.
			Document.InsertPageBreak(GraphicsUnitConverter.Convert(pos, brickGraphics.Dpi, GraphicsDpi.Document));
		}
		public void ClearContent() {
			// Reads the field rather than Document, so a missing document is not created just to
			// be cleared.
			if(fDocument != null)
				fDocument.ClearContent();
		}

		public void Lock() {
			locked = true;
		}
		public void Unlock() {
			locked = false;
		}

		/// <summary>
		/// Starts a new build. It suppresses events, finalizes the active link, drops every command
		/// handler, and hides Customize, Find, EditPageHF and the CSV, HTML, MHT, RTF, text and XLS
		/// export and send commands at low priority. It then resets the default brick style and
		/// begins the document.
		/// </summary>
		public void Begin() {
			initializing = true;
			FinalizeLink(activeLink);
			commandHandlers.Clear();
			SetCommandVisibility(
				new PrintingSystemCommand[]{PrintingSystemCommand.Customize, 
											   PrintingSystemCommand.Find, 
											   PrintingSystemCommand.EditPageHF}, 
				CommandVisibility.None, Priority.Low);
			SetCommandVisibility(
				new PrintingSystemCommand[]{PrintingSystemCommand.ExportCsv, 
											   PrintingSystemCommand.ExportHtm, 
											   PrintingSystemCommand.ExportMht, 
											   PrintingSystemCommand.ExportRtf, 
											   PrintingSystemCommand.ExportTxt, 
											   PrintingSystemCommand.ExportXls,
											   PrintingSystemCommand.SendCsv, 
											   PrintingSystemCommand.SendMht, 
											   PrintingSystemCommand.SendRtf,
											   PrintingSystemCommand.SendTxt,
											   PrintingSystemCommand.SendXls}, 
				CommandVisibility.None, Priority.Low);
			// Every command is disabled first and ClosePreview is re-enabled second. Swapping
			// these two calls would leave ClosePreview disabled.
			commandSet.EnableCommand(false, PSCommandHelper.GetCommands());
			commandSet.EnableCommand(true, PrintingSystemCommand.ClosePreview);
			brickGraphics.DefaultBrickStyle = BrickStyle.Default;
			Document.Begin();
		}
		/// <summary>
		/// initializing is cleared only after Document.End, so events stay suppressed while the
		/// document finishes.
		/// </summary>
		public void End() {
			Document.End();
			initializing = false;
		}
		internal void End(LinkBase link) {
			End();
			// Assigned after End, so this link receives the margin and page-settings updates from
			// then on.
			activeLink = link;
		}
		internal void FinalizeLink(LinkBase link) {
			// Only the current active link is finalized. Passing any other link, or null, does
			// nothing.
			if(activeLink != null && activeLink.Equals(link)) {
				activeLink.BeforeDestroy();
				activeLink = null;
			}
		}

		internal void SetCurrentBand(DocumentBand band) {
			Document.CurrentBand = band;
		}
		internal void SetHeightCorrection(float heightCorrection) {
			Document.HeightCorrection = heightCorrection;
		}

		public void BeginSubreport(PointF offset) {
			// The offset is converted from brick Dpi to document units, the same way as in
			// InsertPageBreak.
			Document.BeginReport(GraphicsUnitConverter.Convert(offset, brickGraphics.Dpi, GraphicsDpi.Document));
		}
		public void EndSubreport() {
			Document.EndReport();
		}
		
		public bool PageSetup() {
			// Without an installed printer, the setup dialog is skipped, a warning is shown and
			// false is returned.
			if (PrinterExists) {
				DialogResult res = PageSettings.ShowPageSetup();
				return res.Equals(DialogResult.OK);
			}
			NeedPrinterMessage();
			return false;
		}
		private void AfterBuildPages() {
		}
		internal void NeedPrinterMessage() {
			new PSMessageBox().Show(
				PreviewLocalizer.GetString(PreviewStringId.Msg_NeedPrinter), 
				MessageBoxButtons.OK, MessageBoxIcon.Warning);
		}
		internal void ShowPreviewDialog(IWin32Window owner) {
			PreviewForm.ShowDialog(owner);
			// Disposed after the modal run. The next PreviewForm access builds a fresh form.
			PreviewForm.Dispose();
		}
		internal void ShowPreview() {
			PreviewForm.Show();
		}

		/// <summary>
		/// Returns None under ASP, or when CreatePrintDocument returns null because the user
		/// declined the paper-size warning. The page range picked in the dialog reaches
		/// PSPrintDocument through FromPage and ToPage.
		/// </summary>
		public DialogResult PrintDlg() {
			DialogResult result = DialogResult.None;
			if(!PSNativeMethods.AspIsRunning) {
				PrintDocument doc = CreatePrintDocument();
				if(doc != null) {
					// StartPrint is raised before the dialog opens, with the same PrintDocument
					// that is printed afterwards.
					OnStartPrint(new PrintDocumentEventArgs(doc));
					PrintDialog printDialog = new PrintDialog();
					printDialog.Document = doc;
					printDialog.AllowSomePages = true;
					result = DialogRunner.ShowDialog(printDialog);
					if(result == DialogResult.OK)
						PrintDocument(doc);
				}
			}
			return result;
		}
		public void Print() {
			Print("");
		}
		public void Print(string printerName) {
			if(PrinterExists) {
				string lastName = "";
				// A non-empty printerName temporarily replaces the configured printer. The finally
				// restores the previous name even when printing throws.
				if(PSNativeMethods.LengthOf(printerName) > 0) {
					lastName = PageSettings.PrinterSettings.PrinterName;
					PageSettings.PrinterSettings.PrinterName = printerName;
				}
				try {
					PrintDocument doc = CreatePrintDocument();
					if(doc != null) {
						OnStartPrint(new PrintDocumentEventArgs(doc));
						PrintDocument(doc);
					}
				} finally {
					if(PSNativeMethods.LengthOf(printerName) > 0) 
						PageSettings.PrinterSettings.PrinterName = lastName;
				}
			} else
				PrintDlg();
		}
		bool DocumentIsDisposed(Document doc) {
			return doc == null || doc.IsDisposed; 
		}
		/// <summary>
		/// Win32 error 1223 returns quietly. Error 1801 shows the localized wrong-printer warning
		/// when that text is non-empty. Any other Win32 error is rethrown.
		/// </summary>
		protected virtual void PrintDocument(PrintDocument pd) {
            try {
                pd.Print();
            } catch(Win32Exception e) {
                if(e.NativeErrorCode == 1223)
                    return;
                if(e.NativeErrorCode == 1801) {
                    string errormsg = PreviewLocalizer.GetString(PreviewStringId.Msg_WrongPrinter);
                    if(errormsg.Length > 0)
                        new PSMessageBox().Show(errormsg, "XtraPrinting", MessageBoxButtons.OK, MessageBoxIcon.Warning);
                } else
                    throw e;
            } catch(InvalidPrinterException) {
                // Mono reports a missing or wrong printer this way instead of Win32 error 1801.
                new PSMessageBox().Show(PreviewLocalizer.GetString(PreviewStringId.Msg_WrongPrinter), "XtraPrinting", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
		}
		private PrintDocument CreatePrintDocument() {
			PSPrintDocument pd = null;
			// With no printer, the document is built without settings. Otherwise, a missing paper
			// size triggers a Yes/No warning, and only an explicit No yields null. Under ASP the
			// box answers Yes, so printing continues.
			if(!PrinterExists) {
				pd = new PSPrintDocument(this, Graph.PageBackColor);
			} else {
                PaperSize ps = PageSettings.GetPaperSize();
                if(ps != null || DialogResult.No != new PSMessageBox(DialogResult.Yes).Show(
					PreviewLocalizer.GetString(PreviewStringId.Msg_WrongPageSettings), 
					MessageBoxButtons.YesNo, MessageBoxIcon.Warning)) {
                    System.Drawing.Printing.PageSettings settings = PageSettings.GetPageSettings(ps);
                    pd = new PSPrintDocument(this, Graph.PageBackColor, settings);
                }
            }
            if(pd != null)
                pd.SetPrintController(GetActualPrintController());
			return pd; 
        }
		/// <summary>
		/// The configured controller is used only for interactive runs with the status dialog
		/// enabled. Otherwise StandardPrintController prints without any progress UI.
		/// </summary>
		private PrintController GetActualPrintController() {
			if(!PSNativeMethods.AspIsRunning && showPrintStatusDialog)
				return printController;
			return new StandardPrintController();
		}

		public void ExportToXls(string filePath) {
			// The overloads without a format flag take it from ExportOptions.XlsNativeFormat.
			ExportToXls(filePath, exportOptions.XlsNativeFormat);
		}
		public void ExportToXls(string filePath, bool useNativeFormat) {
			using(FileStream stream = CreateFileStream(filePath)) {
				ExportToXls(stream, useNativeFormat);
				stream.Close();
			}
		}
		public void ExportToXls(Stream stream) {
			ExportToXls(stream, exportOptions.XlsNativeFormat);
		}
		public void ExportToXls(Stream stream, bool useNativeFormat) {
			// Builds layout controls from the document, then writes them using the document's
			// CorrectImportBrickBounds setting.
			IList layouts = new XlsLayoutBuilder(this.Document, useNativeFormat).BuildLayoutControls();
			XlsExportProvider.CreateDocument(stream, layouts, this.Document.CorrectImportBrickBounds);
		}
		public void ExportToRtf(string filePath) {
			using(FileStream stream = CreateFileStream(filePath)) {
				ExportToRtf(stream);
				stream.Close();
			}
		}
		public void ExportToRtf(Stream stream) {
			IList layouts = new RtfLayoutBuilder(this.Document).BuildLayoutControls();
			// Unlike the XLS export, RTF also receives the page margins and page bounds.
			RtfExportProvider.CreateDocument(stream, layouts, this.Document.CorrectImportBrickBounds, PageMargins, PageBounds);
		}

		public void ExportToHtml(Stream stream) {
			// The stream overload always writes uncompressed output, with the document name as
			// title and the charset from ExportOptions.
			HtmlDocumentBuilder builder = new HtmlDocumentBuilder(exportOptions.HtmlCharSet, this.Document.Name, false, brickGraphics.PageBackColor);
			builder.CreateDocument(this.Document, stream);
		}
		public void ExportToHtml(string filePath) {
			ExportToHtml(filePath, exportOptions.HtmlCharSet, this.Document.Name, false);
		}
		public void ExportToHtml(string filePath, string htmlCharSet) {
			ExportToHtml(filePath, htmlCharSet, this.Document.Name, false);
		}
		public void ExportToHtml(string filePath, string htmlCharSet, string title, bool compressed) {
			HtmlDocumentBuilder builder = new HtmlDocumentBuilder(htmlCharSet, title, compressed, brickGraphics.PageBackColor);
			builder.CreateDocument(this.Document, filePath);
		}

		public void ExportToMht(string filePath) {
			ExportToMht(filePath, exportOptions.HtmlCharSet);
		}
		public void ExportToMht(string filePath, string htmlCharSet) {
			ExportToMht(filePath, htmlCharSet, this.Document.Name, false);
		}
		public void ExportToMht(string filePath, string htmlCharSet, string title, bool compressed) {
			MhtDocumentBuilder builder = new MhtDocumentBuilder(htmlCharSet, title, compressed);
			builder.CreateDocument(this.Document, filePath);	
		}
		public void ExportToMht(Stream stream, string htmlCharSet, string title, bool compressed) {
			MhtDocumentBuilder builder = new MhtDocumentBuilder(htmlCharSet, title, compressed);
			// The stream overload hands the builder a StreamWriter over the caller's stream.
			builder.CreateDocument(this.Document, new StreamWriter(stream));	
		}

		public void ExportToPdf(string filePath) {
			using(FileStream stream = CreateFileStream(filePath)) {
				ExportToPdf(stream);
				stream.Close();
			}
		}
		public void ExportToPdf(Stream stream) {
			// The page size comes from the page settings, and image compression from
			// ExportOptions.CompressPdfImages.
			PdfDocumentBuilder.CreateDocument(stream, this.Document, PageSettings.PageSize, exportOptions.CompressPdfImages);
		}

		#region Text
		public void ExportToText(string filePath) {
			// The shorter overloads default to no separator, no quoting and Encoding.Default.
			ExportToText(filePath, null, false, Encoding.Default);
		}
		public void ExportToText(string filePath, string separator) {
			ExportToText(filePath, separator, false, Encoding.Default);
		}
		public void ExportToText(string filePath, string separator, bool quoteStringsWithSeparators) {
			ExportToText(filePath, separator, quoteStringsWithSeparators, Encoding.Default);
		}
		public void ExportToText(string filePath, string separator, bool quoteStringsWithSeparators, Encoding encoding) {
			using(FileStream stream = CreateFileStream(filePath)) {
				ExportToText(stream, separator, quoteStringsWithSeparators, encoding);
				stream.Close();
			}
		}
		public void ExportToText(Stream stream) {
			ExportToText(stream, null, false, Encoding.Default);
		}
		public void ExportToText(Stream stream, string separator) {
			ExportToText(stream, separator, false, Encoding.Default);
		}
		public void ExportToText(Stream stream, string separator, bool quoteStringsWithSeparators) {
			ExportToText(stream, separator, quoteStringsWithSeparators, Encoding.Default);
		}
		public void ExportToText(Stream stream, string separator, bool quoteStringsWithSeparators, Encoding encoding) {
			// The writer is flushed in finally, so text written before a failure reaches the
			// stream. It is not disposed, which leaves the caller's stream open.
			StreamWriter writer = new StreamWriter(stream, encoding);
			try {
				TextDocument document = new TextDocument(this.Document, separator, quoteStringsWithSeparators);
				document.WriteTo(writer);
			} finally { writer.Flush(); }
		}
		#endregion
		#region Image
		public void ExportToImage(string filePath, ImageFormat format) {
			using(FileStream stream = CreateFileStream(filePath)) {
				ExportToImage(stream, format);
				stream.Close();
			}
		}
		public void ExportToImage(Stream stream, ImageFormat format) {
			// Unlike the other exports, the image builder receives the whole PrintingSystem rather
			// than just its Document.
			ImageDocumentBuilder builder = new ImageDocumentBuilder(this);
			builder.CreateDocument(stream, format);
		}
		#endregion
		FileStream CreateFileStream(string path) {
			// FileMode.Create overwrites any existing file at the path, and each export overload
			// that takes a path disposes the stream when it finishes.
			return new FileStream(path, FileMode.Create, FileAccess.ReadWrite);
		}
	}
}
