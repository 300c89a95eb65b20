/*
 * Lays out page header and footer bands around a page's body area and places their bricks on a
 * page. PageTemplate keeps two ordered band collections. GetUsefulArea subtracts their non-margin
 * heights from a page rectangle. AfterCreate then stacks headers downward from the top of that
 * area, and stacks footers either upward from its bottom or downward from the end of the body
 * content. DocumentBandRange and its group subclass collect a run of sibling bands, measure their
 * vertical extent and derive a PageTemplate from a base one; DocumentBandRow merges its bands'
 * bricks into one reused band.
 */
using System;
using System.Collections;
using System.Drawing;
namespace DevExpress.XtraPrinting.Native {
	public class PageTemplate {
		DocumentBandCollection headerBands = new DocumentBandCollection();
		DocumentBandCollection footerBands = new DocumentBandCollection();
		internal DocumentBandCollection FooterBands { get { return footerBands;} }
		public PageTemplate() {
		}
		public PageTemplate(PageTemplate template) : this(template, null) {}
		/// <summary>
		/// With a band, each copied header and footer goes through GetSourceBand and may become a
		/// per-row copy; without one, bands are copied as they are. A null template leaves both
		/// collections empty.
		/// </summary>
		public PageTemplate(PageTemplate template, DocumentBand band) {
			if(template != null)
				if(band != null) {
					headerBands.CopyFrom(template.headerBands, band);
					footerBands.CopyFrom(template.footerBands, band);
				}
				else Assign(template);
		}
		internal void AddHeader(DocumentBand header) {
			headerBands.Add(header);
		}
		internal void RemoveHeader(DocumentBand header) {
			headerBands.Remove(header);
		}
		internal void AddFooter(DocumentBand footer) {
			footerBands.Add(footer);
		}
		internal void RemoveFooter(DocumentBand footer) {
			// The IndexOf check makes removing an absent footer a no-op.
			if(footerBands.IndexOf(footer) != -1)
				footerBands.Remove(footer);
		}
		internal void AssignHeaders(PageTemplate template) {
			if(template != null)
				headerBands.CopyFrom(template.headerBands);
		}
		internal void AssignFooters(PageTemplate template) {
			if(template != null)
				footerBands.CopyFrom(template.footerBands);
		}
		internal void Assign(PageTemplate template) {
			if(template != null) {
				AssignHeaders(template);
				AssignFooters(template);
			}
		}
		/// <summary>
		/// Margin bands are excluded by TotalHeight. Example: Y=50, Height=500, headers 40, footers
		/// 60 gives Y=90, Height=400; the height is clamped to 0 when the bands exceed the area.
		/// </summary>
		internal RectangleF GetUsefulArea(RectangleF area) {
			float h = headerBands.TotalHeight;
			return new RectangleF(area.X, area.Y + h, area.Width, Math.Max(area.Height - h - footerBands.TotalHeight, 0));
		}		
		internal bool OutOfRightBound(float rightBound) {
			return OutOfRightBound(headerBands, rightBound) || OutOfRightBound(footerBands, rightBound);
		}		
		internal void AfterCreate(PTAfterCreateParams ptParams) {
			AfterCreateHeaders(ptParams);
			AfterCreateFooters(ptParams);
		}
		/// <summary>
		/// Margin bands are ignored; any other band whose bricks reach past rightBound makes the
		/// result true.
		/// </summary>
		bool OutOfRightBound(DocumentBandCollection bands, float rightBound) {
			foreach(DocumentBand band in bands)
				if(!band.IsMarginBand && band.TotalBricks.Bounds.Right > rightBound)
					return true;
			return false;
		}		
		bool HaveBricks(DocumentBandCollection bands) {
			foreach(DocumentBand band in bands)
				if(band.TotalBricks.Count > 0)
					return true;
			return false;
		}
		internal bool HaveBricks() {
			return HaveBricks(headerBands) || HaveBricks(footerBands);
		}		
		/// <summary>
		/// The location starts at the top-left of the useful rect and advances after each
		/// non-margin header, so headers stack in collection order. Margin bands receive the point
		/// by value, so they do not shift later headers.
		/// </summary>
		void AfterCreateHeaders(PTAfterCreateParams ptParams) {
			PointF location = ptParams.UsefulRect.Location;			
			foreach(DocumentBand band in headerBands)
				if(band.IsMarginBand)
					AfterCreateTopMargin(ptParams.Page, location, band, ptParams.TopMargin);
				else
					AfterCreateDownOrder(ptParams.Page, ref location, band);
		}
		/// <summary>
		/// Footers not printed from the bottom margin come back from the first pass and are placed
		/// below the body content.
		/// </summary>
		void AfterCreateFooters(PTAfterCreateParams ptParams) {
			ArrayList bottomBands = AfterCreateFootersFromBottom(ptParams);
			if(bottomBands.Count > 0)
				AfterCreateFootersFromDetail(ptParams, bottomBands);
		}
		/// <summary>
		/// Example: starting at Y=500 with height 30 and top span 5, the content is placed at
		/// Y=475, and the location ends at 470 for the next band above.
		/// </summary>
		void AfterCreateUpOrder(PSPage page, ref PointF location, DocumentBand band) {
			float top = band.TotalTopSpan;
			float bHeight = band.TotalHeight;
			location.Y -= (bHeight - top);
			if(bHeight > 0)
				page.AfterCreateSecondaryContent(band.TotalBricks, location, bHeight);
			location.Y -= top;
		}
		/// <summary>
		/// The height is capped at the margin, and the content ends exactly at the top of the
		/// useful rect; a 60-high band with a 40 margin is placed 40 above it. The location is a
		/// copy, so the caller's point is unchanged.
		/// </summary>
		void AfterCreateTopMargin(PSPage page, PointF location, DocumentBand band, float margin) {
			float top = band.TotalTopSpan;
			float bHeight = Math.Min(band.TotalHeight, margin);
			location.Y -= bHeight;
			if(bHeight > 0)
				page.AfterCreateMarginContent(band.TotalBricks, location, bHeight);
			location.Y -= top;
		}
		/// <summary>
		/// Example: starting at Y=100 with top span 5 and height 30, the content is placed at
		/// Y=105, and the location ends at 130.
		/// </summary>
		void AfterCreateDownOrder(PSPage page, ref PointF location, DocumentBand band) {
			float top = band.TotalTopSpan;
			float bHeight = band.TotalHeight;
			location.Y += top;
			if(bHeight > 0)
				page.AfterCreateSecondaryContent(band.TotalBricks, location, bHeight);
			location.Y += (bHeight - top);
		}
		/// <summary>
		/// The bricks are placed at the bottom of the useful rect with the whole bottom margin as
		/// their height.
		/// </summary>
		void AfterCreateBottomMargin(PSPage page, PointF location, DocumentBand band, float margin) {
			if(margin > 0)
				page.AfterCreateMarginContent(band.TotalBricks, location, margin);
			location.Y += band.TotalHeight;
		}
		/// <summary>
		/// Bottom-anchored non-margin footers stack upward in collection order, so the first one
		/// sits lowest. Each margin band gets a fresh point at the useful-rect bottom. All other
		/// footers are returned in their original order.
		/// </summary>
		ArrayList AfterCreateFootersFromBottom(PTAfterCreateParams ptParams) {
			ArrayList bottomBands = new ArrayList();
			PointF location = new PointF(ptParams.UsefulRect.Left, ptParams.UsefulRect.Bottom);
			foreach(DocumentBand band in footerBands)
				if(band.PrintFromBottomMargin == false)
					bottomBands.Add(band);
				else if(band.IsMarginBand)
					AfterCreateBottomMargin(ptParams.Page, new PointF(ptParams.UsefulRect.Left, ptParams.UsefulRect.Bottom), band, ptParams.BottomMargin);
				else
					AfterCreateUpOrder(ptParams.Page, ref location, band);
			return bottomBands;
		}
		/// <summary>
		/// This adds the top of the area below the headers to ptParams.BottomOfContent in place.
		/// The bands are walked in reverse, so the last collected footer is placed first, directly
		/// under the content.
		/// </summary>
		void AfterCreateFootersFromDetail(PTAfterCreateParams ptParams, ArrayList detailBottomBands) {
			RectangleF usefulRect = GetUsefulArea(ptParams.UsefulRect);
			ptParams.BottomOfContent += usefulRect.Y;
			PointF location = new PointF(ptParams.UsefulRect.Left, ptParams.BottomOfContent);
			for(int i = detailBottomBands.Count - 1; i >= 0; i --)
				AfterCreateDownOrder(ptParams.Page, ref location, (DocumentBand)detailBottomBands[i]);
		}
	}
	/// <summary>
	/// Add and Insert silently ignore null bands.
	/// </summary>
	public class DocumentBandCollection : System.Collections.CollectionBase {
		public DocumentBand Last {
			get { return Count > 0 ? this[Count - 1] : null; }
		}		
		public DocumentBand this[int index] {
			get { return (DocumentBand)InnerList[index]; }
		}
		/// <summary>
		/// Returns the first band matching the kind, or null.
		/// </summary>
		public DocumentBand this[DocumentBandKind kind] {
			get {
				foreach(DocumentBand band in this)
					if(band.IsKindOf(kind))
						return band;
				return null;
			}
		}
		/// <summary>
		/// Sums the heights of non-margin bands; an empty collection gives 0.
		/// </summary>
		public virtual float TotalHeight {
			get {
				float result = 0;
				foreach(DocumentBand band in this)
					if(!band.IsMarginBand)
						result += band.TotalHeight;
				return result;
			}
		}
		internal void Sort(System.Collections.IComparer comparer) {
			InnerList.Sort(comparer);
		}
		public virtual int Add(DocumentBand band) {
			if(band == null) return -1;
				return List.Add(band);
		}
		public void Insert(DocumentBand band, int index) {
			if(band == null) return;
			List.Insert(index, band);
		}
		public void Remove(DocumentBand band) {
			if(band != null)
				List.Remove(band);
		}
		/// <summary>
		/// A null source leaves the collection unchanged; any other source clears it first.
		/// </summary>
		public void CopyFrom(System.Collections.IList source) {
			if(source == null) return;			
			Clear();
			foreach(DocumentBand band in source) Add(band);
		}				
		public void CopyFrom(DocumentBandCollection source, DocumentBand band) {
			if(source == null) return;
			Clear();
			foreach(DocumentBand sourceItem in source)			
				Add(GetSourceBand(sourceItem, band));
		}
		/// <summary>
		/// Walks bandSecond up its parents until it shares a parent with bandFirst. If that
		/// ancestor has a non-negative RowIndex, a copy of bandFirst for that row is returned;
		/// otherwise bandFirst is returned.
		/// </summary>
		DocumentBand GetSourceBand(DocumentBand bandFirst, DocumentBand bandSecond) {
			while(bandFirst.Parent != bandSecond.Parent)
				bandSecond = bandSecond.Parent;
			return bandSecond.RowIndex >= 0 ? DocumentBand.CopyBand(bandFirst, bandSecond.RowIndex) : bandFirst;
		}
		public int IndexOf(DocumentBand band) {
			if(band == null) return -1;
			return InnerList.IndexOf(band);
		}
	}
	public class DocumentBandRange : DocumentBandCollection {
		DocumentBand band;
		public DocumentBand Band { get { return band; } }
		public DocumentBandRange(DocumentBand band) {
			this.band = band;
		}
		/// <summary>
		/// Gives the span from the lowest top to the highest bottom of bands that can write
		/// directly and are not margins. A band with child bands uses its totals, a band with only
		/// bricks uses brick bounds widened by its spans, and an empty band is skipped. Example:
		/// 10–40 and 30–90 give 80; with no qualifying band the result is 0.
		/// </summary>
		public override float TotalHeight   {
			get {
				float top = float.MaxValue, bottom = 0;
				foreach(DocumentBand band in this)
					if(band.CanWriteDirectly && !band.IsMarginBand) {
						float extTop = top, extBottom = bottom;
						if(band.Bands.Count > 0) {
							extTop = band.TotalTop;
							extBottom = band.TotalBottom;
						}
						else if(band.Bricks.Count > 0) {
							extTop = band.BrickBounds.Top - band.TopSpan;
							extBottom = band.BrickBounds.Bottom + band.BottomSpan;
						}
						else continue;
						top = Math.Min(top, extTop);
						bottom = Math.Max(bottom, extBottom);
					}
				if(top == float.MaxValue)
					top = 0;
				return bottom - top;
			}
		}
		protected virtual void FillInternal(DocumentBand parent) {}
		/// <summary>
		/// Searches from the end for the last band with a non-negative RowIndex.
		/// </summary>
		DocumentBand GetLastRowIndexBand() {
			for(int i = Count - 1; i >= 0; i--)
				if(this[i].RowIndex >= 0) return this[i];
			return null;
		}
		internal PageTemplate CreatePageTempateWithRowIndex(PageTemplate pageTemplate) {
			PageTemplate template = CreatePageTempate(pageTemplate);
			DocumentBand band = GetLastRowIndexBand();
			return band == null ? template : new PageTemplate(template, band);
		}		
		/// <summary>
		/// A null base gives null. Each band except the last is removed from the copy and then
		/// added back; the last is only removed.
		/// </summary>
		internal PageTemplate CreatePageTempate(PageTemplate pageTemplate) {
			if(pageTemplate == null) return null;
			PageTemplate template = new PageTemplate(pageTemplate);
			if(Count > 0) {
				for(int i = 0; i < Count - 1; i++) {
					this[i].RemoveFromPageTemplate(template);
					this[i].AddToPageTemplate(template);
				}
				this[Count - 1].RemoveFromPageTemplate(template);
			}
			return template;
		}
		public void Fill(DocumentBand parent) {
			if(parent != null)
				FillInternal(parent);
		}
	}	
	public class DocumentBandGroup : DocumentBandRange {
		public DocumentBandGroup(DocumentBand band) : base(band) { }
		#region DocumentBandRange
		/// <summary>
		/// Starting at Band's position among the parent's bands, this adds siblings up to and
		/// including Band.Friend, or to the end if Friend is never reached.
		/// </summary>
		protected override void FillInternal(DocumentBand parent) {
			for(int i = parent.Bands.IndexOf(Band); i < parent.Bands.Count; i++) {
				DocumentBand band = parent.Bands[i];
				Add(band);
				if(band == Band.Friend) break;
			}
		}
		#endregion
    }
	public class DocumentBandRow : DocumentBandCollection {		
		/// <summary>
		/// A single band instance that GetRowBand rebuilds on every call.
		/// </summary>
		DocumentBand rowBand = null;
		public DocumentBandRow(RootDocumentBand root) {
			rowBand = new DocumentBand(root);
		}
		void AssignRowBand(DocumentBand lastBand) {
			if(lastBand == null) return;
			rowBand.TopSpan = lastBand.TopSpan;
			rowBand.BottomSpan = lastBand.BottomSpan;
			rowBand.RowIndex = lastBand.RowIndex;
		}
		/// <summary>
		/// Clears the bricks, then appends every band's bricks in order; the spans and RowIndex
		/// come from the last band, and stay unchanged when the row is empty. The same instance is
		/// returned each time.
		/// </summary>
		public DocumentBand GetRowBand() {
			rowBand.Bricks.Clear();
			foreach(DocumentBand band in this)
				rowBand.Bricks.AddRange(band.Bricks);				
			AssignRowBand(Last);
			return rowBand;
		}
	}
}
