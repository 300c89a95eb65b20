/*
 * Implements a Windows Forms toolbar that drives a PrintControl. Each PrintPreviewBarButton
 * carries a PrintingSystemCommand, and a click on it goes through HandleButtonClick to
 * PrintControl.ExecCommand. The zoom, export and send buttons carry drop-down menus, and the
 * checked item in each menu decides which zoom value or export/send command runs when the button
 * body itself is clicked. Assigning PrintControl subscribes to its CommandChanged, DocumentChanged
 * and ZoomChanged events; these re-sync button visibility and enabled state, the document-map
 * toggle and the checked zoom item. Buttons exist only after InitButtons runs, and until then
 * UpdateCommands does nothing.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Data;
using System.Windows.Forms;
using DevExpress.LookAndFeel;
using DevExpress.XtraPrinting.Control;
using DevExpress.XtraPrinting.Native;
using DevExpress.Utils.Controls;
using System.Drawing.Design;
using System.Reflection;
using DevExpress.XtraPrinting.Localization;

namespace DevExpress.XtraPrinting.Preview {
	/// <summary>
	/// Represents the Print Preview Bar.
	/// </summary>
	[DesignerAttribute("DevExpress.XtraPrinting.Design.PrintPreviewBarDesigner,DevExpress.XtraPrinting3.Design")]
	public class PrintPreviewBar : ToolBar {
		/// <summary>
		/// Menu item that remembers the command it runs. The command is fixed at construction and
		/// exposed read-only.
		/// </summary>
		class ExportMenuItem : MenuItem {
			PrintingSystemCommand command;
			public PrintingSystemCommand Command {
				get { return command; }
			}
			public ExportMenuItem(string text, PrintingSystemCommand command) : base(text) {
				this.command = command;
			}
		}
		/// <summary>
		/// Menu of export or send formats that acts as a radio group: the single checked item is
		/// the format the owning toolbar button runs on a body click. Both lookups are linear scans
		/// that return null when nothing matches.
		/// </summary>
		class ExportContextMenu : ContextMenu {
			/// <summary>
			/// Returns null rather than throwing for a command that is not in this menu.
			/// GetMenuItemByCommand relies on this to fall through from the export menu to the send
			/// menu.
			/// </summary>
			public PrintPreviewBar.ExportMenuItem this[PrintingSystemCommand command] {
				get { return GetItemByCommand(command); }
			}
			public ExportMenuItem CheckedItem {
				get { return GetCheckedItem(); }
			}
			/// <summary>
			/// Every item shares the one click handler. All items must be ExportMenuItem instances,
			/// because both lookups cast every entry in their foreach loops and would throw
			/// InvalidCastException on any other MenuItem.
			/// </summary>
			public ExportContextMenu(MenuItem[] items, EventHandler handler) {
				MenuItems.AddRange(items);
				foreach(MenuItem item in MenuItems) item.Click += handler;
			}
			private ExportMenuItem GetItemByCommand(PrintingSystemCommand command) {
				// Object.Equals compares the boxed enum values, so items match by command value.
				foreach(ExportMenuItem item in MenuItems)
					if(Object.Equals(item.Command, command))
						return item;
				return null;
			}
			private ExportMenuItem GetCheckedItem() {
				// Returns the first checked item. UncheckItems keeps at most one item checked
				// after any click.
				foreach(ExportMenuItem item in MenuItems)
					if(item.Checked)
						return item;
				return null;
			}
		}
		/// <summary>
		/// Command list used when no PrintingSystem is reachable, so GetCommands always has items
		/// to iterate. It is built once per process by the static constructor.
		/// </summary>
		static CommandSet defaultCommandSet;
		static PrintPreviewBar() {
			defaultCommandSet = new CommandSet(PSCommandHelper.GetCommands(), false);
		}
		/// <summary>
		/// Zoom items whose Text doubles as their value. GetZoomValue reads the digits before '%',
		/// so "150%" becomes 150 and then a factor of 1.5f.
		/// </summary>
		private MenuItem miZoom500;
		private MenuItem miZoom200;
		private MenuItem miZoom150;
		private MenuItem miZoom100;
		private MenuItem miZoom75;
		private MenuItem miZoom50;
		private MenuItem miZoom25;
		private System.Windows.Forms.MenuItem miZoom10;
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// Returned by GetButtonByCommand when no button carries the requested command, so the
		/// Button* properties never return null. It is never added to Buttons, so anything written
		/// to it has no effect on screen.
		/// </summary>
		private PrintPreviewBarButton dummyButton = new PrintPreviewBarButton();
		[Obsolete("You should use the 'ButtonShowNextPage' property")]
		private ToolBarButton btnNextPage = new ToolBarButton();
		[Obsolete("You should use the 'ButtonZoom' property")]
		private ToolBarButton btnZoom = new ToolBarButton();
		[Obsolete("You should use the 'ButtonMultiplePage' property")]
		private ToolBarButton btnMultiplePage = new ToolBarButton();
		[Obsolete("You should use the 'ButtonZoomIn' property")]
		private ToolBarButton btnZoomIn = new ToolBarButton();
		[Obsolete("You should use the 'ButtonZoomOut' property")]
		private ToolBarButton btnZoomOut = new ToolBarButton();
		private System.Windows.Forms.ImageList imageList;
		[Obsolete("You should use the 'ButtonShowLastPage' property")]
		private ToolBarButton btnLastPage = new ToolBarButton();
		[Obsolete("You should use the 'ButtonShowPrevPage' property")]
		private ToolBarButton btnPrevPage = new ToolBarButton();
		[Obsolete("You should use the 'ButtonShowFirstPage' property")]
		private ToolBarButton btnFirstPage = new ToolBarButton();
		[Obsolete("You should use the 'ButtonPrint' property")]
		private ToolBarButton btnPrint = new ToolBarButton();
		[Obsolete("You should use the 'ButtonPageSetup' property")]
		private ToolBarButton btnPageSetup = new ToolBarButton();
		[Obsolete("You should use the 'ButtonMagnifier' property")]
		private ToolBarButton btnMagnifier = new ToolBarButton();
		[Obsolete("You should use with 'ButtonPrintDirect' property")]
		private ToolBarButton btnPrintDirect = new ToolBarButton();
		[Obsolete("You should use the 'ButtonClosePreview' property")]
		private ToolBarButton btnClosePreview = new ToolBarButton();
		[Obsolete("You should use the 'ButtonBackground' property")]
		private ToolBarButton btnBackgr = new ToolBarButton();
		[Obsolete("You should use the 'ButtonEditPageHF' property")]
		private ToolBarButton btnHeaderFooter = new ToolBarButton();
		[Obsolete("You should use the 'ButtonCustomize' property")]
		private ToolBarButton btnCustomize = new ToolBarButton();
		/// <summary>
		/// Zoom drop-down, built in InitializeComponent. It is attached to ButtonZoom by
		/// UpdateContextMenu.
		/// </summary>
		private ContextMenu zoomMenu;
		/// <summary>
		/// Export and send drop-downs, built in the constructor. They are owned and disposed by
		/// this bar, not by the components container.
		/// </summary>
		private ExportContextMenu exportMenu;
		private ExportContextMenu sendMenu;
		/// <summary>
		/// Control that receives every command. Null until assigned, and every handler that uses it
		/// either checks for null or is reached only through a null check.
		/// </summary>
		private PrintControl printControl;

		/// <summary>
		/// Gets or sets the associated <see cref="DevExpress.XtraPrinting.Control.PrintControl">PrintControl</see>.
		/// </summary>
		[DefaultValue(null)]
		[Category("Printing")]
		public PrintControl PrintControl {
			get { return printControl; }
			// The old control is unsubscribed before the field is replaced, so it stops calling
			// back into this bar. The bar is then refreshed from the new control's command set, or
			// from the default set when value is null.
			set { 
				if(printControl != null)
					UnsubscribeEvents(printControl);
				printControl = value;
				if(printControl != null)
					SubscribeEvents(printControl);

				UpdateCommands(GetCommands());
			}
		}
		/// <summary>
		/// Null whenever no control is attached. GetCommands, IsCommandEnabled and UpdateCommands
		/// use it as the test for whether a live command set exists.
		/// </summary>
		internal PrintingSystem PrintingSystem {
			get { 
				if(printControl == null)
					return null;
				return printControl.PrintingSystem; 
			}
		}
		#region Properties buttons
		///<summary>
		/// Gets the Hand Tool Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonHandTool { get { return GetButtonByCommand(PrintingSystemCommand.HandTool); } }
		///<summary>
		/// Gets the Customize Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonCustomize { get { return GetButtonByCommand(PrintingSystemCommand.Customize); } }
		///<summary>
		/// Gets the Print Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonPrint { get { return GetButtonByCommand(PrintingSystemCommand.Print); } }
		///<summary>
		/// Gets the Print Direct Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonPrintDirect { get { return GetButtonByCommand(PrintingSystemCommand.PrintDirect); } }
		///<summary>
		/// Gets the PageSetup Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonPageSetup { get { return GetButtonByCommand(PrintingSystemCommand.PageSetup); } }
		///<summary>
		/// Gets the Edit PageHeaderFooter Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonEditPageHF { get { return GetButtonByCommand(PrintingSystemCommand.EditPageHF); } }
		///<summary>
		/// Gets the Magnifier Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonMagnifier { get { return GetButtonByCommand(PrintingSystemCommand.Magnifier); } }
		///<summary>
		/// Gets the ZoomIn Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonZoomIn { get { return GetButtonByCommand(PrintingSystemCommand.ZoomIn); } }
		///<summary>
		/// Gets the ZoomOut Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonZoomOut { get { return GetButtonByCommand(PrintingSystemCommand.ZoomOut); } }
		///<summary>
		/// Gets the Zoom Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonZoom { get { return GetButtonByCommand(PrintingSystemCommand.Zoom); } }
		///<summary>
		/// Gets the First Page Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonShowFirstPage { get { return GetButtonByCommand(PrintingSystemCommand.ShowFirstPage); } }
		///<summary>
		/// Gets the Previous Page Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonShowPrevPage { get { return GetButtonByCommand(PrintingSystemCommand.ShowPrevPage); } }
		///<summary>
		/// Gets the Next Page Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonShowNextPage { get { return GetButtonByCommand(PrintingSystemCommand.ShowNextPage); } }
		///<summary>
		/// Gets the Last Page Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonShowLastPage { get { return GetButtonByCommand(PrintingSystemCommand.ShowLastPage); } }
		///<summary>
		/// Gets the MultiplePages Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonMultiplePages { get { return GetButtonByCommand(PrintingSystemCommand.MultiplePages); } }
		///<summary>
		/// Gets the FillBackground Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonBackground { get { return GetButtonByCommand(PrintingSystemCommand.FillBackground); } }
		///<summary>
		/// Gets the ClosePreview Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonClosePreview { get { return GetButtonByCommand(PrintingSystemCommand.ClosePreview); } }
		///<summary>
		/// Gets the ExportFile Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonExportDocument { get { return GetButtonByCommand(PrintingSystemCommand.ExportFile); } }
		///<summary>
		/// Gets the SendFile Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonSendDocument { get { return GetButtonByCommand(PrintingSystemCommand.SendFile); } }
		///<summary>
		/// Gets the Search Button.
		///</summary>
		[Browsable(false),
		EditorBrowsable(EditorBrowsableState.Never)]
		public PrintPreviewBarButton ButtonFind { get { return GetButtonByCommand(PrintingSystemCommand.Find); } }
		///<summary>
		/// Gets the DocumentMap Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonDocumentMap { get { return GetButtonByCommand(PrintingSystemCommand.DocumentMap); } }
		///<summary>
		/// Gets the Watermark Button.
		///</summary>
		[EditorBrowsable(EditorBrowsableState.Never),
		Browsable(false)]
		public PrintPreviewBarButton ButtonWatermark { get { return GetButtonByCommand(PrintingSystemCommand.Watermark); } }
		#endregion
		/// <summary>
		/// Gets or sets a list of images for the Print Preview Bar control's buttons.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), EditorBrowsable(EditorBrowsableState.Never)]

		public System.Windows.Forms.ImageList ImageList {
			// Re-exposes the base ImageList but hides it from the designer and from serialization.
			// The constructor fills the list from embedded resources instead.
			get { return base.ImageList; }
			set { base.ImageList = value; }
		}
		/// <summary>
		/// Initializes a new instance of the PrintPreviewBar class with default settings.
		/// </summary>
		public PrintPreviewBar() {
			// This call is required by the Windows.Forms Designer.
			InitializeComponent();
			// Export formats, all routed to HandleExportEvent. PDF is checked at the start, so a
			// plain click on the Export button body runs ExportPdf before the user has picked any
			// format.
			exportMenu = new ExportContextMenu(
				new MenuItem[]{
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_PdfDocument), PrintingSystemCommand.ExportPdf),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_HtmDocument), PrintingSystemCommand.ExportHtm),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_TxtDocument), PrintingSystemCommand.ExportTxt),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_CsvDocument), PrintingSystemCommand.ExportCsv),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_MhtDocument), PrintingSystemCommand.ExportMht),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_XlsDocument), PrintingSystemCommand.ExportXls),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_RtfDocument), PrintingSystemCommand.ExportRtf),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_GraphicDocument), PrintingSystemCommand.ExportGraphic)
												  }, new EventHandler(HandleExportEvent));
			exportMenu[PrintingSystemCommand.ExportPdf].Checked = true;
			// Send formats, likewise routed to HandleExportEvent. SendPdf is checked at the start,
			// for the same reason as ExportPdf above.
			sendMenu = new ExportContextMenu(
				new MenuItem[]{
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_PdfDocument), PrintingSystemCommand.SendPdf),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_TxtDocument), PrintingSystemCommand.SendTxt),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_CsvDocument), PrintingSystemCommand.SendCsv),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_MhtDocument), PrintingSystemCommand.SendMht),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_XlsDocument), PrintingSystemCommand.SendXls),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_RtfDocument), PrintingSystemCommand.SendRtf),
												  new ExportMenuItem(PreviewLocalizer.GetString(PreviewStringId.MenuItem_GraphicDocument), PrintingSystemCommand.SendGraphic)
											  }, new EventHandler(HandleExportEvent));
			sendMenu[PrintingSystemCommand.SendPdf].Checked = true;
			// The ImageIndex values set in InitButtons are positions in this list. Adding or
			// reordering images in the resource shifts every button icon.
			ImageHelper.FillImageListFromResources(imageList, "Images.PrintPreviewBar.bmp", Assembly.GetExecutingAssembly());
		}
		///<summary>
		/// Retrieves the previous separator button. 
		///</summary>
		///<param name="button">A <see cref="T:PrintPreviewButton">Print Preview Button</see> to which retrieves to previous separator button. </param>
		[Obsolete("You should use the 'AdjustSeparatorVisibility' method"), EditorBrowsable(EditorBrowsableState.Never)]
		public ToolBarButton GetPrevSeparator(ToolBarButton button) {
			// Scans backwards from the button just before the given one and returns the nearest
			// separator, or null if none is found. If the button is not in Buttons, IndexOf gives
			// -1, the scan starts at -2 and does not run.
			int buttonIndex = this.Buttons.IndexOf(button) - 1;
			for(int i = buttonIndex; i > 0; i--) {
				if(this.Buttons[i].Style == ToolBarButtonStyle.Separator) return this.Buttons[i];
			}
			return null;
		}
		///<summary>
		/// Retrieves the next separator button. 
		///</summary>
		///<param name="button">A <see cref="T:PrintPreviewButton">Print Preview Button</see> to which retrieves to next separator button. </param>
		[EditorBrowsable(EditorBrowsableState.Never), Obsolete("You should use the 'AdjustSeparatorVisibility' method")]
		public ToolBarButton GetNextSeparator(ToolBarButton button) {
			// Scans forwards from the button just after the given one. If the button is not in
			// Buttons, IndexOf gives -1, so the scan starts at index 0 and returns the first
			// separator on the bar.
			int buttonIndex = this.Buttons.IndexOf(button) + 1;
			for(int i = buttonIndex; i < this.Buttons.Count; i++) {
				if(this.Buttons[i].Style == ToolBarButtonStyle.Separator) return this.Buttons[i];
			}
			return null;
		}
		///<summary>
		/// Adjusts separators according to existing and visible buttons and prevents extra separators from being displayed.
		///</summary>
		public void AdjustSeparatorVisibility() {
			// UpdateCommands calls this after every visibility pass, so the separators follow the
			// buttons that actually end up shown.
			new ToolbarSeparatorAdjuster().Adjust(Buttons);
		}
		#region dispose
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Runs only on explicit disposal. The three menus are not in components, so they are
			// disposed by hand. Unsubscribing removes this bar's delegates from the control, so
			// the control no longer references or calls this bar.
			if(disposing)
			{
				if(components != null)
				{
					components.Dispose();
				}
				if(exportMenu != null) {
					exportMenu.Dispose();
					exportMenu = null;
				}
				if(sendMenu != null) {
					sendMenu.Dispose();
					sendMenu = null;
				}
				if(zoomMenu != null) {
					zoomMenu.Dispose();
					zoomMenu = null;
				}
				if(printControl != null) {
					UnsubscribeEvents(printControl);
					printControl = null;
				}
			}
			base.Dispose( disposing );
		}
		#endregion
		#region Print Control Command
		/// <summary>
		/// Must stay paired with UnsubscribeEvents. Removing with a new delegate works because
		/// delegates compare equal by target and method.
		/// </summary>
		void SubscribeEvents(PrintControl pc) {
			pc.CommandChanged += new EventHandler(pc_CommandChanged);
			pc.DocumentChanged += new EventHandler(pc_DocumentChanged);
			pc.ZoomChanged += new EventHandler(pc_ZoomChanged);
		}
		void UnsubscribeEvents(PrintControl pc) {
			pc.CommandChanged -= new EventHandler(pc_CommandChanged);
			pc.DocumentChanged -= new EventHandler(pc_DocumentChanged);
			pc.ZoomChanged -= new EventHandler(pc_ZoomChanged);
		}
		#endregion
		#region InitializeComponent
		/// <summary>
		/// Designer-generated setup. The zoom items are listed from largest to smallest, 100% is
		/// checked at the start, and every item goes to menuItem_Click. The image list uses 16x16
		/// images with magenta as the transparent color.
		/// </summary>
		private void InitializeComponent() {
			this.components = new System.ComponentModel.Container();
			this.miZoom10 = new System.Windows.Forms.MenuItem();
			this.zoomMenu = new System.Windows.Forms.ContextMenu();
			this.miZoom500 = new System.Windows.Forms.MenuItem();
			this.miZoom200 = new System.Windows.Forms.MenuItem();
			this.miZoom150 = new System.Windows.Forms.MenuItem();
			this.miZoom100 = new System.Windows.Forms.MenuItem();
			this.miZoom75 = new System.Windows.Forms.MenuItem();
			this.miZoom50 = new System.Windows.Forms.MenuItem();
			this.miZoom25 = new System.Windows.Forms.MenuItem();
			this.imageList = new System.Windows.Forms.ImageList(this.components);
			// 
			// miZoom10
			// 
			this.miZoom10.Index = 7;
			this.miZoom10.Text = "10%";
			this.miZoom10.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// zoomMenu
			// 
			this.zoomMenu.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.miZoom500,
																					 this.miZoom200,
																					 this.miZoom150,
																					 this.miZoom100,
																					 this.miZoom75,
																					 this.miZoom50,
																					 this.miZoom25,
																					 this.miZoom10});
			// 
			// miZoom500
			// 
			this.miZoom500.Index = 0;
			this.miZoom500.Text = "500%";
			this.miZoom500.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom200
			// 
			this.miZoom200.Index = 1;
			this.miZoom200.Text = "200%";
			this.miZoom200.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom150
			// 
			this.miZoom150.Index = 2;
			this.miZoom150.Text = "150%";
			this.miZoom150.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom100
			// 
			this.miZoom100.Checked = true;
			this.miZoom100.Index = 3;
			this.miZoom100.Text = "100%";
			this.miZoom100.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom75
			// 
			this.miZoom75.Index = 4;
			this.miZoom75.Text = "75%";
			this.miZoom75.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom50
			// 
			this.miZoom50.Index = 5;
			this.miZoom50.Text = "50%";
			this.miZoom50.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// miZoom25
			// 
			this.miZoom25.Index = 6;
			this.miZoom25.Text = "25%";
			this.miZoom25.Click += new System.EventHandler(this.menuItem_Click);
			// 
			// imageList
			// 
			this.imageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit;
			this.imageList.ImageSize = new System.Drawing.Size(16, 16);
			this.imageList.TransparentColor = System.Drawing.Color.Magenta;
			// 
			// PrintPreviewBar
			// 
			this.Appearance = System.Windows.Forms.ToolBarAppearance.Flat;
			this.ButtonSize = new System.Drawing.Size(16, 16);
			this.ImageList = this.imageList;
			this.Size = new System.Drawing.Size(448, 19);
		}
		#endregion
		/// <summary>
		/// Linear scan in display order, and the first match wins. Separators and plain
		/// ToolBarButtons fail the cast and are skipped. When nothing matches, the result is
		/// dummyButton rather than null.
		/// </summary>
		PrintPreviewBarButton GetButtonByCommand(PrintingSystemCommand btnCommand) {
			for(int i = 0; Buttons.Count > i; i++) {
				PrintPreviewBarButton btn = Buttons[i] as PrintPreviewBarButton;
				if(btn != null && btn.Command == btnCommand) return btn;
			}
			return dummyButton;
		}
		/// <summary>
		/// Tries the export menu first, then the send menu. The result is null when the command is
		/// in neither menu, which is the case for every non-format command UpdateCommands passes
		/// in.
		/// </summary>
		MenuItem GetMenuItemByCommand(PrintingSystemCommand itemCommand) {
			MenuItem item = exportMenu[itemCommand];
			if(item != null)
				return item;
			return sendMenu[itemCommand];
		}
		///<summary>
		/// Creates Buttons.
		///</summary>
		public void InitButtons() {
			// Clearing first means repeated calls rebuild the bar from scratch instead of adding
			// duplicates. Most buttons start disabled; their real state comes from the next
			// UpdateCommands, which runs when PrintControl is set, when Visible changes or when
			// the control raises CommandChanged.
			Buttons.Clear();

			ToolBarButton btnDocumentMap = new PrintPreviewBarButton(PrintingSystemCommand.DocumentMap);
			btnDocumentMap.Enabled = false;
			// Each ImageIndex is a position in imageList, for example 19 for the document map and
			// 16 for the hand tool.
			btnDocumentMap.ImageIndex = 19;
			btnDocumentMap.Style = ToolBarButtonStyle.ToggleButton; 

			ToolBarButton btnHandTool = new PrintPreviewBarButton(PrintingSystemCommand.HandTool);
			btnHandTool.Enabled = false;
			btnHandTool.ImageIndex = 16; 
			btnHandTool.Style = ToolBarButtonStyle.ToggleButton;

			// Find starts both hidden and disabled. When a PrintingSystem is present,
			// UpdateCommands overwrites both flags.
			ToolBarButton btnFind = new PrintPreviewBarButton(PrintingSystemCommand.Find);
			btnFind.Enabled = false;
			btnFind.Visible = false;
			btnFind.ImageIndex = 20;

			// Separators are plain ToolBarButtons with no command, so GetButtonByCommand and
			// HandleButtonClick both ignore them.
			ToolBarButton btnSeparator1 = new ToolBarButton();
			btnSeparator1.Style = ToolBarButtonStyle.Separator;

			// Customize and EditPageHF start hidden. Their visibility is later taken from the
			// command set when a PrintingSystem exists.
			ToolBarButton btnCustomize = new PrintPreviewBarButton(PrintingSystemCommand.Customize);
			btnCustomize.ImageIndex = 14;
			btnCustomize.Style = ToolBarButtonStyle.ToggleButton;
			btnCustomize.Visible = false;

			ToolBarButton btnPrint = new PrintPreviewBarButton(PrintingSystemCommand.Print);
			btnPrint.Enabled = false;
			btnPrint.ImageIndex = 0; 
			btnPrint.Style = ToolBarButtonStyle.ToggleButton;

			ToolBarButton btnPrintDirect = new PrintPreviewBarButton(PrintingSystemCommand.PrintDirect);
			btnPrintDirect.Enabled = false;
			btnPrintDirect.ImageIndex = 1;

			ToolBarButton btnPageSetup = new PrintPreviewBarButton(PrintingSystemCommand.PageSetup);
			btnPageSetup.Enabled = false;
			btnPageSetup.ImageIndex = 2;
			btnPageSetup.Style = ToolBarButtonStyle.ToggleButton;

			ToolBarButton btnEditPageHF = new PrintPreviewBarButton(PrintingSystemCommand.EditPageHF);
			btnEditPageHF.ImageIndex = 15;
			btnEditPageHF.Visible = false;

			ToolBarButton btnSeparator2 = new ToolBarButton();
			btnSeparator2.Style = ToolBarButtonStyle.Separator;

			ToolBarButton btnMagnifier = new PrintPreviewBarButton(PrintingSystemCommand.Magnifier);
			btnMagnifier.Enabled = false;
			btnMagnifier.ImageIndex = 3; 
			btnMagnifier.Style = ToolBarButtonStyle.ToggleButton;

			ToolBarButton btnZoomIn = new PrintPreviewBarButton(PrintingSystemCommand.ZoomIn);
			btnZoomIn.Enabled = false;
			btnZoomIn.ImageIndex = 4;

			ToolBarButton btnZoomOut = new PrintPreviewBarButton(PrintingSystemCommand.ZoomOut);
			btnZoomOut.Enabled = false;
			btnZoomOut.ImageIndex = 5;

			ToolBarButton btnZoom = new PrintPreviewBarButton(PrintingSystemCommand.Zoom);
			btnZoom.Enabled = false;
			btnZoom.ImageIndex = 6;
			// Drop-down style: a click on the button body runs the checked zoom item through
			// HandleButtonClick, while the arrow opens zoomMenu once UpdateContextMenu has
			// attached it.
			btnZoom.Style = ToolBarButtonStyle.DropDownButton;

			ToolBarButton btnSeparator3 = new ToolBarButton();
			btnSeparator3.Style = ToolBarButtonStyle.Separator;

			ToolBarButton btnFirstPage = new PrintPreviewBarButton(PrintingSystemCommand.ShowFirstPage);
			btnFirstPage.Enabled = false;
			btnFirstPage.ImageIndex = 7;

			ToolBarButton btnPrevPage = new PrintPreviewBarButton(PrintingSystemCommand.ShowPrevPage);
			btnPrevPage.Enabled = false;
			btnPrevPage.ImageIndex = 8;

			ToolBarButton btnNextPage = new PrintPreviewBarButton(PrintingSystemCommand.ShowNextPage);
			btnNextPage.Enabled = false;
			btnNextPage.ImageIndex = 9;

			ToolBarButton btnLastPage = new PrintPreviewBarButton(PrintingSystemCommand.ShowLastPage);
			btnLastPage.Enabled = false;
			btnLastPage.ImageIndex = 10;

			ToolBarButton btnSeparator4 = new ToolBarButton();
			btnSeparator4.Style = ToolBarButtonStyle.Separator;

			ToolBarButton btnMultiplePage = new PrintPreviewBarButton(PrintingSystemCommand.MultiplePages);
			btnMultiplePage.Enabled = false;
			btnMultiplePage.ImageIndex = 11;
			btnMultiplePage.Style = ToolBarButtonStyle.ToggleButton; 

			ToolBarButton btnBackgr = new PrintPreviewBarButton(PrintingSystemCommand.FillBackground);
			btnBackgr.Enabled = false;
			btnBackgr.ImageIndex = 12; 
			btnBackgr.Style = ToolBarButtonStyle.ToggleButton;

			ToolBarButton btnWatermark = new PrintPreviewBarButton(PrintingSystemCommand.Watermark);
			btnWatermark.Enabled = false;
			btnWatermark.ImageIndex = 21;

			ToolBarButton btnSeparator5 = new ToolBarButton();
			btnSeparator5.Style = ToolBarButtonStyle.Separator;

			ToolBarButton btnExportDocument = new PrintPreviewBarButton(PrintingSystemCommand.ExportFile);
			btnExportDocument.Enabled = false;
			btnExportDocument.ImageIndex = 18;
			// Export and Send use the same drop-down scheme, with exportMenu and sendMenu attached
			// later.
			btnExportDocument.Style = ToolBarButtonStyle.DropDownButton;

			ToolBarButton btnSendDocument = new PrintPreviewBarButton(PrintingSystemCommand.SendFile);
			btnSendDocument.Enabled = false;
			btnSendDocument.ImageIndex = 17;
			btnSendDocument.Style = ToolBarButtonStyle.DropDownButton;

			ToolBarButton btnSeparator6 = new ToolBarButton();
			btnSeparator6.Style = ToolBarButtonStyle.Separator;

			ToolBarButton btnClosePreview = new PrintPreviewBarButton(PrintingSystemCommand.ClosePreview);
			btnClosePreview.Enabled = false;
			btnClosePreview.ImageIndex = 13;

			// This array sets the display order, which differs from the order of construction;
			// Find, for example, sits before HandTool. Button lookup and separator adjustment both
			// follow this order.
			this.Buttons.AddRange(new ToolBarButton[]{
														 btnDocumentMap,
														 btnFind,
														 btnHandTool,
														 btnSeparator1,
														 btnCustomize,
														 btnPrint,
														 btnPrintDirect,
														 btnPageSetup,
														 btnEditPageHF,
														 btnSeparator2,
														 btnMagnifier,
														 btnZoomIn,
														 btnZoomOut,
														 btnZoom,
														 btnSeparator3,
														 btnFirstPage,
														 btnPrevPage,
														 btnNextPage,
														 btnLastPage,
														 btnSeparator4,
														 btnMultiplePage,
														 btnBackgr, 
														 btnWatermark, 
														 btnSeparator5,
														 btnExportDocument,
														 btnSendDocument,
														 btnSeparator6, 
														 btnClosePreview
													 });
			// Must run after AddRange; otherwise each property lookup would resolve to dummyButton
			// and the tooltips would be lost.
			LocalizeToolTips();
		}
		/// <summary>
		/// Each property resolves its button through GetButtonByCommand, so a command with no
		/// button only sets the tooltip on the detached dummyButton.
		/// </summary>
		internal void LocalizeToolTips() {
			ButtonDocumentMap.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Map);
			ButtonFind.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Search);
			ButtonHandTool.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_HandTool);
			ButtonCustomize.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Customize);
			ButtonPrint.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Print);
			ButtonPrintDirect.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_PrintDirect);
			ButtonPageSetup.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_PageSetup);
			ButtonEditPageHF.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_EditPageHF);
			ButtonMagnifier.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Magnifier);
			ButtonZoomIn.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_ZoomIn);
			ButtonZoomOut.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_ZoomOut);
			ButtonZoom.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Zoom);
			ButtonShowFirstPage.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_FirstPage);
			ButtonShowNextPage.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_NextPage);
			ButtonShowPrevPage.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_PreviousPage);
			ButtonShowLastPage.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_LastPage);
			ButtonMultiplePages.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_MultiplePages);
			ButtonBackground.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Backgr);
			ButtonWatermark.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Watermark);
			ButtonExportDocument.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Export);
			ButtonSendDocument.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Send);
			ButtonClosePreview.ToolTipText = PreviewLocalizer.GetString(PreviewStringId.TB_TTip_Close);
		}
		#region Handle PrintPreviewBarButton Click Events
		protected override void OnButtonClick(ToolBarButtonClickEventArgs e) {
			// The base call runs first, so ButtonClick subscribers see the click before the
			// command executes. Buttons that are not PrintPreviewBarButton become null and are
			// ignored.
			base.OnButtonClick(e);
			HandleButtonClick(e.Button as PrintPreviewBarButton);
		}
		protected virtual void HandleButtonClick(PrintPreviewBarButton btn) {
			// Does nothing while no control is attached, which also covers the replayed click from
			// pc_DocumentChanged.
			if(btn == null || printControl == null) return;

			PrintingSystemCommand command = btn.Command;
			switch(command) {
				// These commands run once, and then Pushed is cleared so that toggle-styled
				// buttons in this group pop back up instead of staying down.
				case PrintingSystemCommand.Customize:
				case PrintingSystemCommand.Print:
				case PrintingSystemCommand.PageSetup:
				case PrintingSystemCommand.EditPageHF:
				case PrintingSystemCommand.FillBackground: {
											printControl.ExecCommand(command);
											btn.Pushed = false;
											break;
										}
				case PrintingSystemCommand.SendFile: {
											// The body click runs the checked send format. If
											// nothing is checked, nothing runs.
											ExportMenuItem item = sendMenu.CheckedItem;
											if(item != null)
												printControl.ExecCommand(item.Command);
											break;
										}
				case PrintingSystemCommand.ExportFile: {
											ExportMenuItem item = exportMenu.CheckedItem;
											if(item != null)
												printControl.ExecCommand(item.Command);
											break;
										}
				case PrintingSystemCommand.Magnifier: {
											// Magnifier and hand tool exclude each other: pushing
											// one releases the other, and the new Pushed state is
											// passed to the control as the on/off argument.
											ButtonHandTool.Pushed = false;
											printControl.ExecCommand(command, btn.Pushed);
											break;
										}
				case PrintingSystemCommand.HandTool: {
											ButtonMagnifier.Pushed = false;
											printControl.ExecCommand(command, btn.Pushed);
											break;
										}
				case PrintingSystemCommand.DocumentMap : {
											printControl.ExecCommand(command, btn.Pushed);
											break;
										}
				case PrintingSystemCommand.MultiplePages: {
											// Passes the button's bounds converted to screen
											// coordinates, together with the button itself.
											printControl.ExecCommand(command, RectangleToScreen(btn.Rectangle), btn);
											break;
										}
				case PrintingSystemCommand.Zoom: {
											// Reapplies the currently checked zoom percentage.
											// With no checked item, ExecZoomCommand receives null
											// and does nothing.
											ExecZoomCommand(FindCheckedItem(zoomMenu.MenuItems));
											break;
										}
				// Navigation, zoom in/out and every other command run directly with no extra
				// arguments.
				default: printControl.ExecCommand(command);
					break;
			}
		}
		#endregion
		#region Handle Zoom Menu Events
		private void menuItem_Click(object sender, EventArgs e) {
			// Checks only the clicked item, then applies its value. Here sender is always one of
			// the zoom MenuItems wired up in InitializeComponent.
			UncheckItems(zoomMenu.MenuItems, (MenuItem)sender);
			ExecZoomCommand((System.Windows.Forms.MenuItem)sender);
		}
		/// <summary>
		/// Converts a percentage to a factor, e.g. "75%" gives 75 and then 0.75f. A null item or a
		/// value that is not positive is ignored.
		/// </summary>
		void ExecZoomCommand(System.Windows.Forms.MenuItem item) {
			if(item != null) {
				int zoom = GetZoomValue(item.Text);
				if(zoom > 0)
					printControl.ExecCommand(PrintingSystemCommand.Zoom, zoom / 100f);
			}
		}
		private int GetZoomValue(string s) {
			// Split keeps the text before the first '%': "150%" gives {"150", ""}, which parses to
			// 150. Text that is not numeric makes Convert.ToInt32 throw FormatException.
			string[] str = s.Split('%');
			return str.Length > 0 ? Convert.ToInt32(str[0]) : -1;
		}
		/// <summary>
		/// Returns the first checked item, or null when none is checked.
		/// </summary>
		private MenuItem FindCheckedItem(Menu.MenuItemCollection items) {
			foreach(MenuItem item in items)
				if(item.Checked)
					return item;
			return null;
		}
		#endregion
		#region "Send|Export" ContextMenu Utils
		void HandleExportEvent(object sender, System.EventArgs e) {
			// Shared by the export and send menus. item.Parent is whichever menu owns the item, so
			// the radio check stays within that menu. The command runs at once, and the item also
			// becomes the format used by later body clicks.
			ExportMenuItem item = sender as ExportMenuItem;
			if(item != null) {
				UncheckItems(item.Parent.MenuItems, item);
				if(printControl != null)
					printControl.ExecCommand(item.Command);
			}
		}
		/// <summary>
		/// Clears every item and then checks the given one, so exactly one item ends up checked
		/// when it belongs to the collection. Example: clicking 50% unchecks 100% and checks 50%.
		/// </summary>
		private void UncheckItems(Menu.MenuItemCollection items, MenuItem exeptItem) {
			foreach(MenuItem item in items)
				item.Checked = false;
			exeptItem.Checked = true;
		}
		#endregion

		#region Command Visibility
		private void pc_ZoomChanged(object sender, EventArgs e) {
			// Picks the menu item closest to the control's zoom. Example: Zoom 0.8 gives 80, with
			// differences 420, 120, 70, 20, 5, 30, 55 and 70, so 75% is checked. Because the
			// comparison is strict, a tie keeps the earlier and therefore larger item.
			int currZoom = Convert.ToInt32(printControl.Zoom * 100);
			int checkedItemIndex = -1;
			int minValue = int.MaxValue;
			for(int i = 0; i < zoomMenu.MenuItems.Count; i++) {
				int diffZoom = Math.Abs(GetZoomValue(zoomMenu.MenuItems[i].Text) - currZoom);
				if(diffZoom < minValue) {
					minValue = diffZoom;
					checkedItemIndex = i;
				}
			}
			// checkedItemIndex stays -1 only when the menu is empty. Setting Checked does not
			// raise Click, so this updates the check mark without re-running a zoom command.
			if(checkedItemIndex >= 0 && checkedItemIndex < zoomMenu.MenuItems.Count)
				UncheckItems(zoomMenu.MenuItems, zoomMenu.MenuItems[checkedItemIndex]);
		}
		void pc_CommandChanged(object sender, EventArgs e) {
			// Any command-state change on the control re-syncs every button and menu item.
			UpdateCommands(GetCommands());
		}
		void pc_DocumentChanged(object sender, EventArgs e) {
			// Acts only while the map button is shown. Unless the control has locked the map, the
			// button is pushed when the new document has bookmark nodes; the click is then
			// replayed so the control's map state matches the button.
			if(ButtonDocumentMap.Visible) {
				if(printControl != null && !printControl.LockDocumentMapChanging)
					ButtonDocumentMap.Pushed = printControl.PrintingSystem.Document.BookmarkNodes.Count > 0;
				HandleButtonClick(ButtonDocumentMap);
			}
		}
		CommandSetItem[] GetCommands() {
			// Without an attached printing system, the static default set drives the update.
			if(this.PrintingSystem == null)
				return defaultCommandSet.GetAllCommands();
			return this.PrintingSystem.CommandSet.GetAllCommands();
		}
		bool IsCommandEnabled(CommandSetItem item) {
			// With a printing system, a command needs both its own Enabled flag and
			// CanExecCommand. ExportFile and SendFile skip the CanExecCommand check, so their
			// drop-downs stay usable. Without a printing system, only the item's own flag counts.
			if(this.PrintingSystem != null)
				return item.Enabled && (printControl.CanExecCommand(item.Command) || item.Command == PrintingSystemCommand.SendFile || item.Command == PrintingSystemCommand.ExportFile);
			return item.Enabled;
		}

		protected override void OnVisibleChanged(EventArgs e) {
			base.OnVisibleChanged(e);
			// Re-syncs whenever the bar is shown or hidden, since the attached control may have
			// changed state in the meantime.
			UpdateCommands(GetCommands());
		}
		private void UpdateCommands(CommandSetItem[] items) {
			// Does nothing before InitButtons has created any buttons.
			if(this.Buttons.Count == 0) return;
			foreach(CommandSetItem item in items) {
				ToolBarButton button = GetButtonByCommand(item.Command);
				// Commands without a toolbar button update the detached dummyButton. Visibility
				// comes from the command set only when a PrintingSystem exists; otherwise the
				// current visibility is left unchanged.
				if(button != null) {
					if(PrintingSystem != null)
						button.Visible = PrintingSystem.CommandSet.GetCommandVisibility(item.Command, CommandVisibility.Toolbar);
					button.Enabled = IsCommandEnabled(item);
				}
				MenuItem itemMenu = GetMenuItemByCommand(item.Command);
				// Format menu items follow the same rules as buttons, and they also use the
				// Toolbar visibility flag.
				if(itemMenu != null) {
					if(PrintingSystem != null)
						itemMenu.Visible = PrintingSystem.CommandSet.GetCommandVisibility(item.Command, CommandVisibility.Toolbar);
					itemMenu.Enabled = IsCommandEnabled(item);
				}
			}
			// The menus are attached and the separators adjusted only after every visibility flag
			// is final, because separator placement depends on which buttons end up shown.
			UpdateContextMenu();
			AdjustSeparatorVisibility();
		}
		#region Update ContextMenu
		private void UpdateContextMenu() {
			UpdateContextMenu(this.ButtonZoom, zoomMenu);
			UpdateContextMenu(this.ButtonExportDocument, exportMenu);
			UpdateContextMenu(this.ButtonSendDocument, sendMenu);
		}
		void UpdateContextMenu(ToolBarButton btn, ContextMenu menu) {
			// Reassigns the drop-down only when it differs from the current one, so repeated
			// updates leave an attached menu untouched. If the button is missing, the menu goes to
			// dummyButton.
			if(!object.Equals(btn.DropDownMenu, menu))
				btn.DropDownMenu = menu;
		}
		#endregion
		#endregion
	}
}
