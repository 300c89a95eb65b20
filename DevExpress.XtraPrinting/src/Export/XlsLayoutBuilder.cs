/*
 * Builds layout controls from each brick's XLS data, passing export options created once per
 * builder.
 */
using System.Drawing;
using DevExpress.XtraPrinting.Export.XLS;
namespace DevExpress.XtraPrinting.Export { 
	public class XlsLayoutBuilder : LayoutBuilder {
		XlsExportOptions xlsOptions;
		public XlsLayoutBuilder(Document document, bool useNativeFormat) : base(document) {
			// Every brick is exported with this one options object.
			xlsOptions = new XlsExportOptions(useNativeFormat);
		}
		protected override LayoutControl[] GetBrickLayoutControls(Brick brick, Rectangle rect) {
			return ToLayoutControls(brick.GetXlsData(rect, xlsOptions));
		}
	}
}
