// Stand-in for the printing system's export writers: layout table, XLS (NPOI), PDF (PDFsharp), HTML/MHT, image (compiled into 003).
using System;
using System.Collections;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Text;
using System.Web.UI;
using DevExpress.XtraPrinting.Native;

namespace DevExpress.XtraPrinting.Export {
	public enum BrickViewDataKind { Text, Image, ImageRect, Hyperlink }
	public interface ILayoutBuilder { IList BuildLayoutControls(); }
	public interface ILayoutControl {
		Rectangle Bounds { get; set; }
		object Data { get; }
	}

	// Walks the bricks of the bands that flow down the pages, in pixels of the document flow.
	public abstract class LayoutBuilder : ILayoutBuilder {
		Document document;
		public LayoutBuilder(Document document) { this.document = document; }
		protected abstract LayoutControl[] GetBrickLayoutControls(Brick brick, Rectangle rect);
		protected LayoutControl[] ToLayoutControls(BrickViewData[] data) {
			if(data == null) return null;
			LayoutControl[] result = new LayoutControl[data.Length];
			for(int i = 0; i < data.Length; i++) result[i] = new LayoutControl(data[i].Bounds, data[i]);
			return result;
		}
		public virtual IList BuildLayoutControls() {
			ArrayList result = new ArrayList();
			using(DocumentBandEnumeratorWithMajorOffset en = new DocumentBandEnumeratorWithMajorOffset((PSDocument)document))
				while(en.MoveNext())
					foreach(Brick brick in en.Current.Bricks) {
						LayoutControl[] controls = GetBrickLayoutControls(brick, DocToPixelConverter.Convert(brick.Rect));
						if(controls != null) result.AddRange(controls);
					}
			return result;
		}
	}

	// A grid whose column and row edges are the distinct edges of the controls; each control gets its cell and spans.
	public class MegaTable {
		IntArrayList colWidths = new IntArrayList(), rowHeights = new IntArrayList();
		ObjectInfo[] objects;
		public MegaTable(IList layoutControls, bool fitToEdges, bool correctBounds) {
			ArrayList xs = new ArrayList(), ys = new ArrayList();
			foreach(ILayoutControl c in layoutControls) {
				AddEdge(xs, c.Bounds.Left); AddEdge(xs, c.Bounds.Right);
				AddEdge(ys, c.Bounds.Top); AddEdge(ys, c.Bounds.Bottom);
			}
			xs.Sort(); ys.Sort();
			for(int i = 1; i < xs.Count; i++) colWidths.Add((int)xs[i] - (int)xs[i - 1]);
			for(int i = 1; i < ys.Count; i++) rowHeights.Add((int)ys[i] - (int)ys[i - 1]);
			objects = new ObjectInfo[layoutControls.Count];
			for(int i = 0; i < objects.Length; i++) {
				ILayoutControl c = (ILayoutControl)layoutControls[i];
				int col = xs.IndexOf(c.Bounds.Left), row = ys.IndexOf(c.Bounds.Top);
				objects[i] = new ObjectInfo(row, col, Math.Max(1, ys.IndexOf(c.Bounds.Bottom) - row), Math.Max(1, xs.IndexOf(c.Bounds.Right) - col), c.Data);
			}
		}
		static void AddEdge(ArrayList edges, int value) { if(!edges.Contains(value)) edges.Add(value); }
		public IntArrayList ColWidths { get { return colWidths; } }
		public IntArrayList RowHeights { get { return rowHeights; } }
		public ObjectInfo[] Objects { get { return objects; } }
	}
}

namespace DevExpress.XtraPrinting.Export.Text {
	public class TextLayoutTable {
		string[][] rows;
		public TextLayoutTable(string[][] rows) { this.rows = rows; }
		public int Count { get { return rows.Length; } }
		public string[] this[int index] { get { return rows[index]; } }
	}
}

namespace DevExpress.XtraPrinting.Export.XLS {
	using NPOI.HSSF.UserModel;
	using NPOI.SS.UserModel;
	using NPOI.SS.Util;

