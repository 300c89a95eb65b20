// Stand-in for the printing system's band model and paginator (PSDocument, DocumentBand, PSPage), compiled into 003.
using System;
using System.Collections;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraPrinting.Native {
	public enum DocumentBandKind { Detail, PageHeader, PageFooter, Header, Footer, DetailHeader, DetailFooter }

	public class BrickCollection : ArrayList {
		public RectangleF Bounds {
			get {
				RectangleF r = RectangleF.Empty;
				foreach(Brick b in this) r = r.IsEmpty ? b.Rect : RectangleF.Union(r, b.Rect);
				return r;
			}
		}
	}
	public class BrickList : ArrayList { }

	public class DocumentBand {
		DocumentBandKind kind;
		DocumentBand parent, friend;
		BrickCollection bricks = new BrickCollection();
		DocumentBandCollection bands = new DocumentBandCollection();
		internal RootDocumentBand Root;
		internal float MajorOffset;
		public DocumentBand(RootDocumentBand root) : this(root, DocumentBandKind.Detail) { }
		public DocumentBand(RootDocumentBand root, DocumentBandKind kind) { Root = root; this.kind = kind; RowIndex = -1; }
		public static DocumentBand CopyBand(DocumentBand band, int rowIndex) { return band; }
		public bool IsKindOf(DocumentBandKind kind) { return this.kind == kind; }
		public virtual bool IsMarginBand { get { return false; } }
		public virtual float TotalHeight {
			get {
				if(bands.Count > 0) return bands.TotalHeight;
				return bricks.Count > 0 ? BrickBounds.Bottom + BottomSpan : 0;
			}
		}
		public float TotalTopSpan { get { return TopSpan; } }
		public float TotalTop { get { return BrickBounds.Top - TopSpan; } }
		public float TotalBottom { get { return BrickBounds.Bottom + BottomSpan; } }
		public BrickCollection TotalBricks { get { return bricks; } }
		public BrickCollection Bricks { get { return bricks; } }
		public RectangleF BrickBounds { get { return bricks.Bounds; } }
		public bool PrintFromBottomMargin { get { return IsMarginBand; } }
		public bool CanWriteDirectly { get { return true; } }
		public DocumentBand Parent { get { return parent; } }
		public DocumentBand Friend { get { return friend; } }
		public DocumentBandCollection Bands { get { return bands; } }
		public int RowIndex { get; set; }
		public float TopSpan { get; set; }
		public float BottomSpan { get; set; }
		internal void AddChild(DocumentBand band) { band.parent = this; bands.Add(band); }
		public void RemoveFromPageTemplate(PageTemplate template) {
			if(IsKindOf(DocumentBandKind.PageFooter) || IsKindOf(DocumentBandKind.Footer)) template.RemoveFooter(this); else template.RemoveHeader(this);
		}
		public void AddToPageTemplate(PageTemplate template) {
			if(IsKindOf(DocumentBandKind.PageFooter) || IsKindOf(DocumentBandKind.Footer)) template.AddFooter(this); else template.AddHeader(this);
		}
		// The band ends at bottom: the space below its bricks becomes its bottom span.
		public void ApplySpans(float bottom) { BottomSpan = Math.Max(0, bottom - BrickBounds.Bottom); }
		public void SetBrother(DocumentBand band) { friend = band; band.friend = this; }
	}

	public class MarginDocumentBand : DocumentBand {
		float height;
		public MarginDocumentBand(RootDocumentBand root, DocumentBandKind kind, float height) : base(root, kind) { this.height = height; }
		public void SetHeight(float height) { this.height = height; }
		public override bool IsMarginBand { get { return true; } }
		public override float TotalHeight { get { return height; } }
	}

	public class RootInfo {
		RootDocumentBand root;
		internal RootInfo(RootDocumentBand root) { this.root = root; }
		public int BrickCount { get { int n = 0; foreach(DocumentBand b in root.Bands) n += b.Bricks.Count; return n; } }
	}

	public class RootDocumentBand : DocumentBand {
		public RootDocumentBand() : base(null) { Root = this; }
		public RootInfo RootInfo { get { return new RootInfo(this); } }
		public bool MajorOffsetMode { get; set; }
		public void AdjustSettings(PrintingSystem ps, string name) { }
	}

	// Visits the bands that flow down the pages, with Brick.Rect in document-flow coordinates meanwhile.
	public class DocumentBandEnumeratorWithMajorOffset : IDisposable {
		RootDocumentBand root;
		int index = -1;
		public DocumentBandEnumeratorWithMajorOffset(PSDocument document) { root = document.Root; root.MajorOffsetMode = true; }
		public bool MoveNext() {
			while(++index < root.Bands.Count)
				if(!root.Bands[index].IsMarginBand) return true;
			return false;
		}
		public DocumentBand Current { get { return root.Bands[index]; } }
		public void Dispose() { root.MajorOffsetMode = false; }
	}

	public class PTAfterCreateParams {
		public PTAfterCreateParams(PSPage page, RectangleF usefulRect, float topMargin, float bottomMargin) {
			Page = page; UsefulRect = usefulRect; TopMargin = topMargin; BottomMargin = bottomMargin;
		}
		public RectangleF UsefulRect { get; private set; }
		public PSPage Page { get; private set; }
		public float TopMargin { get; private set; }
		public float BottomMargin { get; private set; }
		public float BottomOfContent { get; set; }
	}

	public class PSPage : Page {
		internal PSPage(PSDocument document, SizeF size) { this.document = document; PageSize = size; }
		internal void AddContent(Brick brick, RectangleF rect) { AddBrick(brick, rect); }
		public void AfterCreateSecondaryContent(BrickCollection bricks, PointF location, float height) { AfterCreateMarginContent(bricks, location, height); }
		// Bricks of a margin band go at location, as far as they fit in height.
		public void AfterCreateMarginContent(BrickCollection bricks, PointF location, float height) {
			foreach(Brick b in bricks) {
				RectangleF r = b.Rect;
				if(r.Top >= height) continue;
				r.Offset(location);
				AddBrick(b, r);
			}
		}
	}

	public class PSDocument : Document {
		protected internal PrintingSystem ps;
		protected internal DocumentBand pageHeader, pageFooter, reportHeader, reportFooter, currentDetail;
		internal DocumentBand detailHeader, detailFooter;
		RootDocumentBand root;
		MethodInvoker afterBuildPages;
		public PSDocument(PrintingSystem ps, MethodInvoker afterBuildPages) { this.ps = ps; this.afterBuildPages = afterBuildPages; }
		public RootDocumentBand Root { get { return root; } }
		public PrintingSystem PrintingSystem { get { return ps; } }
		public bool SmartXDivision { get; set; }
		protected internal override void Begin() { base.Begin(); root = new RootDocumentBand(); }
		internal void PageSettingsChanged() { OnPageSettingsChanged(); }
		protected virtual void OnPageSettingsChanged() {
			if(root == null) return;
			BuildPages();
			ps.OnDocumentChanged(EventArgs.Empty);
		}
		public void AddChildBands(RootDocumentBand root) {
			detailHeader = new DocumentBand(root, DocumentBandKind.DetailHeader);
			currentDetail = new DocumentBand(root, DocumentBandKind.Detail);
			detailFooter = new DocumentBand(root, DocumentBandKind.DetailFooter);
			root.AddChild(detailHeader);
			root.AddChild(currentDetail);
			root.AddChild(detailFooter);
		}
		// Lays the flowing bands down the pages (a row of bricks that does not fit starts a new page),
		// then puts the page header and footer on each page through a PageTemplate.
		public void BuildPages() {
			Pages.Clear();
			XtraPageSettings settings = ps.PageSettings;
			SizeF pageSize = settings.PageSize;
			MarginsF m = settings.MarginsF, min = settings.MinMarginsF;
			RectangleF useful = new RectangleF(m.Left, m.Top, pageSize.Width - m.Left - m.Right, pageSize.Height - m.Top - m.Bottom);
			PSPage page = null;
			float flowY = 0, pageTop = 0;
			foreach(DocumentBand band in root.Bands) {
				if(band.IsMarginBand) continue;
				band.MajorOffset = flowY;
				ArrayList bricks = new ArrayList(band.Bricks);
				bricks.Sort(new BrickTopComparer());
				foreach(Brick brick in bricks) {
					RectangleF r = brick.fRect;
					r.Offset(0, flowY);
					if(page == null || (r.Bottom - pageTop > useful.Height && r.Top > pageTop)) {
						if(page != null) pageTop = r.Top;
						page = new PSPage(this, pageSize);
						Pages.Add(page);
					}
					r.Offset(useful.X, useful.Y - pageTop);
					page.AddContent(brick, r);
				}
				flowY += band.TotalHeight;
			}
			if(page == null && (pageHeader.Bricks.Count > 0 || pageFooter.Bricks.Count > 0)) Pages.Add(new PSPage(this, pageSize));
			PageTemplate template = new PageTemplate();
			template.AddHeader(pageHeader);
			template.AddFooter(pageFooter);
			foreach(PSPage p in Pages)
				template.AfterCreate(new PTAfterCreateParams(p, useful, m.Top - min.Top, m.Bottom - min.Bottom));
			if(afterBuildPages != null) afterBuildPages();
		}
		class BrickTopComparer : IComparer {
			public int Compare(object x, object y) { return ((Brick)x).fRect.Top.CompareTo(((Brick)y).fRect.Top); }
		}
	}

	public class PrintingDocument : PSDocument {
		public PrintingDocument(PrintingSystem ps, MethodInvoker afterBuildPages) : base(ps, afterBuildPages) { }
	}
}
