/*
 * A Windows Forms preview window that hosts a print control together with a toolbar, a status bar
 * and a main menu, and turns menu clicks into printing-system commands. The constructor builds the
 * controls, restores the saved window layout from the registry, localizes all captions and maps
 * commands to menu items. Assigning PrintingSystem hooks AfterDocumentCreate so the File and
 * Background menus are enabled only while the document has pages. Popups of the Export, Send and
 * Background menus then set visibility and enabled state per command. When the form closes, the
 * nested PreviewLayout class writes the bounds, window state, bar visibility and zoom back to the
 * registry.
 */
using System;
using System.Drawing;
using System.ComponentModel;
using System.Collections;
using System.Windows.Forms;
using System.Reflection;
using DevExpress.XtraPrinting.Control;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraPrinting.Localization;
using DevExpress.Utils.Serializing;
using DevExpress.Utils;

namespace DevExpress.XtraPrinting.Preview {
	public class PrintPreviewForm : System.Windows.Forms.Form, IAccessible {
		/// <summary>
		/// Registry key shared by SaveViewState and LoadViewState; both pass the PreviewLayout type
		/// name along with it to the serializer.
		/// </summary>
		private const string layoutKey = "\\Software\\Developer Express\\XtraPrinting\\";
		/// <summary>
		/// The constructor reads this field before any caller can set SaveState, so the saved
		/// layout is loaded on every construction. Setting SaveState later only controls saving in
		/// OnClosing.
		/// </summary>
		bool saveState = true;

		DevExpress.XtraPrinting.Control.PrintControl printControl;
		PrintPreviewStatus statusBar;
		PrintPreviewStatusPanel printPreviewStatusPanel1;
		PrintPreviewStatusPanel printPreviewStatusPanel2;
		PrintPreviewStatusPanel printPreviewStatusPanel3;
		MainMenu mainMenu;
		MenuItem menuItem6;
		MenuItem miFile;
		MenuItem miPageSetup;
		MenuItem miExit;
		MenuItem miView;
		MenuItem miWatermark;
		MenuItem menuItem1;
		MenuItem miExport;
		MenuItem miSend;
		MenuItem miExportPdf;
		MenuItem miExportHtm;
		MenuItem miExportTxt;
		MenuItem miExportCsv;
		MenuItem miPrint;
		MenuItem miPrintDirect;
		MenuItem miExportMht;
		MenuItem miExportXls;
		MenuItem miExportRtf;
		MenuItem miExportGraphic;
		MenuItem miSendPdf;
		MenuItem miSendTxt;
		MenuItem miSendCsv;
		MenuItem miSendMht;
		MenuItem miSendXls;
		MenuItem miSendRtf;
		MenuItem miSendGraphic;
		MenuItem miViewToolbar;
		MenuItem miViewStatusbar;
		MenuItem miBackground;
		MenuItem miBackgrColor;

		PrintPreviewBar toolBar;
		PrintPreviewBarButton printPreviewBarButton1;
		PrintPreviewBarButton printPreviewBarButton2;
		PrintPreviewBarButton printPreviewBarButton3;
		ToolBarButton toolBarButton1;
		PrintPreviewBarButton printPreviewBarButton4;
		PrintPreviewBarButton printPreviewBarButton5;
		PrintPreviewBarButton printPreviewBarButton6;
		PrintPreviewBarButton printPreviewBarButton7;
		PrintPreviewBarButton printPreviewBarButton8;
		ToolBarButton toolBarButton2;
		PrintPreviewBarButton printPreviewBarButton9;
		PrintPreviewBarButton printPreviewBarButton10;
		PrintPreviewBarButton printPreviewBarButton11;
		PrintPreviewBarButton printPreviewBarButton12;
		ToolBarButton toolBarButton3;
		PrintPreviewBarButton printPreviewBarButton13;
		PrintPreviewBarButton printPreviewBarButton14;
		PrintPreviewBarButton printPreviewBarButton15;
		PrintPreviewBarButton printPreviewBarButton16;
		ToolBarButton toolBarButton4;
		PrintPreviewBarButton printPreviewBarButton17;
		PrintPreviewBarButton printPreviewBarButton18;
		PrintPreviewBarButton printPreviewBarButton19;
		ToolBarButton toolBarButton5;
		PrintPreviewBarButton printPreviewBarButton20;
		PrintPreviewBarButton printPreviewBarButton21;
		ToolBarButton toolBarButton6;
		PrintPreviewBarButton printPreviewBarButton22;
		PrintingSystem ps;
		/// <summary>
		/// Maps each PrintingSystemCommand key to its menu item. MenuItem_OnClick searches it by
		/// value and menuItem_Popup looks it up by key. The View toolbar and status bar items are
		/// not in it and are handled directly.
		/// </summary>
		SortedList menuItemHT;