	// One sheet laid out like the MegaTable: a cell per brick, merged over its spans, column widths and row heights from pixels.
	public static class XlsExportProvider {
		public static void CreateDocument(Stream stream, IList layoutControls, bool correctImportBrickBounds) {
			MegaTable table = new MegaTable(layoutControls, true, correctImportBrickBounds);
			HSSFWorkbook book = new HSSFWorkbook();
			ISheet sheet = book.CreateSheet("Sheet1");
			for(int c = 0; c < table.ColWidths.Count; c++) sheet.SetColumnWidth(c, Math.Min(255 * 256, table.ColWidths[c] * 256 / 7));
			for(int r = 0; r < table.RowHeights.Count; r++) sheet.CreateRow(r).HeightInPoints = table.RowHeights[r] * 72f / 96f;
			foreach(ObjectInfo info in table.Objects) {
				BrickViewData data = (BrickViewData)info.Object;
				ICell cell = sheet.GetRow(info.RowIndex).CreateCell(info.ColIndex);
				// Only the brick's text reaches the cell in this stub, and no cell style is
				// created. The library's XLS export also carries the brick's formatting, such as
				// font, colors and borders, into the sheet.
				cell.SetCellValue(data[BrickViewDataKind.Text] as string ?? string.Empty);
				if(info.ColSpan > 1 || info.RowSpan > 1)
					sheet.AddMergedRegion(new CellRangeAddress(info.RowIndex, info.RowIndex + info.RowSpan - 1, info.ColIndex, info.ColIndex + info.ColSpan - 1));
			}
			book.Write(stream, true);
		}
	}
}

namespace DevExpress.XtraPrinting.Export.Web {
	public class ScriptBlockControl : System.Web.UI.Control { }

	// The document as one HTML table built from the bricks' controls.
	public class HtmlDocumentBuilder {
		string charSet, title;
		Color backColor;
		public HtmlDocumentBuilder(string charSet, string title, bool compressed, Color backColor) { this.charSet = charSet; this.title = title; this.backColor = backColor; }
		public void CreateDocument(Document document, string filePath) {
			using(FileStream stream = new FileStream(filePath, FileMode.Create, FileAccess.Write)) CreateDocument(document, stream);
		}
		public void CreateDocument(Document document, Stream stream) {
			StreamWriter writer = new StreamWriter(stream, Encoding.GetEncoding(charSet));
			Write(document, writer);
			writer.Flush();
		}
		internal void Write(Document document, TextWriter textWriter) {
			HtmlTextWriter w = new HtmlTextWriter(textWriter);
			w.WriteLine("<html><head><meta http-equiv=\"Content-Type\" content=\"text/html; charset=" + charSet + "\">");
			w.WriteLine("<title>" + System.Web.HttpUtility.HtmlEncode(title) + "</title></head>");
			w.WriteLine("<body style=\"background-color:" + ColorTranslator.ToHtml(backColor) + "\">");
			MegaTable table = new MegaTable(new HtmlLayoutBuilder(document, new ScriptBlockControl()).BuildLayoutControls(), true, false);
			ObjectInfo[,] cells = new ObjectInfo[table.RowHeights.Count, table.ColWidths.Count];
			bool[,] covered = new bool[table.RowHeights.Count, table.ColWidths.Count];
			foreach(ObjectInfo info in table.Objects) {
				cells[info.RowIndex, info.ColIndex] = info;
				for(int r = 0; r < info.RowSpan; r++)
					for(int c = 0; c < info.ColSpan; c++) covered[info.RowIndex + r, info.ColIndex + c] = true;
			}
			w.WriteLine("<table cellspacing=\"0\" cellpadding=\"0\" style=\"border-collapse:collapse;table-layout:fixed\">");
			for(int r = 0; r < table.RowHeights.Count; r++) {
				w.Write("<tr style=\"height:" + table.RowHeights[r] + "px\">");
				for(int c = 0; c < table.ColWidths.Count; c++) {
					ObjectInfo info = cells[r, c];
					if(info == null && covered[r, c]) continue;
					w.Write("<td style=\"width:" + table.ColWidths[c] + "px\"");
					if(info != null) w.Write(" colspan=\"" + info.ColSpan + "\" rowspan=\"" + info.RowSpan + "\"");
					w.Write(">");
					if(info != null) ((System.Web.UI.Control)info.Object).RenderControl(w);
					w.Write("</td>");
				}
				w.WriteLine("</tr>");
			}
			w.WriteLine("</table></body></html>");
			w.Flush();
		}
	}

