/*
 * Turns bricks into positioned HTML controls for web export. HtmlLayoutBuilder relies on the base
 * LayoutBuilder to walk the document and wraps each brick's control. HtmlPageLayoutBuilder handles
 * a single page: it enumerates the page's bricks, shifts their bounds to the margin origin,
 * converts them to pixels and collects one LayoutControl per brick that yields a control.
 */
using System;
using System.Drawing;
using DevExpress.XtraPrinting.Export.Web;

namespace  DevExpress.XtraPrinting.Export { 

	public class HtmlLayoutBuilder : LayoutBuilder {
		ScriptBlockControl scriptControl;
		public HtmlLayoutBuilder(Document document, ScriptBlockControl scriptControl) : base(document) {
			this.scriptControl = scriptControl;
		}
		protected override LayoutControl[] GetBrickLayoutControls(Brick brick, Rectangle rect) {
			System.Web.UI.Control control = brick.GetHtmlControl(scriptControl, rect);
			// A brick with no HTML control gives null instead of an empty array.
			if(control == null) return null;
			LayoutControl[] layoutControls = new LayoutControl[1];
			layoutControls[0] = new LayoutControl(rect, control);
			return layoutControls;
		}
	}

	public class HtmlPageLayoutBuilder : ILayoutBuilder {
		Page page;
		ScriptBlockControl scriptControl;		
		System.Collections.ArrayList layoutControls;
		
		float leftMargin;
		float topMargin;
		public HtmlPageLayoutBuilder(Page page, XtraPageSettings sets, ScriptBlockControl scriptControl) {
			this.page = page;
			this.scriptControl = scriptControl;
			leftMargin = sets.MarginsF.Left;
			topMargin = sets.MarginsF.Top;
		}
		
		public virtual System.Collections.IList BuildLayoutControls() {
			// A new list on each call keeps repeated builds from piling up controls.
			layoutControls = new System.Collections.ArrayList();
			FillLayoutControls();			
			return layoutControls;
		}
		private void FillLayoutControls() {
			BrickEnumerator en = new BrickEnumerator(page);
			while(en.MoveNext()) {				
				RectangleF rect = en.GetCurrentBrickBounds();
				// Subtracting the left and top margins puts positions relative to the printable
				// area, so a brick at the margin corner lands at pixel zero.
				rect.Offset(-leftMargin, -topMargin);
				AddLayoutControl(en.Current, DocToPixelConverter.Convert(rect));
			}
		}
		private void AddLayoutControl(Brick brick, Rectangle rect) {			
			if(brick != null) {
				// Null bricks and bricks with no control are skipped.
				System.Web.UI.Control control = brick.GetHtmlControl(scriptControl, rect);
				if(control != null)
					layoutControls.Add(new LayoutControl(rect, control));
			}
		}
	}
}