		public PrintPreviewForm() {
			// Must run first, because every later step touches controls it creates.
			InitializeComponent();

			this.Text = PreviewLocalizer.GetString(PreviewStringId.PreviewForm_Caption);
			if(saveState)
				LoadViewState();

			toolBar.LocalizeToolTips();
			statusBar.LocalizeToolTips();

			LocalizeMenuItems();
			// At this point ps is still null, so the File and Background submenu items start
			// disabled; only Exit is re-enabled.
			UpdateMenuItems();

			// SortedList.Add throws on a duplicate key, so each command may be mapped to only one
			// menu item.
			menuItemHT = new SortedList();

			menuItemHT.Add(PrintingSystemCommand.PageSetup, miPageSetup);
			menuItemHT.Add(PrintingSystemCommand.ClosePreview, miExit);
			menuItemHT.Add(PrintingSystemCommand.Watermark, miWatermark);
			menuItemHT.Add(PrintingSystemCommand.ExportPdf, miExportPdf);
			menuItemHT.Add(PrintingSystemCommand.ExportHtm, miExportHtm);
			menuItemHT.Add(PrintingSystemCommand.ExportTxt, miExportTxt);
			menuItemHT.Add(PrintingSystemCommand.ExportCsv, miExportCsv);
			menuItemHT.Add(PrintingSystemCommand.ExportMht, miExportMht);
			menuItemHT.Add(PrintingSystemCommand.ExportXls, miExportXls);
			menuItemHT.Add(PrintingSystemCommand.ExportRtf, miExportRtf);
			menuItemHT.Add(PrintingSystemCommand.ExportGraphic, miExportGraphic);
			menuItemHT.Add(PrintingSystemCommand.SendPdf, miSendPdf);
			menuItemHT.Add(PrintingSystemCommand.SendTxt, miSendTxt);
			menuItemHT.Add(PrintingSystemCommand.SendCsv, miSendCsv);
			menuItemHT.Add(PrintingSystemCommand.SendMht, miSendMht);
			menuItemHT.Add(PrintingSystemCommand.SendXls, miSendXls);
			menuItemHT.Add(PrintingSystemCommand.SendRtf, miSendRtf);
			menuItemHT.Add(PrintingSystemCommand.SendGraphic, miSendGraphic);
			menuItemHT.Add(PrintingSystemCommand.Print, miPrint);
			menuItemHT.Add(PrintingSystemCommand.PrintDirect, miPrintDirect);
			menuItemHT.Add(PrintingSystemCommand.FillBackground, miBackgrColor);
		}

		/// <summary>
		/// Gets the print preview tool bar.
		/// </summary>
		[Browsable(false)]
		public PrintPreviewBar PrintPreviewBar {
			get { return toolBar; }
		}

		/// <summary>
		/// Gets the print preview status bar.
		/// </summary>
		[Browsable(false)]
		public PrintPreviewStatus PrintPreviewStatus {
			get { return statusBar; }
		}

		/// <summary>
		/// Gets the document preview associated with this form.
		/// </summary>
		[Browsable(false)]
		public PrintControl PrintControl {
			get { return printControl; }
		}

		/// <summary>
		/// Gets or sets the selected page number.
		/// </summary>
		[Browsable(false)]
		public int SelectedPageIndex {
			get { return printControl.SelectedPageIndex; }
			set { printControl.SelectedPageIndex = value; }
		}

