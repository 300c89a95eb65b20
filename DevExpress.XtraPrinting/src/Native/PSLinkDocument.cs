/*
 * Builds a link document whose bands are set up in Begin and completed in End. Begin creates page
 * header and footer bands sized from the margins, plus report header and footer bands. End applies
 * spans to each band, places these bands around the root's existing children and builds the pages.
 * When page settings change, the page header and footer bands are resized.
 */
using System.Windows.Forms;
using DevExpress.XtraPrinting.Native;
using DevExpress.Data.Utils;

namespace DevExpress.XtraPrinting.Native {
	public class PSLinkDocument : PSDocument {
		/// <summary>
		/// The height is the part of the top margin beyond the minimum margin; for example, a
		/// margin of 100 and a minimum of 20 give 80.
		/// </summary>
		float PageHeaderHeight { get { return ps.PageSettings.MarginsF.Top - ps.PageSettings.MinMarginsF.Top; } } 
		float PageFooterHeight { get { return ps.PageSettings.MarginsF.Bottom - ps.PageSettings.MinMarginsF.Bottom; } }

		public PSLinkDocument(PrintingSystem ps, MethodInvoker invoker) : base(ps, invoker) {
			SmartXDivision = true;
		}
		protected override void OnPageSettingsChanged() {
			if(pageHeader != null) ((MarginDocumentBand)pageHeader).SetHeight(PageHeaderHeight);
			if(pageFooter != null) ((MarginDocumentBand)pageFooter).SetHeight(PageFooterHeight);
			base.OnPageSettingsChanged();
		}
		protected internal override void Begin() {
			base.Begin();

			AddChildBands(Root);
			pageHeader = new MarginDocumentBand(Root, DocumentBandKind.PageHeader, PageHeaderHeight);
			pageFooter = new MarginDocumentBand(Root, DocumentBandKind.PageFooter, PageFooterHeight);
			pageHeader.SetBrother(pageFooter);

			reportHeader = new DocumentBand(Root, DocumentBandKind.Header);
			reportFooter = new DocumentBand(Root, DocumentBandKind.Footer);
		}

		protected internal override void End() {
			
			currentDetail.ApplySpans(currentDetail.BrickBounds.Bottom);
			reportHeader.ApplySpans(reportHeader.BrickBounds.Bottom);
			reportFooter.ApplySpans(reportFooter.BrickBounds.Bottom);
			pageHeader.ApplySpans(pageHeader.BrickBounds.Bottom);
			pageFooter.ApplySpans(pageFooter.BrickBounds.Bottom);
			
			// Inserting the report header at 0 before the page header gives this order: page
			// header, report header, other bands, report footer, page footer.
			Root.Bands.Insert(reportHeader, 0);
			Root.Bands.Add(reportFooter);
			Root.Bands.Insert(pageHeader, 0);
			Root.Bands.Add(pageFooter);
			Root.AdjustSettings(this.PrintingSystem, string.Empty);
			
			BuildPages();
			base.End();
		}
	}
}
