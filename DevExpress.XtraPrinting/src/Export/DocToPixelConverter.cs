/*
 * Converts document-unit values to whole pixels. Each overload converts with the Document and
 * Pixel resolutions and then rounds to integers.
 */
using System;
using System.Drawing;
namespace DevExpress.XtraPrinting.Export {
	public class DocToPixelConverter : GraphicsUnitConverter {
		#region Static methods
		public static int Convert(float val) {
			// Convert.ToInt32 rounds to the nearest integer, with ties going to the even number,
			// rather than truncating.
			return System.Convert.ToInt32(GraphicsUnitConverter.Convert(val, GraphicsDpi.Document, GraphicsDpi.Pixel));
		}
		public static Point Convert(PointF val) {
			return Point.Round(GraphicsUnitConverter.Convert(val, GraphicsDpi.Document, GraphicsDpi.Pixel));
		}
		public static Size Convert(SizeF val) {
			return Size.Round(GraphicsUnitConverter.Convert(val, GraphicsDpi.Document, GraphicsDpi.Pixel));
		}
		/// <summary>
		/// The rectangle is converted first and then rounded as a whole.
		/// </summary>
		public static Rectangle Convert(RectangleF val) {
			return GraphicsUnitConverter.Round(GraphicsUnitConverter.Convert(val, GraphicsDpi.Document, GraphicsDpi.Pixel));
		}
		#endregion
	}
}
