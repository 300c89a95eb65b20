using System;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Control;
using DevExpress.XtraPrinting.Localization;

namespace DevExpress.XtraPrinting.Preview {
	/// <summary>
	/// Class that contains the main information about preview document.
	/// </summary>
	[Designer("DevExpress.XtraPrinting.Design.PreviewStatusDesigner," + AssemblyRef.DevExpressXtraPrintingDesign)]
	public class PrintPreviewStatus : StatusBar {
		#region declaration
		[Obsolete("You should use the PrintPreviewStatusPanel with 'CurrentPageNo' index")]
		StatusBarPanel statusPanelCurrent = new StatusBarPanel();
		[Obsolete("You should use the PrintPreviewBarButton with 'TotalPageNo' index")]
		StatusBarPanel statusPanelTotal = new StatusBarPanel();
		[Obsolete("You should use the PrintPreviewBarButton with 'ZoomFactor' index")]
		StatusBarPanel statusPanelZoom = new StatusBarPanel();
		PrintPreviewStatusPanel dummyPanel = new PrintPreviewStatusPanel();
		PrintControl printControl;
		#endregion

		/// <summary>
		/// Gets or sets the PrintControl component that is managed by this toolbar.
		/// </summary>
		[DefaultValue(null), Category("Printing")]
		public PrintControl PrintControl {
			get { return printControl; }
			// The old control's handlers are removed before the new ones are added, so a replaced
			// control keeps no reference to this bar. Assigning null still refreshes the panels,
			// which then show a zoom of 100%, no page and a count of 0.
			set {
				if(printControl != null) {
					printControl.SelectedPageChanged -= new PageEventHandler(pc_SelectedPageChanged);
					printControl.DocumentChanged -= new EventHandler(pc_DocumentChanged);
					printControl.ZoomChanged -= new EventHandler(pc_ZoomChanged);
				}
				printControl = value;
				if(printControl != null) {
					printControl.SelectedPageChanged += new PageEventHandler(pc_SelectedPageChanged);
					printControl.DocumentChanged += new EventHandler(pc_DocumentChanged);
					printControl.ZoomChanged += new EventHandler(pc_ZoomChanged);
				}
				UpdatePreviewStatusPanels();
			}
		}

		/// <summary>
		/// When no panel has the ID, this returns the shared dummy panel rather than null, so
		/// callers can set its text without checking.
		/// </summary>
		PrintPreviewStatusPanel GetPanelByID(string panelID) {
			foreach(PrintPreviewStatusPanel panel in Panels)
				if(panel.ID == panelID) return panel;
			return this.dummyPanel;
		}
	
		/// <summary>
		/// Gets the PrintPreviewStatusPanel that corresponds to the current page number.
		/// </summary>
		public PrintPreviewStatusPanel PanelCurrentPageNo { get { return GetPanelByID(Native.StatusPanelID.CurrentPageNo); } }

		/// <summary>
		/// Gets the PrintPreviewStatusPanel that corresponds to the total number of pages in a document.
		/// </summary>
		public PrintPreviewStatusPanel PanelTotalPageNo { get { return GetPanelByID(Native.StatusPanelID.TotalPageNo); } } 

		/// <summary>
		/// Gets the PrintPreviewStatusPanel that displays the zoom factor.
		/// </summary>
		public PrintPreviewStatusPanel PanelZoomFactor { get { return GetPanelByID(Native.StatusPanelID.ZoomFactor); } } 
	

		/// <summary>
		/// Initializes a new instance of the PrintPreviewStatus class.
		/// </summary>
		public PrintPreviewStatus() : base() {
			InitializeComponent();
		}
		/// <summary>
		/// Handlers are detached so the print control no longer holds this disposed bar through its
		/// events.
		/// </summary>
		protected override void Dispose(bool disposing) {
			if (disposing && printControl != null) {
				printControl.SelectedPageChanged -= new PageEventHandler(pc_SelectedPageChanged);
				printControl.DocumentChanged -= new EventHandler(pc_DocumentChanged);
				printControl.ZoomChanged -= new EventHandler(pc_ZoomChanged);
				printControl = null;
			} 
			base.Dispose (disposing);
		}