	// The HTML document wrapped as a single-part MIME web archive.
	public class MhtDocumentBuilder {
		string charSet, title;
		public MhtDocumentBuilder(string charSet, string title, bool compressed) { this.charSet = charSet; this.title = title; }
		public void CreateDocument(Document document, string filePath) {
			using(StreamWriter writer = new StreamWriter(filePath, false, Encoding.ASCII)) CreateDocument(document, writer);
		}
		public void CreateDocument(Document document, StreamWriter writer) {
			StringWriter html = new StringWriter();
			new HtmlDocumentBuilder(charSet, title, false, Color.White).Write(document, html);
			string boundary = "----=_NextPart_000_0000";
			writer.Write("MIME-Version: 1.0\r\nContent-Type: multipart/related; boundary=\"" + boundary + "\"; type=\"text/html\"\r\n\r\n");
			writer.Write("--" + boundary + "\r\nContent-Type: text/html; charset=\"" + charSet + "\"\r\nContent-Transfer-Encoding: base64\r\nContent-Location: file:///index.htm\r\n\r\n");
			writer.Write(Convert.ToBase64String(Encoding.GetEncoding(charSet).GetBytes(html.ToString()), Base64FormattingOptions.InsertLineBreaks));
			writer.Write("\r\n\r\n--" + boundary + "--\r\n");
			writer.Flush();
		}
	}
}

namespace DevExpress.XtraPrinting.Export.Imaging {
	// All pages one below the other in one picture at screen resolution.
	public class ImageDocumentBuilder {
		PrintingSystem ps;
		public ImageDocumentBuilder(PrintingSystem ps) { this.ps = ps; }
		public void CreateDocument(Stream stream, ImageFormat format) {
			SizeF page = ps.PageSettings.PageSize;
			int count = Math.Max(1, ps.Document.PageCount);
			Size size = Size.Ceiling(GraphicsUnitConverter.DocToPixel(new SizeF(page.Width, page.Height * count)));
			using(Bitmap bmp = new Bitmap(size.Width, size.Height))
			using(Graphics g = Graphics.FromImage(bmp)) {
				g.Clear(Color.White);
				PrintingSystem.PrepareGraphics(g);
				for(int i = 0; i < ps.Document.PageCount; i++)
					ps.Document.Pages[i].DrawInternal(new GdiGraphics(g), new RectangleF(0, page.Height * i, page.Width, page.Height), RectangleF.Empty, false);
				bmp.Save(stream, format);
			}
		}
	}
}

namespace DevExpress.XtraPrinting.Export.Pdf {
	using PdfSharp.Drawing;
	using PdfSharp.Fonts;
	using PdfSharp.Pdf;

	// Draws each page with PDFsharp; text is set in the CJK font (WenQuanYi Micro Hei) so Chinese shows.
	public static class PdfDocumentBuilder {
		public static void CreateDocument(Stream stream, Document document, SizeF pageSize, bool compressImages) {
			CjkFontResolver.Register();
			PdfDocument pdf = new PdfDocument();
			pdf.Info.Title = document.Name;
			foreach(Page page in document.Pages) {
				PdfPage p = pdf.AddPage();
				p.Width = XUnit.FromPoint(PdfGraphics.ToPoints(pageSize.Width));
				p.Height = XUnit.FromPoint(PdfGraphics.ToPoints(pageSize.Height));
				using(XGraphics gfx = XGraphics.FromPdfPage(p))
					page.DrawInternal(new PdfGraphics(gfx), new RectangleF(PointF.Empty, pageSize), RectangleF.Empty, false);
			}
			pdf.Save(stream, false);
		}
	}

