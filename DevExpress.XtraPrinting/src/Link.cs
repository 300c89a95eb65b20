/*
 * Builds a printable document by letting report areas fill themselves through BrickGraphics. The
 * page header and footer are drawn first by a page header/footer object and then by subscribed
 * event handlers. The report and detail areas are filled only by event handlers. When the link
 * belongs to a composite link, each document build is sent to that owner. The EditPageHF command
 * opens the header/footer editor and rebuilds the document. LinkCollection keeps links in a list
 * and gives each inserted link the collection's printing system.
 */
using System;
using System.ComponentModel;
using System.Collections;
using System.Security.Permissions;
using System.Drawing.Design;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.Utils;
using DevExpress.XtraPrinting.Native.LinkSerializers;
using System.Windows.Forms;
using DevExpress.XtraPrinting.Control;
using DevExpress.XtraPrinting.Native;
using DevExpress.XtraPrinting.Preview.Native;
namespace DevExpress.XtraPrinting {
	/// <summary>
	/// Report areas are filled in overrides of the base class's creation steps. Handlers for those
	/// areas are stored in the inherited Events list rather than in delegate fields.
	/// </summary>
	public class Link : LinkBase, ILink, IAccessible {
		/// <summary>
		/// Each key is a distinct object instance shared by all links. It picks out one area's
		/// handlers in the Events list, so every add, remove and raise for an area must use the
		/// same key.
		/// </summary>
		static readonly object CreatePageHeaderEvent = new object();
		static readonly object CreatePageFooterEvent = new object();
		static readonly object CreateReportHeaderEvent = new object();
		static readonly object CreateReportFooterEvent = new object();
		static readonly object CreateDetailHeaderEvent = new object();
		static readonly object CreateDetailFooterEvent = new object();
		static readonly object CreateDetailEvent = new object();
		