		void InitializeComponent() {
			this.ShowPanels = true;
		}
		/// <summary>
		/// Initializes the standard panels that provide the output info in the PrintPreviewStatus.
		/// </summary>
		public void InitPanels() {
			// Existing panels are cleared first, so calling this again replaces the standard
			// panels instead of adding more.
			Panels.Clear();
			PrintPreviewStatusPanel totalPageNoPanel = new PrintPreviewStatusPanel(Native.StatusPanelID.TotalPageNo);
			totalPageNoPanel.AutoSize = StatusBarPanelAutoSize.Spring;
            totalPageNoPanel.Width = 146;
			PrintPreviewStatusPanel currentPageNoPanel = new PrintPreviewStatusPanel(Native.StatusPanelID.CurrentPageNo);
            currentPageNoPanel.AutoSize = StatusBarPanelAutoSize.Spring;
            currentPageNoPanel.Width = 146;
			PrintPreviewStatusPanel zoomFactorPanel = new PrintPreviewStatusPanel(Native.StatusPanelID.ZoomFactor);
			zoomFactorPanel.AutoSize = StatusBarPanelAutoSize.Spring;
            zoomFactorPanel.Width = 146;
			// Panels appear in this order (current, total, zoom), whatever the order they were
			// created in.
			Panels.AddRange(new StatusBarPanel[] { currentPageNoPanel, totalPageNoPanel, zoomFactorPanel });
			// This must run after AddRange, because the panel lookups search Panels; before that,
			// the labels would land on the dummy panel.
			LocalizeToolTips();
		}
		internal void LocalizeToolTips() {
			PanelCurrentPageNo.Text = PreviewLocalizer.GetString(PreviewStringId.SB_CurrentPageNo);
			PanelTotalPageNo.Text = PreviewLocalizer.GetString(PreviewStringId.SB_TotalPageNo);
			PanelZoomFactor.Text = PreviewLocalizer.GetString(PreviewStringId.SB_ZoomFactor);
		}
		void pc_SelectedPageChanged(object sender, PageEventArgs e) {
			UpdatePreviewStatusPanels();
		}
		void pc_DocumentChanged(object sender, EventArgs e) {
			UpdatePreviewStatusPanels();
		}
		void pc_ZoomChanged(object sender, EventArgs e) {
			UpdatePreviewStatusPanels();
		}

		void UpdatePreviewStatusPanels() {
			if(printControl != null && printControl.PrintingSystem != null) 
				UpdatePreviewStatusPanels(printControl.Zoom, printControl.SelectedPageIndex + 1, printControl.PrintingSystem.Document.PageCount);
			else 
				UpdatePreviewStatusPanels(1F, -1, 0);
		}
		void UpdatePreviewStatusPanels(float zoom, int pageNo, int pageCount) {
			// The zoom is shown as a percentage, e.g. 0.75 gives "75%".
			SetPanelText(PanelZoomFactor, String.Format("{0:###}%", zoom * 100));
			string pageNoText = pageNo > 0 ? Convert.ToString(pageNo) : PreviewLocalizer.GetString(PreviewStringId.SB_PageNone);
			SetPanelText(PanelCurrentPageNo, pageNoText);
			SetPanelText(PanelTotalPageNo, Convert.ToString(pageCount));
		}
		/// <summary>
		/// Text before the first colon is kept as the label and the rest is replaced, e.g. "Page:
		/// 3" becomes "Page: 4". Empty text or text starting with a colon is left as it is, so
		/// labels must be set before any values show.
		/// </summary>
		void SetPanelText(StatusBarPanel panel, string text) {
			if(panel != null) {
				string[] parts = panel.Text.Split(':');
				if(parts.Length > 0 && parts[0].Length > 0) {
					panel.Text = parts[0] + ": " + text;
				}
			}
		}
	}
	[ToolboxItem(false)]
	public class PrintPreviewStatusPanel : StatusBarPanel {
		/// <summary>
		/// Panels made with the public constructor keep this ID and match no standard panel until
		/// ID is set.
		/// </summary>
		string id = Native.StatusPanelID.None;
		/// <summary>
		/// Initializes a new instance of the PrintPreviewStatusPanel with a specified identifier.
		/// </summary>
		/// <param name="id">A string value which indicates what kind of information this panel provides</param>
		internal PrintPreviewStatusPanel(string id) : base() {
			this.id = id;
		}
		/// <summary>
		/// Initializes a new instance of the PrintPreviewStatusPanel class.
		/// </summary>
		public PrintPreviewStatusPanel() : base() { }

		/// <summary>
		/// Gets or sets the string identifier of the PrintPreviewStatusPanel object.
		/// </summary>
		[TypeConverter("DevExpress.XtraPrinting.Design.PreviewStatusPanelIDConverter," + AssemblyRef.DevExpressXtraPrintingDesign)]
		[Description("Gets or sets the string identifier of the PrintPreviewStatusPanel object.")]
		[DefaultValue(Native.StatusPanelID.None)]
		public string ID { get { return id; } set { id = value; } }
	}
}