	class PdfGraphics : IGraphics {
		XGraphics gfx;
		public PdfGraphics(XGraphics gfx) { this.gfx = gfx; }
		internal static double ToPoints(float doc) { return doc * GraphicsDpi.Point / GraphicsDpi.Document; }
		static XRect ToRect(RectangleF r) { return new XRect(ToPoints(r.X), ToPoints(r.Y), ToPoints(r.Width), ToPoints(r.Height)); }
		static XColor ColorOf(Brush brush) { SolidBrush b = brush as SolidBrush; return XColor.FromArgb((b != null ? b.Color : Color.Black).ToArgb()); }
		public void FillRectangle(Brush brush, RectangleF rect) { gfx.DrawRectangle(new XSolidBrush(ColorOf(brush)), ToRect(rect)); }
		public void DrawString(string s, Font font, Brush brush, RectangleF rect, StringFormat format) {
			if(string.IsNullOrEmpty(s)) return;
			XStringFormat xf = new XStringFormat();
			xf.Alignment = (XStringAlignment)(int)format.Alignment;
			xf.LineAlignment = (XLineAlignment)(int)format.LineAlignment;
			XFontStyleEx style = (font.Bold ? XFontStyleEx.Bold : 0) | (font.Italic ? XFontStyleEx.Italic : 0);
			// Every string is set in the one CJK family, keeping only bold and italic from the
			// brick's font, so the font's own name is dropped. The library's PDF export draws text
			// in the brick's own font.
			XFont xfont = new XFont(CjkFontResolver.Family, font.SizeInPoints, style, new XPdfFontOptions(PdfFontEncoding.Unicode));
			gfx.DrawString(s, xfont, new XSolidBrush(ColorOf(brush)), ToRect(rect), xf);
		}
		public void DrawLine(Pen pen, float x1, float y1, float x2, float y2) {
			gfx.DrawLine(new XPen(XColor.FromArgb(pen.Color.ToArgb()), ToPoints(pen.Width)), ToPoints(x1), ToPoints(y1), ToPoints(x2), ToPoints(y2));
		}
	}

	class CjkFontResolver : IFontResolver {
		internal const string Family = "WenQuanYi Micro Hei";
		static readonly string[] files = { "/usr/share/fonts/truetype/wqy/wqy-microhei.ttc" };
		internal static void Register() {
			if(GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new CjkFontResolver();
		}
		public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic) { return new FontResolverInfo(Family, bold, italic); }
		public byte[] GetFont(string faceName) { return TrueTypeCollection.FirstFont(File.ReadAllBytes(files[0])); }
	}

	// The first font of a TrueType collection (.ttc) as a standalone .ttf.
	static class TrueTypeCollection {
		static uint U32(byte[] b, int i) { return (uint)(b[i] << 24 | b[i + 1] << 16 | b[i + 2] << 8 | b[i + 3]); }
		static void Put32(byte[] b, int i, uint v) { b[i] = (byte)(v >> 24); b[i + 1] = (byte)(v >> 16); b[i + 2] = (byte)(v >> 8); b[i + 3] = (byte)v; }
		internal static byte[] FirstFont(byte[] ttc) {
			if(Encoding.ASCII.GetString(ttc, 0, 4) != "ttcf") return ttc;
			int dir = (int)U32(ttc, 12);
			int tables = ttc[dir + 4] << 8 | ttc[dir + 5];
			int headerSize = 12 + tables * 16;
			MemoryStream output = new MemoryStream();
			byte[] header = new byte[headerSize];
			Array.Copy(ttc, dir, header, 0, headerSize);
			output.Write(header, 0, headerSize);
			for(int t = 0; t < tables; t++) {
				int entry = 12 + t * 16;
				int offset = (int)U32(header, entry + 8), length = (int)U32(header, entry + 12);
				Put32(header, entry + 8, (uint)output.Length);
				output.Write(ttc, offset, length);
				while(output.Length % 4 != 0) output.WriteByte(0);
			}
			byte[] result = output.ToArray();
			Array.Copy(header, 0, result, 0, headerSize);
			return result;
		}
	}

	public partial class GdiTextLineSplitterOld {
		RectangleF GetCharacterRect(int index) {
			Region[] regions = Measurement.MeasureCharacterRanges(text, font, rect, MeasurableFormat(new CharacterRange(index, 1)), pageUnit);
			return regions.Length > 0 ? Measurement.GetRegionBounds(regions[0], pageUnit) : RectangleF.Empty;
		}
		StringFormat MeasurableFormat(CharacterRange range) {
			StringFormat format = (StringFormat)sf.Clone();
			format.SetMeasurableCharacterRanges(new CharacterRange[] { range });
			return format;
		}
		CharacterRange[] GetMeasurableCharacterRanges() {
			CharacterRange[] ranges = new CharacterRange[text.Length];
			for(int i = 0; i < text.Length; i++) ranges[i] = new CharacterRange(i, 1);
			return ranges;
		}
	}
}