		/// <summary>
		/// Holds a value only when an assigned object implements IPageHeaderFooter. It may stay
		/// null, so callers check it before drawing.
		/// </summary>
		protected IPageHeaderFooter pageHF;
		protected bool fEnablePageDialog = true;
		ImageCollection images;
		/// <summary>
		/// When set, CreateDocument builds this composite owner instead of this link alone.
		/// </summary>
		DevExpress.XtraPrintingLinks.CompositeLink owner;
		internal DevExpress.XtraPrintingLinks.CompositeLink Owner {
			get { return owner; }
			set { owner = value; }
		}
		[Browsable(false)]
		public virtual System.Type PrintableObjectType { get { return typeof(object); } }
		[
		DescriptionAttribute("Gets or sets report areas that should be skipped."),
		Editor("DevExpress.XtraPrinting.Design.SelectAreaEditor,DevExpress.XtraPrinting3.Design", typeof(UITypeEditor)),
		Browsable(true),
		Category("Printing"),
        DefaultValue(BrickModifier.None)
		]
		public BrickModifier SkipArea {
			get { return skipModifier; } set { skipModifier = value; }
		}
		[
		Editor("DevExpress.XtraPrinting.Design.PageHeaderFooterEditor,DevExpress.XtraPrinting3.Design", typeof(UITypeEditor)),
		DescriptionAttribute("Gets or sets the object used to fill the document's area that is occupied by the page header and page footer."),
		Browsable(true),
		Category("PageHeaderFooter"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Content)
		]
		public virtual object PageHeaderFooter {
			get { return pageHF; }
			// A value that does not implement IPageHeaderFooter is ignored, and so is null, so the
			// previous object stays in place. The image step below still runs either way.
			set {
				if(value is XtraPrinting.IPageHeaderFooter)
					pageHF = (IPageHeaderFooter)value;
				// A concrete PageHeaderFooter is given this link's image collection, so images
				// added to Images can be used in headers and footers.
				if(pageHF is PageHeaderFooter)
					((PageHeaderFooter)pageHF).Images = images;
			}
		}
		[
		DescriptionAttribute("Enables the Page Content Editor dialog used for editing a document page's headers and footers."),
		Category("PageHeaderFooter"),
		DefaultValue(true)
		]
		public bool EnablePageDialog {
			get { return fEnablePageDialog; }
			set {	fEnablePageDialog = value; }
		}
		[
		DescriptionAttribute("Represents a collection of images which can be added to the page's headers and footers. "),
		Category("PageHeaderFooter"),
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		Editor("System.Windows.Forms.Design.ImageCollectionEditor, System.Design", typeof(UITypeEditor))
		]
		public ImageCollection Images { get { return images; } }
		[
		DescriptionAttribute("Occurs on document creation."),
		Category("Report Area")
		]
		public event CreateAreaEventHandler CreatePageHeaderArea		   { add { Events.AddHandler(CreatePageHeaderEvent, value); } remove { Events.RemoveHandler(CreatePageHeaderEvent, value); } }
		[
		Category("Report Area"),
		DescriptionAttribute("Occurs on document creation.")
		]
		public event CreateAreaEventHandler CreatePageFooterArea { add { Events.AddHandler(CreatePageFooterEvent, value); } remove { Events.RemoveHandler(CreatePageFooterEvent, value); } }
		[
		DescriptionAttribute("Occurs on document creation."),
		Category("Report Area")
		]
		public event CreateAreaEventHandler CreateReportHeaderArea	   { add { Events.AddHandler(CreateReportHeaderEvent, value); } remove { Events.RemoveHandler(CreateReportHeaderEvent, value); } }
		[
		Category("Report Area"),
		DescriptionAttribute("Occurs on document creation.")
		]
		public event CreateAreaEventHandler CreateReportFooterArea  { add { Events.AddHandler(CreateReportFooterEvent, value); } remove { Events.RemoveHandler(CreateReportFooterEvent, value); } }
		[
		DescriptionAttribute("Occurs on document creation."),
		Category("Report Area")
		]
		public event CreateAreaEventHandler CreateDetailHeaderArea	   { add { Events.AddHandler(CreateDetailHeaderEvent, value); } remove { Events.RemoveHandler(CreateDetailHeaderEvent, value); } }
		[
		Category("Report Area"),
		DescriptionAttribute("Occurs on document creation.")
		]		
		public event CreateAreaEventHandler CreateDetailFooterArea	   { add { Events.AddHandler(CreateDetailFooterEvent, value); } remove { Events.RemoveHandler(CreateDetailFooterEvent, value); } }
		[
		Category("Report Area"),
		DescriptionAttribute("Occurs on document creation.")
		]
		public event CreateAreaEventHandler CreateDetailArea			   { add { Events.AddHandler(CreateDetailEvent, value); } remove { Events.RemoveHandler(CreateDetailEvent, value); } }
		/// <summary>
		/// The lookup returns null when no handler for this area is attached, and then the event is
		/// not raised. The other On* methods below work the same way with their own keys.
		/// </summary>
		void OnCreatePageHeader(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreatePageHeaderEvent];
			if(handler != null)
				handler(this, e);
		}
		void OnCreatePageFooter(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreatePageFooterEvent];
			if(handler != null)
				handler(this, e);
		}		
		void OnCreateReportHeader(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreateReportHeaderEvent];
			if(handler != null)
				handler(this, e);
		}
		void OnCreateReportFooter(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreateReportFooterEvent];
			if(handler != null)
				handler(this, e);
		}		
		void OnCreateDetailHeader(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreateDetailHeaderEvent];
			if(handler != null)
				handler(this, e);
		}
		void OnCreateDetailFooter(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreateDetailFooterEvent];
			if(handler != null)
				handler(this, e);
		}		
		void OnCreateDetail(CreateAreaEventArgs e) {
			CreateAreaEventHandler handler = (CreateAreaEventHandler)Events[CreateDetailEvent];
			if(handler != null)
				handler(this, e);
		}
		/// <summary>
		/// Every constructor runs InitializeComponent, so Images and the default PageHeaderFooter
		/// exist before the link is used.
		/// </summary>
		public Link() : base() {
			InitializeComponent();
		}
		public Link(PrintingSystem ps) : base(ps) {
			InitializeComponent();
		}
		public Link(System.ComponentModel.IContainer container) : base(container) {
			InitializeComponent();
		}
		public virtual void SetDataObject(object data) { }
		/// <summary>
		/// The order matters. The image collection must exist before the PageHeaderFooter setter
		/// runs, or the setter would pass a null collection to the new object.
		/// </summary>
		void InitializeComponent() {
			this.images = new ImageCollection();
			this.PageHeaderFooter = new PageHeaderFooter();
		}
		/// <summary>
		/// The designer serializes the header/footer content only when there is an object and it
		/// reports that it has something to save.
		/// </summary>
		protected bool ShouldSerializePageHeaderFooter() {
			return pageHF != null && pageHF.ShouldSerialize();
		}
		/// <summary>
		/// The editor form may be null, and then nothing happens. If the dialog closes with any
		/// result other than Cancel, the document is rebuilt. The selected page index is saved
		/// first and restored afterwards.
		/// </summary>
		protected override void HandleCommandInternal(PrintingSystemCommand command, object[] args, PrintControl printControl, ref bool handled) {
			if(command == PrintingSystemCommand.EditPageHF) {
				Form form = ((IPageHeaderFooter)PageHeaderFooter).EditorForm;
				if(form != null && form.ShowDialog() != DialogResult.Cancel) {
					int pageIndex = printControl.SelectedPageIndex;
					CreateDocument();
					printControl.SelectedPageIndex = pageIndex;
				}
			}
			else 
				base.HandleCommandInternal(command, args, printControl, ref handled);
		}
		/// <summary>
		/// EditPageHF is always claimed here. Any other command is handled only if the base class
		/// accepts it.
		/// </summary>
		protected override bool CanHandleCommandInternal(PrintingSystemCommand command, PrintControl printControl) {
			return command == PrintingSystemCommand.EditPageHF || base.CanHandleCommandInternal(command, printControl);
		}
		/// <summary>
		/// A null printing system is ignored: nothing is stored and no document is built.
		/// </summary>
		public virtual void CreateDocument(PrintingSystem ps) {
			if(ps != null) {
				this.ps = ps;
				CreateDocument();
			}
		}
		/// <summary>
		/// When an owner exists, the whole composite is rebuilt, and this link's content is built
		/// as part of it.
		/// </summary>
		public override void CreateDocument() {
			if(owner != null)
				owner.CreateDocument();
			else
				base.CreateDocument();
		}             
		/// <summary>
		/// The EditPageHF command becomes visible and enabled only in design mode or when
		/// EnablePageDialog is true. The document must also be a PSLinkDocument.
		/// </summary>
		protected override void BeforeCreate() {
			base.BeforeCreate();
			if(DesignMode || EnablePageDialog) {
				if(ps.Document is Native.PSLinkDocument) {
					ps.SetCommandVisibility(PrintingSystemCommand.EditPageHF, CommandVisibility.All, Native.Priority.Low);
					ps.CommandSet[PrintingSystemCommand.EditPageHF].Enabled = true;
				}
			}
		}
		/// <summary>
		/// The header/footer object draws first. Handlers then draw into the same graphics after
		/// its content.
		/// </summary>
		protected override void CreatePageHeader(BrickGraphics graph) {
			if(pageHF != null)
				pageHF.CreatePageHeader(graph);
			OnCreatePageHeader(new CreateAreaEventArgs(graph));
		}
		protected override void CreatePageFooter(BrickGraphics graph) {
			if(pageHF != null)
				pageHF.CreatePageFooter(graph);
			OnCreatePageFooter(new CreateAreaEventArgs(graph));
		}
		/// <summary>
		/// Detail and report areas have no built-in content. Only CreateDetailHeaderArea handlers
		/// and the other area events fill them.
		/// </summary>
		protected override void CreateDetailHeader(BrickGraphics graph) {
			OnCreateDetailHeader(new CreateAreaEventArgs(graph));
		}
		protected override void CreateDetailFooter(BrickGraphics graph) {
			OnCreateDetailFooter(new CreateAreaEventArgs(graph));
		}
		protected override void CreateReportHeader(BrickGraphics graph) {
			OnCreateReportHeader(new CreateAreaEventArgs(graph));
		}
		protected override void CreateReportFooter(BrickGraphics graph) {
			OnCreateReportFooter(new CreateAreaEventArgs(graph));
		}
		protected override void CreateDetail(BrickGraphics graph) {
			OnCreateDetail(new CreateAreaEventArgs(graph));
		}
		/// <summary>
		/// Member access by name is passed on to Accessor with this link as the target. The same
		/// holds for the two members below.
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
	}
	
	[
	ListBindable(BindableSupport.No)
	]
	public class LinkCollection : CollectionBase {
		protected PrintingSystem ps;
		[DescriptionAttribute("Gets or sets an item within the LinkCollection collection at the specified index.")]
		public Link this[int index] { get { return (Link)InnerList[index]; } set { InnerList[index] = value; } }
		internal LinkCollection() : base() {
		}
		internal LinkCollection(PrintingSystem ps) : base() {
			this.ps = ps;
		}
		/// <summary>
		/// Each element is cast to Link as the loop reads it. An element of another type throws
		/// InvalidCastException, and links added before it remain in the collection.
		/// </summary>
		public void AddRange(object[] items) {
			foreach(Link item in items)
				Add(item);
		}
		/// <summary>
		/// Clears the collection first, so its contents are replaced by the array rather than added
		/// to.
		/// </summary>
		public void CopyFrom(ArrayList array) {
			this.Clear();
			this.AddRange(array.ToArray());
		}
		public int Add(Link val) { return List.Add(val); }
		/// <summary>
		/// This runs after Add and Insert, which go through List. Each link added that way receives
		/// this collection's printing system.
		/// </summary>
		protected override void OnInsertComplete(int index, object val) {
			base.OnInsertComplete(index, val);
			((Link)val).PrintingSystem = ps;
		}
		public bool Contains(Link val) { return List.Contains(val); }
		public int IndexOf(Link val) { return List.IndexOf(val); }
		public void Insert(int index, Link val) { List.Insert(index, val); }
		public virtual void Remove(Link val) { List.Remove(val); }
	}
}
