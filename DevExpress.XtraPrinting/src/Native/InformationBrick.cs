/*
 * Draws a short message in gray on a white box, centered horizontally at the bottom of a given
 * rectangle. The box size comes from measuring the text in a 14-point font of the default brick
 * style's family. That size is converted from pixels to the target dpi and then enlarged. When the
 * box would not fit, box and font shrink by the same factor. The brick form sizes itself from the
 * same measurement and hands all drawing to the static routine.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using DevExpress.XtraPrinting.Drawing;
using DevExpress.XtraPrinting.Native;

namespace DevExpress.XtraPrinting.Native {
	internal class InformationBrick : TextBrick {
		static Font infoFont;
		static Brush backBrush;
		static Brush foreBrush;
		static StringFormat infoFormat;
		static InformationBrick() {
			infoFont = new Font(BrickStyle.DefaultFont.Name, 14);
			backBrush = new SolidBrush(Color.White);
			foreBrush = new SolidBrush(Color.Gray);
			infoFormat = new StringFormat();
			infoFormat.Alignment = StringAlignment.Center;
			infoFormat.LineAlignment = StringAlignment.Center;
		}
		public static SizeF GetSize(string infoString, float dpi) {
			SizeF pixelSize = Measurement.MeasureString(infoString, infoFont, GraphicsUnit.Pixel);
			SizeF size = GraphicsUnitConverter.Convert(pixelSize, GraphicsDpi.Pixel, dpi);
			// The measured text grows by 20% in width and 50% in height.
			size.Width *= 1.2f;
			size.Height *= 1.5f;
			return size;
		}
		public static void DrawInformationBrick(string infoString, IGraphics gr, RectangleF rect, PrintingSystem ps) {
			SizeF size = GetSize(infoString, ps.Graph.Dpi);
			// Example: a 240x30 box in a 120x60 rectangle gives scale 2, so the box becomes 120x15
			// and the font 7 points.
			float scale = Math.Max(size.Width / rect.Width, size.Height / rect.Height);
			float fontSize = 14;
			if(scale > 1) {
				size.Width /= scale;
				size.Height /= scale;
				fontSize /= scale;
			}
			using(Font font = new Font(BrickStyle.DefaultFont.Name, fontSize)) {
				RectangleF r = new RectangleF(rect.Left + (rect.Width - size.Width) / 2, rect.Bottom - size.Height, size.Width, size.Height);
				gr.FillRectangle(backBrush, r);
				gr.DrawString(infoString, font, foreBrush, r, infoFormat);
			}
		}
		public InformationBrick(string infoString, PrintingSystem ps)
			: base(BorderSide.None, 1, Color.White, Color.White, Color.Gray) {
			this.Text = infoString;
			this.Style.TextAlignment = TextAlignment.MiddleCenter;
			this.Style.Font = infoFont;
			this.ps = ps;
			this.fRect.Location = PointF.Empty;
			this.fRect.Size = GetSize(infoString, ps.Graph.Dpi);
		}
		protected internal override void DrawInternal(IGraphics gr, RectangleF rect, RectangleF parentRect, bool drawMarked) {
			DrawInformationBrick(this.Text, gr, rect, ps);
		}
	}
}