		/// <summary>
		/// Specifies whether this form is to restore the layout state when started
		/// up next time, after it has been closed.
		/// </summary>
		[DefaultValue(true), Category("Printing")]
		public bool SaveState {
			get { return saveState; }
			set { saveState = value; }
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[Category("Printing")]
		public PrintingSystem PrintingSystem {
			get { return ps; }
			// The handler is moved from the old printing system to the new one, so only the
			// current instance refreshes this form's menus. The value goes to printControl even
			// when it is null.
			set {
				if(ps != null)
					ps.AfterDocumentCreate -= new EventHandler(ps_AfterDocumentCreate);
				ps = value;
				if(ps != null) {
					ps.AfterDocumentCreate += new EventHandler(ps_AfterDocumentCreate);

					// Allows Page Setup and Watermark to appear in menus, at low priority.
					ps.SetCommandVisibility(
						new PrintingSystemCommand[] { PrintingSystemCommand.PageSetup, PrintingSystemCommand.Watermark },
						CommandVisibility.Menu,
						Priority.Low);
				}
				printControl.PrintingSystem = ps;
				UpdateMenuItems();
			}
		}

		#region IAccessible members
		/// <summary>
		/// The three IAccessible members forward by name to Accessor, with this form as the target.
		/// </summary>
		object IAccessible.InvokeMethod(string name, object[] args) {
			return Accessor.InvokeMethod(this, name, args);
		}
		object IAccessible.GetProperty(string name) {
			return Accessor.GetProperty(this, name);
		}
		void IAccessible.SetProperty(string name, object value) {
			Accessor.SetProperty(this, name, value);
		}
		#endregion		

		protected override void Dispose(bool disposing) {
			if(disposing) {
				if(ps != null) {
					// Removing with a new delegate works because delegates compare equal by target
					// and method. Unhooking stops the printing system's event list from holding a
					// reference to this form.
					ps.AfterDocumentCreate -= new EventHandler(ps_AfterDocumentCreate);
					ps = null;
				}
				if(mainMenu != null) {
					// The main menu is not in a components container, so it is disposed here by
					// hand.
					mainMenu.Dispose();
					mainMenu = null;
				}
			}
			base.Dispose(disposing);
		}

		private void ps_AfterDocumentCreate(object sender, EventArgs e) {
			UpdateMenuItems();
		}

		private void UpdateMenuItems() {
			// A printing system whose document has 0 pages gives false, so every direct File item
			// is disabled until AfterDocumentCreate calls this again. The expression assumes
			// ps.Document is not null.
			bool documentAvailable = (ps != null) && (ps.Document.PageCount > 0);
			SetMenuItemState(miFile.MenuItems, documentAvailable);
			SetMenuItemState(miBackground.MenuItems, documentAvailable);
			if(this.PrintingSystem != null) {
				// The Send and Export parents take their visibility from the menu visibility of
				// SendFile and ExportFile; their children are handled in menuItem_Popup.
				miSend.Visible= this.PrintingSystem.CommandSet.GetCommandVisibility(PrintingSystemCommand.SendFile, CommandVisibility.Menu);
				miExport.Visible= this.PrintingSystem.CommandSet.GetCommandVisibility(PrintingSystemCommand.ExportFile, CommandVisibility.Menu);
			}
			miExit.Enabled = true;
			// Called last so it sees the final Visible and Enabled state of the File items.
			new MenuItemSeparatorAdjuster().Adjust(miFile.MenuItems);
		}

		/// <summary>
		/// Touches only the direct children in the list. Nested items such as the Export formats
		/// keep their own state, but a disabled parent blocks them.
		/// </summary>
		void SetMenuItemState(System.Collections.IList items, bool enabled) {
			foreach(MenuItem item in items) {
				item.Enabled = enabled;
			}
		}

		#region Protected Methods

		protected override void OnVisibleChanged(EventArgs e) {
			base.OnVisibleChanged (e);
			// Keeps the check marks in step with bar visibility, which LoadViewState may have
			// changed before the form was shown.
			if(Visible && Menu != null) {
				miViewToolbar.Checked = toolBar.Visible;
				miViewStatusbar.Checked = statusBar.Visible;
			}
		}
		#endregion

		/// <summary>
		/// Export and Send items for the same format share one string id. HTML appears only under
		/// Export.
		/// </summary>
		private void LocalizeMenuItems() {
			miFile.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_File);
			miPageSetup.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_PageSetup);
			miPrint.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Print);
			miPrintDirect.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_PrintDirect);
			miExport.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Export);
			miSend.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Send);
			miExit.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Exit);
			miView.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_View);
			miViewToolbar.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_ViewToolbar);
			miViewStatusbar.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_ViewStatusbar);
			miBackground.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Background);
			miBackgrColor.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_BackgrColor);
			miWatermark.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_Watermark);
			miSendPdf.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_PdfDocument);
			miSendTxt.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_TxtDocument);
			miSendCsv.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_CsvDocument);
			miSendMht.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_MhtDocument);
			miSendXls.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_XlsDocument);
			miSendRtf.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_RtfDocument);
			miSendGraphic.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_GraphicDocument);
			miExportPdf.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_PdfDocument);
			miExportHtm.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_HtmDocument);
			miExportTxt.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_TxtDocument);
			miExportCsv.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_CsvDocument);
			miExportMht.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_MhtDocument);
			miExportXls.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_XlsDocument);
			miExportRtf.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_RtfDocument);
			miExportGraphic.Text = PreviewLocalizer.GetString(PreviewStringId.MenuItem_GraphicDocument);
		}
		/// <summary>
		/// Every toolbar button is bound to a command and starts disabled. Most menu items share
		/// MenuItem_OnClick, and the Export, Send and Background parents share menuItem_Popup.
		/// </summary>
		private void InitializeComponent() {
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(PrintPreviewForm));
			this.printControl = new DevExpress.XtraPrinting.Control.PrintControl();
			this.statusBar = new DevExpress.XtraPrinting.Preview.PrintPreviewStatus();
			this.printPreviewStatusPanel1 = new DevExpress.XtraPrinting.Preview.PrintPreviewStatusPanel();
			this.printPreviewStatusPanel2 = new DevExpress.XtraPrinting.Preview.PrintPreviewStatusPanel();
			this.printPreviewStatusPanel3 = new DevExpress.XtraPrinting.Preview.PrintPreviewStatusPanel();
			this.mainMenu = new System.Windows.Forms.MainMenu();
			this.miFile = new System.Windows.Forms.MenuItem();
			this.miPageSetup = new System.Windows.Forms.MenuItem();
			this.miPrint = new System.Windows.Forms.MenuItem();
			this.miPrintDirect = new System.Windows.Forms.MenuItem();
			this.menuItem1 = new System.Windows.Forms.MenuItem();
			this.miExport = new System.Windows.Forms.MenuItem();
			this.miExportPdf = new System.Windows.Forms.MenuItem();
			this.miExportHtm = new System.Windows.Forms.MenuItem();
			this.miExportTxt = new System.Windows.Forms.MenuItem();
			this.miExportCsv = new System.Windows.Forms.MenuItem();
			this.miExportMht = new System.Windows.Forms.MenuItem();
			this.miExportXls = new System.Windows.Forms.MenuItem();
			this.miExportRtf = new System.Windows.Forms.MenuItem();
			this.miExportGraphic = new System.Windows.Forms.MenuItem();
			this.miSend = new System.Windows.Forms.MenuItem();
			this.miSendPdf = new System.Windows.Forms.MenuItem();
			this.miSendTxt = new System.Windows.Forms.MenuItem();
			this.miSendCsv = new System.Windows.Forms.MenuItem();
			this.miSendMht = new System.Windows.Forms.MenuItem();
			this.miSendXls = new System.Windows.Forms.MenuItem();
			this.miSendRtf = new System.Windows.Forms.MenuItem();
			this.miSendGraphic = new System.Windows.Forms.MenuItem();
			this.menuItem6 = new System.Windows.Forms.MenuItem();
			this.miExit = new System.Windows.Forms.MenuItem();
			this.miView = new System.Windows.Forms.MenuItem();
			this.miViewToolbar = new System.Windows.Forms.MenuItem();
			this.miViewStatusbar = new System.Windows.Forms.MenuItem();
			this.miBackground = new System.Windows.Forms.MenuItem();
			this.miBackgrColor = new System.Windows.Forms.MenuItem();
			this.miWatermark = new System.Windows.Forms.MenuItem();
			this.toolBar = new DevExpress.XtraPrinting.Preview.PrintPreviewBar();
			this.printPreviewBarButton1 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton2 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton3 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton1 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton4 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton5 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton6 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton7 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton8 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton2 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton9 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton10 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton11 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton12 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton3 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton13 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton14 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton15 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton16 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton4 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton17 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton18 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton19 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton5 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton20 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.printPreviewBarButton21 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			this.toolBarButton6 = new System.Windows.Forms.ToolBarButton();
			this.printPreviewBarButton22 = new DevExpress.XtraPrinting.Preview.PrintPreviewBarButton();
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel1)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel2)).BeginInit();
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel3)).BeginInit();
			this.SuspendLayout();
			// 
			// printControl
			// 
			this.printControl.Dock = System.Windows.Forms.DockStyle.Fill;
			this.printControl.IsMetric = false;
			this.printControl.Location = new System.Drawing.Point(0, 69);
			this.printControl.Name = "printControl";
			this.printControl.Size = new System.Drawing.Size(544, 267);
			this.printControl.TabIndex = 3;
			this.printControl.TabStop = false;
			// 
			// statusBar
			// 
			this.statusBar.Location = new System.Drawing.Point(0, 336);
			this.statusBar.Name = "statusBar";
			this.statusBar.Panels.AddRange(new System.Windows.Forms.StatusBarPanel[] {
																						 this.printPreviewStatusPanel1,
																						 this.printPreviewStatusPanel2,
																						 this.printPreviewStatusPanel3});
			this.statusBar.PrintControl = this.printControl;
			this.statusBar.ShowPanels = true;
			this.statusBar.Size = new System.Drawing.Size(544, 22);
			this.statusBar.TabIndex = 4;
			this.statusBar.Text = "statusBar";
			// 
			// printPreviewStatusPanel1
			// 
			this.printPreviewStatusPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
			this.printPreviewStatusPanel1.ID = "CurrentPageNo";
			this.printPreviewStatusPanel1.Text = "Current Page No: none";
			this.printPreviewStatusPanel1.Width = 176;
			// 
			// printPreviewStatusPanel2
			// 
			this.printPreviewStatusPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
			this.printPreviewStatusPanel2.ID = "TotalPageNo";
			this.printPreviewStatusPanel2.Text = "Total Page No: 0";
			this.printPreviewStatusPanel2.Width = 176;
			// 
			// printPreviewStatusPanel3
			// 
			this.printPreviewStatusPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring;
			this.printPreviewStatusPanel3.ID = "ZoomFactor";
			this.printPreviewStatusPanel3.Text = "Zoom Factor: 100%";
			this.printPreviewStatusPanel3.Width = 176;
			// 
			// mainMenu
			// 
			this.mainMenu.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.miFile,
																					 this.miView,
																					 this.miBackground});
			// 
			// miFile
			// 
			this.miFile.Index = 0;
			this.miFile.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																				   this.miPageSetup,
																				   this.miPrint,
																				   this.miPrintDirect,
																				   this.menuItem1,
																				   this.miExport,
																				   this.miSend,
																				   this.menuItem6,
																				   this.miExit});
			this.miFile.Text = "&File";
			// 
			// miPageSetup
			// 
			this.miPageSetup.Index = 0;
			this.miPageSetup.Text = "Page Set&up...";
			this.miPageSetup.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miPrint
			// 
			this.miPrint.Index = 1;
			this.miPrint.Text = "&Print...";
			this.miPrint.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miPrintDirect
			// 
			this.miPrintDirect.Index = 2;
			this.miPrintDirect.Text = "P&rint";
			this.miPrintDirect.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// menuItem1
			// 
			this.menuItem1.Index = 3;
			this.menuItem1.Text = "-";
			// 
			// miExport
			// 
			this.miExport.Index = 4;
			this.miExport.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					 this.miExportPdf,
																					 this.miExportHtm,
																					 this.miExportTxt,
																					 this.miExportCsv,
																					 this.miExportMht,
																					 this.miExportXls,
																					 this.miExportRtf,
																					 this.miExportGraphic});
			this.miExport.Text = "&Export To";
			this.miExport.Popup += new System.EventHandler(this.menuItem_Popup);
			// 
			// miExportPdf
			// 
			this.miExportPdf.Index = 0;
			this.miExportPdf.Text = "PDF Document";
			this.miExportPdf.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportHtm
			// 
			this.miExportHtm.Index = 1;
			this.miExportHtm.Text = "HTML Document";
			this.miExportHtm.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportTxt
			// 
			this.miExportTxt.Index = 2;
			this.miExportTxt.Text = "Text Document";
			this.miExportTxt.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportCsv
			// 
			this.miExportCsv.Index = 3;
			this.miExportCsv.Text = "CSV Document";
			this.miExportCsv.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportMht
			// 
			this.miExportMht.Index = 4;
			this.miExportMht.Text = "MHT Document";
			this.miExportMht.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportXls
			// 
			this.miExportXls.Index = 5;
			this.miExportXls.Text = "Excel Document";
			this.miExportXls.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportRtf
			// 
			this.miExportRtf.Index = 6;
			this.miExportRtf.Text = "Rich Text Document";
			this.miExportRtf.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miExportGraphic
			// 
			this.miExportGraphic.Index = 7;
			this.miExportGraphic.Text = "Graphic Document";
			this.miExportGraphic.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSend
			// 
			this.miSend.Index = 5;
			this.miSend.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																				   this.miSendPdf,
																				   this.miSendTxt,
																				   this.miSendCsv,
																				   this.miSendMht,
																				   this.miSendXls,
																				   this.miSendRtf,
																				   this.miSendGraphic});
			this.miSend.Text = "Sen&d As";
			this.miSend.Popup += new System.EventHandler(this.menuItem_Popup);
			// 
			// miSendPdf
			// 
			this.miSendPdf.Index = 0;
			this.miSendPdf.Text = "PDF Document";
			this.miSendPdf.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendTxt
			// 
			this.miSendTxt.Index = 1;
			this.miSendTxt.Text = "Text Document";
			this.miSendTxt.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendCsv
			// 
			this.miSendCsv.Index = 2;
			this.miSendCsv.Text = "CSV Document";
			this.miSendCsv.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendMht
			// 
			this.miSendMht.Index = 3;
			this.miSendMht.Text = "MHT Document";
			this.miSendMht.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendXls
			// 
			this.miSendXls.Index = 4;
			this.miSendXls.Text = "Excel Document";
			this.miSendXls.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendRtf
			// 
			this.miSendRtf.Index = 5;
			this.miSendRtf.Text = "Rich Text Document";
			this.miSendRtf.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miSendGraphic
			// 
			this.miSendGraphic.Index = 6;
			this.miSendGraphic.Text = "Graphic Document";
			this.miSendGraphic.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// menuItem6
			// 
			this.menuItem6.Index = 6;
			this.menuItem6.Text = "-";
			// 
			// miExit
			// 
			this.miExit.Index = 7;
			this.miExit.Text = "E&xit";
			this.miExit.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miView
			// 
			this.miView.Index = 1;
			this.miView.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																				   this.miViewToolbar,
																				   this.miViewStatusbar});
			this.miView.Text = "&View";
			// 
			// miViewToolbar
			// 
			this.miViewToolbar.Index = 0;
			this.miViewToolbar.Text = "&Toolbar";
			this.miViewToolbar.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miViewStatusbar
			// 
			this.miViewStatusbar.Index = 1;
			this.miViewStatusbar.Text = "&Statusbar";
			this.miViewStatusbar.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miBackground
			// 
			this.miBackground.Index = 2;
			this.miBackground.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						 this.miBackgrColor,
																						 this.miWatermark});
			this.miBackground.Text = "&Background";
			this.miBackground.Popup += new System.EventHandler(this.menuItem_Popup);
			// 
			// miBackgrColor
			// 
			this.miBackgrColor.Index = 0;
			this.miBackgrColor.Text = "&Color...";
			this.miBackgrColor.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// miWatermark
			// 
			this.miWatermark.Index = 1;
			this.miWatermark.Text = "&Watermark...";
			this.miWatermark.Click += new System.EventHandler(this.MenuItem_OnClick);
			// 
			// toolBar
			// 
			this.toolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat;
			this.toolBar.Buttons.AddRange(new System.Windows.Forms.ToolBarButton[] {
																					   this.printPreviewBarButton1,
																					   this.printPreviewBarButton2,
																					   this.printPreviewBarButton3,
																					   this.toolBarButton1,
																					   this.printPreviewBarButton4,
																					   this.printPreviewBarButton5,
																					   this.printPreviewBarButton6,
																					   this.printPreviewBarButton7,
																					   this.printPreviewBarButton8,
																					   this.toolBarButton2,
																					   this.printPreviewBarButton9,
																					   this.printPreviewBarButton10,
																					   this.printPreviewBarButton11,
																					   this.printPreviewBarButton12,
																					   this.toolBarButton3,
																					   this.printPreviewBarButton13,
																					   this.printPreviewBarButton14,
																					   this.printPreviewBarButton15,
																					   this.printPreviewBarButton16,
																					   this.toolBarButton4,
																					   this.printPreviewBarButton17,
																					   this.printPreviewBarButton18,
																					   this.printPreviewBarButton19,
																					   this.toolBarButton5,
																					   this.printPreviewBarButton20,
																					   this.printPreviewBarButton21,
																					   this.toolBarButton6,
																					   this.printPreviewBarButton22});
			this.toolBar.ButtonSize = new System.Drawing.Size(16, 16);
			this.toolBar.DropDownArrows = true;
			this.toolBar.Name = "toolBar";
			this.toolBar.PrintControl = this.printControl;
			this.toolBar.ShowToolTips = true;
			this.toolBar.Size = new System.Drawing.Size(544, 69);
			this.toolBar.TabIndex = 5;
			// 
			// printPreviewBarButton1
			// 
			this.printPreviewBarButton1.Enabled = false;
			this.printPreviewBarButton1.Command = DevExpress.XtraPrinting.PrintingSystemCommand.DocumentMap;
			this.printPreviewBarButton1.ImageIndex = 19;
			this.printPreviewBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton1.ToolTipText = "Document Map";
			// 
			// printPreviewBarButton2
			// 
			this.printPreviewBarButton2.Enabled = false;
			this.printPreviewBarButton2.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Find;
			this.printPreviewBarButton2.ImageIndex = 20;
			this.printPreviewBarButton2.ToolTipText = "Search";
			// 
			// printPreviewBarButton3
			// 
			this.printPreviewBarButton3.Enabled = false;
			this.printPreviewBarButton3.Command = DevExpress.XtraPrinting.PrintingSystemCommand.HandTool;
			this.printPreviewBarButton3.ImageIndex = 16;
			this.printPreviewBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton3.ToolTipText = "Hand Tool";
			// 
			// toolBarButton1
			// 
			this.toolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton4
			// 
			this.printPreviewBarButton4.Enabled = false;
			this.printPreviewBarButton4.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Customize;
			this.printPreviewBarButton4.ImageIndex = 14;
			this.printPreviewBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			// 
			// printPreviewBarButton5
			// 
			this.printPreviewBarButton5.Enabled = false;
			this.printPreviewBarButton5.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Print;
			this.printPreviewBarButton5.ImageIndex = 0;
			this.printPreviewBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton5.ToolTipText = "Print";
			// 
			// printPreviewBarButton6
			// 
			this.printPreviewBarButton6.Enabled = false;
			this.printPreviewBarButton6.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PrintDirect;
			this.printPreviewBarButton6.ImageIndex = 1;
			this.printPreviewBarButton6.ToolTipText = "Print Direct";
			// 
			// printPreviewBarButton7
			// 
			this.printPreviewBarButton7.Enabled = false;
			this.printPreviewBarButton7.Command = DevExpress.XtraPrinting.PrintingSystemCommand.PageSetup;
			this.printPreviewBarButton7.ImageIndex = 2;
			this.printPreviewBarButton7.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton7.ToolTipText = "Page Setup";
			// 
			// printPreviewBarButton8
			// 
			this.printPreviewBarButton8.Enabled = false;
			this.printPreviewBarButton8.Command = DevExpress.XtraPrinting.PrintingSystemCommand.EditPageHF;
			this.printPreviewBarButton8.ImageIndex = 15;
			this.printPreviewBarButton8.ToolTipText = "Header And Footer";
			// 
			// toolBarButton2
			// 
			this.toolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton9
			// 
			this.printPreviewBarButton9.Enabled = false;
			this.printPreviewBarButton9.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Magnifier;
			this.printPreviewBarButton9.ImageIndex = 3;
			this.printPreviewBarButton9.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton9.ToolTipText = "Magnifier";
			// 
			// printPreviewBarButton10
			// 
			this.printPreviewBarButton10.Enabled = false;
			this.printPreviewBarButton10.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomIn;
			this.printPreviewBarButton10.ImageIndex = 4;
			this.printPreviewBarButton10.ToolTipText = "Zoom In";
			// 
			// printPreviewBarButton11
			// 
			this.printPreviewBarButton11.Enabled = false;
			this.printPreviewBarButton11.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ZoomOut;
			this.printPreviewBarButton11.ImageIndex = 5;
			this.printPreviewBarButton11.ToolTipText = "Zoom Out";
			// 
			// printPreviewBarButton12
			// 
			this.printPreviewBarButton12.Enabled = false;
			this.printPreviewBarButton12.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Zoom;
			this.printPreviewBarButton12.ImageIndex = 6;
			this.printPreviewBarButton12.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.printPreviewBarButton12.ToolTipText = "Zoom";
			// 
			// toolBarButton3
			// 
			this.toolBarButton3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton13
			// 
			this.printPreviewBarButton13.Enabled = false;
			this.printPreviewBarButton13.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowFirstPage;
			this.printPreviewBarButton13.ImageIndex = 7;
			this.printPreviewBarButton13.ToolTipText = "First Page";
			// 
			// printPreviewBarButton14
			// 
			this.printPreviewBarButton14.Enabled = false;
			this.printPreviewBarButton14.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowPrevPage;
			this.printPreviewBarButton14.ImageIndex = 8;
			this.printPreviewBarButton14.ToolTipText = "Previous Page";
			// 
			// printPreviewBarButton15
			// 
			this.printPreviewBarButton15.Enabled = false;
			this.printPreviewBarButton15.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowNextPage;
			this.printPreviewBarButton15.ImageIndex = 9;
			this.printPreviewBarButton15.ToolTipText = "Next Page";
			// 
			// printPreviewBarButton16
			// 
			this.printPreviewBarButton16.Enabled = false;
			this.printPreviewBarButton16.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ShowLastPage;
			this.printPreviewBarButton16.ImageIndex = 10;
			this.printPreviewBarButton16.ToolTipText = "Last Page";
			// 
			// toolBarButton4
			// 
			this.toolBarButton4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton17
			// 
			this.printPreviewBarButton17.Enabled = false;
			this.printPreviewBarButton17.Command = DevExpress.XtraPrinting.PrintingSystemCommand.MultiplePages;
			this.printPreviewBarButton17.ImageIndex = 11;
			this.printPreviewBarButton17.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton17.ToolTipText = "Multiple Pages";
			// 
			// printPreviewBarButton18
			// 
			this.printPreviewBarButton18.Enabled = false;
			this.printPreviewBarButton18.Command = DevExpress.XtraPrinting.PrintingSystemCommand.FillBackground;
			this.printPreviewBarButton18.ImageIndex = 12;
			this.printPreviewBarButton18.Style = System.Windows.Forms.ToolBarButtonStyle.ToggleButton;
			this.printPreviewBarButton18.ToolTipText = "Background";
			// 
			// printPreviewBarButton19
			// 
			this.printPreviewBarButton19.Enabled = false;
			this.printPreviewBarButton19.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Watermark;
			this.printPreviewBarButton19.ImageIndex = 21;
			this.printPreviewBarButton19.ToolTipText = "Watermark";
			// 
			// toolBarButton5
			// 
			this.toolBarButton5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton20
			// 
			this.printPreviewBarButton20.Enabled = false;
			this.printPreviewBarButton20.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ExportFile;
			this.printPreviewBarButton20.ImageIndex = 18;
			this.printPreviewBarButton20.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.printPreviewBarButton20.ToolTipText = "Export Document...";
			// 
			// printPreviewBarButton21
			// 
			this.printPreviewBarButton21.Enabled = false;
			this.printPreviewBarButton21.Command = DevExpress.XtraPrinting.PrintingSystemCommand.SendFile;
			this.printPreviewBarButton21.ImageIndex = 17;
			this.printPreviewBarButton21.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.printPreviewBarButton21.ToolTipText = "Send e-mail...";
			// 
			// toolBarButton6
			// 
			this.toolBarButton6.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// printPreviewBarButton22
			// 
			this.printPreviewBarButton22.Enabled = false;
			this.printPreviewBarButton22.Command = DevExpress.XtraPrinting.PrintingSystemCommand.ClosePreview;
			this.printPreviewBarButton22.ImageIndex = 13;
			this.printPreviewBarButton22.ToolTipText = "Close Preview";
			// 
			// PrintPreviewForm
			// 
			this.AutoScale = false;
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(544, 358);
			this.Controls.AddRange(new System.Windows.Forms.Control[] {
																		  this.printControl,
																		  this.statusBar,
																		  this.toolBar});
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Menu = this.mainMenu;
			this.Name = "PrintPreviewForm";
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Preview";
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel1)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel2)).EndInit();
			((System.ComponentModel.ISupportInitialize)(this.printPreviewStatusPanel3)).EndInit();
			this.ResumeLayout(false);

		}

		protected override void OnClosed(EventArgs e) {
			base.OnClosed(e);
			// After the preview closes, a minimized owner is restored to normal and focus returns
			// to it.
			if(Owner != null) {
				if(Owner.WindowState == FormWindowState.Minimized)
					Owner.WindowState = FormWindowState.Normal;
				Owner.Activate();
			}
		}

		protected override void OnClosing(CancelEventArgs e) {
			// Saving happens before base.OnClosing raises Closing, so the layout is stored even if
			// a handler then cancels the close.
			if(saveState)
				SaveViewState();
			base.OnClosing (e);
		}

		private void SaveViewState() {
			XtraSerializer serializer = new RegistryXtraSerializer();
			// Takes the zoom from the print control and the rest of the state from the form.
			PreviewLayout layout = new PreviewLayout(this, printControl.Zoom);
			serializer.SerializeObject(layout, layoutKey, layout.GetType().Name);
		}

		private void LoadViewState() {
			XtraSerializer serializer = new RegistryXtraSerializer();
			PreviewLayout layout = new PreviewLayout();
			// Fills a default-valued layout from the registry and then applies it to the form.
			serializer.DeserializeObject(layout, layoutKey, layout.GetType().Name);
			layout.RestoreFormLayout(this);
		}

		private void MenuItem_OnClick(object sender, EventArgs e) {
			MenuItem item = (MenuItem)sender;
			if(item.Equals(miViewToolbar)) {
				// The assignment yields the new visibility, which becomes the check mark in the
				// same statement; e.g. a hidden toolbar becomes visible and checked.
				miViewToolbar.Checked = toolBar.Visible = !toolBar.Visible;
				return;
			}
			else if(item.Equals(miViewStatusbar)) {
				miViewStatusbar.Checked = statusBar.Visible = !statusBar.Visible;
				return;
			}
			// Clicking miExportPdf finds its entry by value, GetKey returns ExportPdf, and
			// printControl executes it. Items with no entry yield -1 and do nothing.
			int index = menuItemHT.IndexOfValue(item);
			if(index >= 0)
				printControl.ExecCommand((PrintingSystemCommand)menuItemHT.GetKey(index));
		}

		public void UpdateDocumentMap() {
			printControl.UpdateDocumentMap(false);
		}
		
		private void menuItem_Popup(object sender, System.EventArgs e) {
			// Does nothing until a printing system is assigned.
			if(this.PrintingSystem == null) return;
			CommandSetItem[] commands = this.PrintingSystem.CommandSet.GetAllCommands();
			foreach(CommandSetItem command in commands) {
				// The SortedList indexer returns null for a command with no mapped item, so such
				// commands are skipped. Each popup refreshes all mapped items, not just those in
				// the opened submenu.
				MenuItem item = menuItemHT[command.Command] as MenuItem;
				if(item != null) {
					item.Visible = this.PrintingSystem.CommandSet.GetCommandVisibility(command.Command, CommandVisibility.Menu);
					// An item is enabled only when the command set enables the command and the
					// print control can execute it now.
					item.Enabled = command.Enabled && printControl.CanExecCommand(command.Command);
				}
			}
		}

		#region Serialization
		/// <summary>
		/// Holds the layout between sessions. Its defaults are zoom 1.0, empty bounds, normal state
		/// and both bars shown; the serializer reads and writes only the properties marked
		/// XtraSerializableProperty.
		/// </summary>
		class PreviewLayout : IXtraSerializable {
			float zoom = 1.0f;
			RectangleConverter conv = new RectangleConverter();
			Rectangle bounds = Rectangle.Empty;
			FormWindowState windowState = FormWindowState.Normal;
			bool showToolbar = true;
			bool showStatusbar = true;

			public PreviewLayout() {}

			public PreviewLayout(PrintPreviewForm form, float zoom) {
				bounds = form.Bounds;
				windowState = form.WindowState;
				this.zoom = zoom;
				showStatusbar = form.statusBar.Visible;
				showToolbar = form.toolBar.Visible;
			}
			
			/// <summary>
			/// Sets the window state first. Bounds are applied only when the state is Normal and
			/// the bounds are non-empty, so a saved Maximized state or a first run keeps the
			/// designer size.
			/// </summary>
			public void RestoreFormLayout(PrintPreviewForm form) {
				form.WindowState = windowState;
				form.statusBar.Visible = showStatusbar;
				form.toolBar.Visible = showToolbar;
				if(form.WindowState == FormWindowState.Normal && !bounds.IsEmpty)
					form.Bounds = bounds;
			}
			#region SerializableProperties
			[DevExpress.Utils.Serializing.XtraSerializableProperty]
			public bool ShowStatusbar {
				get { return showStatusbar; }
				set { showStatusbar = value; }
			}
			[DevExpress.Utils.Serializing.XtraSerializableProperty]
			public bool ShowToolbar {
				get { return showToolbar; }
				set { showToolbar = value; }
			}
			[DevExpress.Utils.Serializing.XtraSerializableProperty]
			public Rectangle Bounds {
				get { return bounds; }
				set { bounds = value; }
			}
			[DevExpress.Utils.Serializing.XtraSerializableProperty]
			public FormWindowState FormWindowState {
				get { return windowState; }
				set { windowState = value; }
			}
			[DevExpress.Utils.Serializing.XtraSerializableProperty]
			public float Zoom {
				get { return zoom; }
				set { zoom = value; }
			}
			#endregion

			#region IXtraSerializable members
			/// <summary>
			/// The serialization hooks are empty; nothing is done before or after reading or
			/// writing.
			/// </summary>
			void IXtraSerializable.OnStartDeserializing(LayoutAllowEventArgs e) {
			}

			void IXtraSerializable.OnEndDeserializing(string restoredVersion) {
			}

			void IXtraSerializable.OnStartSerializing() {
			}

			void IXtraSerializable.OnEndSerializing() {
			}
			#endregion
		}
		#endregion
	}
}
