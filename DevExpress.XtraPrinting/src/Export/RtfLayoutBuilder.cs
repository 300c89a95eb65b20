/*
 * Builds layout controls from each brick's RTF data for the given rectangle.
 */
using System.Drawing;
namespace DevExpress.XtraPrinting.Export { 
	public class RtfLayoutBuilder : LayoutBuilder {
		public RtfLayoutBuilder(Document document) : base(document) {
		}
		protected override LayoutControl[] GetBrickLayoutControls(Brick brick, Rectangle rect) {
			return ToLayoutControls(brick.GetRtfData(rect));
		}
	}
}
