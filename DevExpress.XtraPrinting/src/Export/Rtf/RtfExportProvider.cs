/*
 * Exports a grid of report cells to RTF as a single table. CreateDocument drives it: SetRange
 * builds, for each grid row, a definition string of \cellx right edges and a content string of
 * empty {\cell} groups. The per-cell Set methods then splice control words and text into those
 * strings just before the target column's marker, and Commit writes the header, page size,
 * margins, font and color tables, and the rows. Fonts and colors are numbered as styling meets
 * them, so Commit must run after every cell is set. SetRange must run before any cell, since both
 * row lists start null.
 */
using System;
using System.Collections;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Text;
using System.Windows.Forms;

using DevExpress.Data.Filtering;
using DevExpress.XtraPrinting.Native;

namespace DevExpress.XtraPrinting.Export.Rtf {
	public class RtfExportProvider {
		public static void CreateDocument(Stream stream, IList layoutControls,
				bool correctImportBrickBounds, Margins margins, Rectangle pageBounds) {
			try {
				// MegaTable supplies the column widths, the row heights and the cell objects with
				// their indices and spans; each object is cast to BrickViewData.
				MegaTable megaTable = new MegaTable(layoutControls, true, correctImportBrickBounds);
				RtfExportProvider rtfExportProvider = new RtfExportProvider(stream, margins, pageBounds);
				rtfExportProvider.SetRange(megaTable.ColWidths, megaTable.RowHeights);
				ProgressReflector.Initialize(megaTable.Objects.Length);
				for(int i = 0; i < megaTable.Objects.Length; i++) {
					ObjectInfo objectInfo = megaTable.Objects[i];
					BrickViewData data = (BrickViewData)objectInfo.Object;
					// Order matters because each insertion lands just before the cell's marker,
					// after whatever earlier calls put there: formatting precedes text, text
					// precedes an image, and merge flags follow the style tags.
					rtfExportProvider.SetCellStyle(objectInfo.ColIndex, objectInfo.RowIndex, data);
					rtfExportProvider.SetCellData(objectInfo.ColIndex, objectInfo.RowIndex, data);
					rtfExportProvider.SetCellImage(objectInfo.ColIndex, objectInfo.RowIndex, data);
					rtfExportProvider.SetCellUnion(objectInfo.ColIndex, objectInfo.RowIndex, objectInfo.ColSpan, objectInfo.RowSpan, data);
					ProgressReflector.Value++;
				}
				rtfExportProvider.Commit();
			} finally {
				// The finally block maximizes the progress indicator even when export throws.
				ProgressReflector.MaximizeValue();
			}
		}

		/// <summary>
		/// Each TextAlignment maps to a vertical cell tag, which goes into the row definition, and
		/// to a horizontal paragraph tag, which goes into the cell content.
		/// </summary>
		static Hashtable hAlignTable;
		static Hashtable vAlignTable;

		static RtfExportProvider() {
			hAlignTable = new Hashtable();
			vAlignTable = new Hashtable();
			vAlignTable[TextAlignment.TopLeft]		= "\\clvertalt";
			vAlignTable[TextAlignment.MiddleLeft]	= "\\clvertalc";
			vAlignTable[TextAlignment.BottomLeft]	= "\\clvertalb";
			vAlignTable[TextAlignment.TopCenter]	= "\\clvertalt";
			vAlignTable[TextAlignment.MiddleCenter]	= "\\clvertalc";
			vAlignTable[TextAlignment.BottomCenter]	= "\\clvertalb";
			vAlignTable[TextAlignment.TopJustify]	= "\\clvertalt";
			vAlignTable[TextAlignment.MiddleJustify] = "\\clvertalc";
			vAlignTable[TextAlignment.BottomJustify] = "\\clvertalb";
			vAlignTable[TextAlignment.TopRight]		= "\\clvertalt ";
			vAlignTable[TextAlignment.MiddleRight]	= "\\clvertalc ";
			vAlignTable[TextAlignment.BottomRight]	= "\\clvertalb ";

			hAlignTable[TextAlignment.TopLeft]		= "\\ql ";
			hAlignTable[TextAlignment.MiddleLeft]	= "\\ql ";
			hAlignTable[TextAlignment.BottomLeft]	= "\\ql ";
			hAlignTable[TextAlignment.TopCenter]	= "\\qc ";
			hAlignTable[TextAlignment.MiddleCenter]	= "\\qc ";
			hAlignTable[TextAlignment.BottomCenter]	= "\\qc ";
			hAlignTable[TextAlignment.TopJustify]	= "\\qj ";
			hAlignTable[TextAlignment.MiddleJustify] = "\\qj ";
			hAlignTable[TextAlignment.BottomJustify] = "\\qj ";
			hAlignTable[TextAlignment.TopRight]		= "\\qr ";
			hAlignTable[TextAlignment.MiddleRight]	= "\\qr ";
			hAlignTable[TextAlignment.BottomRight]	= "\\qr ";
		}
		Stream stream;
		StreamWriter writer;
		/// <summary>
		/// SetRange fills these with one entry per grid row, and index i is the same row in both
		/// lists. A definition holds \trowd, the row height and one \cellx per column; a content
		/// entry holds one {\cell} group per column.
		/// </summary>
		StringArrayList rowDefinitions = null;
		StringArrayList rowContents = null;
		/// <summary>
		/// An item's position in these collections is the number used by \cf, \clcbpat, \brdrcf and
		/// \f, and the tables are written in that same order.
		/// </summary>
		ColorCollection colorCollection = null;
		FontCollection fontCollection = null;
		Margins margins;
		Rectangle pageBounds;
		public RtfExportProvider(Stream stream, Margins margins, Rectangle pageBounds) {
			this.stream = stream;
			this.margins = margins;
			this.pageBounds = pageBounds;
			colorCollection = new ColorCollection();
			fontCollection = new FontCollection();
		}
		void WriteFontTable() {
			writer.WriteLine("{");
			writer.WriteLine("\\fonttbl");
			int count = fontCollection.Count;
			for(int i = 0; i < count; i++) {
				writer.WriteLine(string.Format("{{\\f{0} {1};}}", i, fontCollection[i].Name));
			}
			writer.WriteLine("}");
		}
		void WriteColorTable() {
			writer.WriteLine("{");
			writer.WriteLine("\\colortbl");
			int count = colorCollection.Count;
			for(int i = 0; i < count; i++) {
				writer.WriteLine(string.Format("\\red{0}\\green{1}\\blue{2};", colorCollection[i].R,
					colorCollection[i].G, colorCollection[i].B));
			}
			writer.WriteLine("}");
		}
		void WriteHeader() {
			writer.WriteLine("{\\rtf1");
		}
		void WritePageBounds() {
			// Page size arrives in hundredths of an inch, and RTF wants twips (1440 per inch), so
			// an 850-wide page (8.5 in) becomes \paperw12240.
			int width = GraphicsUnitConverter.Convert(pageBounds.Width, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			int height = GraphicsUnitConverter.Convert(pageBounds.Height, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			writer.WriteLine(string.Format("\\paperw{0}\\paperh{1}", width, height));
		}
		void WriteMargins() {
			int left = GraphicsUnitConverter.Convert(margins.Left, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			int right = GraphicsUnitConverter.Convert(margins.Right, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			int top = GraphicsUnitConverter.Convert(margins.Top, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			int bottom = GraphicsUnitConverter.Convert(margins.Bottom, GraphicsDpi.HundredthsOfAnInch, GraphicsDpi.Twips);
			writer.WriteLine(string.Format("\\margl{0}\\margr{1}\\margt{2}\\margb{3}", left, right, top, bottom));
		}
		void WriteFooter() {
			writer.WriteLine("}");
		}
		/// <summary>
		/// Each row is written as its definition, \intbl, its cell groups and \row; this relies on
		/// SetRange having made both lists the same length.
		/// </summary>
		void WriteContent() {
			StringBuilder sb = new StringBuilder();
			int count = rowDefinitions.Count;
			for(int i = 0; i < count; i++) {
				sb.Append(rowDefinitions[i]);
				sb.Append("\r\n");
				sb.Append("\\intbl\r\n");
				sb.Append(rowContents[i]);
				sb.Append("\\row\r\n");
				sb.Append("\r\n");
			}
			writer.Write(sb.ToString());
		}
		string MakeHyperlink(string content, string hyperlink) {
			// Braces are doubled to escape them inside string.Format. The link text is escaped
			// for the field instruction and for RTF, and the content becomes the visible field result.
			hyperlink = EscapeRtfText(hyperlink.Replace("\\", "\\\\").Replace("\"", "\\\""));
			// For example, one backslash in the link ends up as four: it is doubled for the field
			// instruction and doubled again by EscapeRtfText; a quote becomes two backslashes and
			// the quote.
			return string.Format("{{\\field{{\\*\\fldinst{{HYPERLINK \"{0}\" }}}}{{\\fldrslt{{{1}}}}}}}", hyperlink, content);
		}
		static string EscapeRtfText(string text) {
			// Backslashes are escaped first so the backslashes added in front of braces are not
			// doubled again; "{a}" becomes "\{a\}".
			return text.Replace("\\", "\\\\").Replace("{", "\\{").Replace("}", "\\}");
		}
		void MakeStringUnicodeCompatible(ref string stringData) {
			int i = 0;
			while(i < stringData.Length) {
				if(Convert.ToUInt16(stringData[i]) > SByte.MaxValue) {
					string replacement = string.Format(@"\u{0}  ", (short)stringData[i]);
					stringData = stringData.Insert(i + 1, replacement);
					stringData = stringData.Remove(i, 1);
					i += replacement.Length;
				} else {
					i++;
				}
			}
		}
		void SetCellBorderWidth(int columnIndex, int rowIndex, int borderWidth) {
			// A width of 75 twips or less gets a single-line border and a wider one a thick
			// border, so 60 gives \brdrs and 90 gives \brdrth.
			if(borderWidth <= 75) {
				SetCellTag(columnIndex, rowIndex, "\\brdrs");
				return;
			}
			SetCellTag(columnIndex, rowIndex, "\\brdrth");
			borderWidth /= 2;
			if(borderWidth > 75)
				borderWidth = 75;
		}
		void SetCellBorderSide(int columnIndex, int rowIndex, BrickStyle style, string sideTag) {
			// The border color is looked up or appended without the blending that GetColorIndex
			// applies. The tags follow RTF's order for a border: side, style, width, color.
			int colorIndex = colorCollection.IndexOf(style.BorderColor) >= 0 ? 
				colorCollection.IndexOf(style.BorderColor) : colorCollection.Add(style.BorderColor);
			int borderWidth = (int)GraphicsUnitConverter.Convert(style.BorderWidth, GraphicsDpi.Pixel, GraphicsDpi.Twips);
			SetCellTag(columnIndex, rowIndex, sideTag);
			SetCellBorderWidth(columnIndex, rowIndex, borderWidth);
			SetCellTag(columnIndex, rowIndex, string.Format("\\brdrw{0}", borderWidth));
			SetCellTag(columnIndex, rowIndex, string.Format("\\brdrcf{0}", colorIndex));
		}
		void SetCellBorder(int columnIndex, int rowIndex, BrickStyle style) {
			if(style == null) {
				return;
			}
			BorderSide borderSides = style.Sides;
			if(borderSides == BorderSide.None) {
				return;
			}
			if((borderSides & BorderSide.Left) != 0) {
				// Each flagged side gets its own tag group, and the leading newline starts it on a
				// fresh line of the row definition.
				SetCellBorderSide(columnIndex, rowIndex, style, "\n\\clbrdrl");
			}
			if((borderSides & BorderSide.Right) != 0) {
				SetCellBorderSide(columnIndex, rowIndex, style, "\n\\clbrdrr");
			}
			if((borderSides & BorderSide.Top) != 0) {
				SetCellBorderSide(columnIndex, rowIndex, style, "\n\\clbrdrt");
			}
			if((borderSides & BorderSide.Bottom) != 0) {
				SetCellBorderSide(columnIndex, rowIndex, style, "\n\\clbrdrb");
			}
		}
		/// <summary>
		/// Horizontal alignment is a paragraph property, so it goes into the cell content, while
		/// vertical alignment is a cell property placed before \cellx. An alignment missing from a
		/// table yields null, which String.Insert rejects.
		/// </summary>
		void SetCellHAlign(int columnIndex, int rowIndex, TextAlignment align) {
			SetCellText(columnIndex, rowIndex, (string)hAlignTable[align]);
		}
		void SetCellVAlign(int columnIndex, int rowIndex, TextAlignment align) {
			SetCellTag(columnIndex, rowIndex, (string)vAlignTable[align]);
		}
		int GetColorIndex(Color color) {
			// Colors are passed through PSNativeMethods.BlendColor before lookup, so the table
			// stores and matches the blended values.
			Color blendedColor = DevExpress.XtraPrinting.Native.PSNativeMethods.BlendColor(color);
			return colorCollection.IndexOf(blendedColor) < 0 ? colorCollection.Add(blendedColor) : colorCollection.IndexOf(blendedColor);
		}
		/// <summary>
		/// This opens a \pict group that WriteImageToStringBuilder closes. Size and goal are both
		/// the image's natural twips size, and a different target adds a percentage scale: natural
		/// 1440 with target 720 gives \picscalex50. A zero natural size with a nonzero target makes
		/// the ratio infinite, and Convert.ToInt32 then throws OverflowException.
		/// </summary>
		void WriteTagsToStringBuilder(int imageWidth, int imageHeight, int picwgoal, int pichgoal, StringBuilder sb) {
			sb.Append(@"{\pict\emfblip" + "\r\n");
			sb.Append(@"\picw").Append(imageWidth);
			sb.Append(@"\pich").Append(imageHeight);
			sb.Append(@"\picwgoal").Append(imageWidth);
			sb.Append(@"\pichgoal").Append(imageHeight);
			if(imageWidth != picwgoal)
				sb.Append(@"\picscalex").Append(ConvertToHundredthsOfAnInch((float)picwgoal / imageWidth));
			if(imageHeight != pichgoal)
				sb.Append(@"\picscaley").Append(ConvertToHundredthsOfAnInch((float)pichgoal / imageHeight));
			sb.Append("\r\n");
		}
		int ConvertToHundredthsOfAnInch(float value) {
			return Convert.ToInt32(value * 100);
		}
		/// <summary>
		/// The bytes are written as uppercase hex, 64 bytes (128 characters) per line, followed by
		/// the brace that closes \pict; 130 bytes give lines of 64, 64 and 2 bytes. A null buffer
		/// appends nothing, not even the brace.
		/// </summary>
		protected void WriteImageToStringBuilder(byte[] buffer, StringBuilder sb) {
			if(buffer == null) {
				return;
			}
			StringBuilder stringLine = new StringBuilder(256);
			int bufLen = buffer.Length;
			int bytes = 0, b = 0, l = 0;
			for(b = 0; b < bufLen; b += 64) {
				for(l = 0; (l < 64) && ((b + l) < bufLen); l++) {
					stringLine.AppendFormat("{0:X2}", buffer[bytes++]);
				}
				sb.Append(stringLine.ToString());
				stringLine.Length = 0;
				sb.Append("\r\n");
			}
			sb.Append('}');
		}
		string GetFontString(Font font) {
			int fontIndex = fontCollection.IndexOf(font) >= 0 ? 
				fontCollection.IndexOf(font) : fontCollection.Add(font);
			// \fs counts half-points, so the size is doubled and rounded up: 10.5 gives \fs21 and
			// 8.25 gives \fs17. Italic and bold tags are prepended, giving for example
			// "\i\b\f0\fs20 ", and the trailing space ends the last control word before the text.
			string result = string.Format(@"\f{0}\fs{1} ", fontIndex, (int)(Math.Ceiling(font.Size * 2)));
			if(font.Bold) {
				result = @"\b" + result;
			}
			if(font.Italic) {
				result = @"\i" + result;
			}
			return result;
		}
		/// <summary>
		/// \clmgf and \clvmgf mark the first cell of a horizontal or vertical merge, and \clmrg and
		/// \clvmrg mark the cells merged into it; continuation cells also receive the style's
		/// borders.
		/// </summary>
		void MarkFirstCellHMerged(int columnIndex, int rowIndex) {
			SetCellTag(columnIndex, rowIndex, " \\clmgf");
		}
		void MarkCellHMerged(int columnIndex, int rowIndex, BrickStyle style) {
			SetCellBorder(columnIndex, rowIndex, style);
			SetCellTag(columnIndex, rowIndex, " \\clmrg");
		}
		void MarkFirstCellVMerged(int columnIndex, int rowIndex) {
			SetCellTag(columnIndex, rowIndex, " \\clvmgf");
		}
		void MarkCellVMerged(int columnIndex, int rowIndex, BrickStyle style) {
			SetCellBorder(columnIndex, rowIndex, style);
			SetCellTag(columnIndex, rowIndex, " \\clvmrg");
		}
		void SetCellTag(int columnIndex, int rowIndex, string tag) {
			InsertDataInStringArray(rowDefinitions, rowIndex, columnIndex, @"\cellx", tag);
		}
		void SetCellText(int columnIndex, int rowIndex, string text) {
			InsertDataInStringArray(rowContents, rowIndex, columnIndex, @"\cell", text);
		}
		string GetCellTags(int columnIndex, int rowIndex) {
			return GetDataFromStringArray(rowDefinitions, rowIndex, columnIndex, @"\cellx");
		}
		string GetDataFromStringArray(StringArrayList stringArrayList, int index, int offset, string tag) {
			int i = 0;
			int lastIndex = stringArrayList[index].IndexOf(tag, 0);
			for(; i < offset; i++) {
				lastIndex = stringArrayList[index].IndexOf(tag, lastIndex + 1);
			}
			return stringArrayList[index];
		}
		/// <summary>
		/// The method finds the first tag, steps offset more occurrences and inserts data right
		/// before that one; offset 2 on "\cellx100\cellx200\cellx300" inserts before \cellx300.
		/// Repeated calls for one cell append in call order, so offset must stay below the column
		/// count.
		/// </summary>
		static void InsertDataInStringArray(StringArrayList stringArrayList, int index, int offset, string tag, string data) {
			int i = 0;
			int lastIndex = stringArrayList[index].IndexOf(tag, 0);
			for(; i < offset; i++) {
				lastIndex = stringArrayList[index].IndexOf(tag, lastIndex + 1);
			}
			stringArrayList[index] = stringArrayList[index].Insert(lastIndex, data);
		}
		/// <summary>
		/// Take a 2x2 span at column 0, row 0. Column 0 row 0 gets \clmgf and \clvmgf; column 0 row
		/// 1 gets \clmgf, then borders and \clvmrg; column 1 in both rows gets borders and \clmrg.
		/// Spans of 1 add nothing.
		/// </summary>
		public void SetCellUnion(int columnIndex, int rowIndex, int colSpan, int rowSpan, BrickViewData data) {
			BrickStyle style = data.Style;
			if(colSpan > 1) {
				for(int i = rowIndex; i < rowIndex + rowSpan; i++) {
					MarkFirstCellHMerged(columnIndex, i);
				}
			}
			if(rowSpan > 1) {
				MarkFirstCellVMerged(columnIndex, rowIndex);
			}
			for(int i = columnIndex + 1; i < columnIndex + colSpan; i++) {
				for(int j = rowIndex; j < rowIndex + rowSpan; j++) {
					MarkCellHMerged(i, j, style);
				}
			}
			for(int i = rowIndex + 1; i < rowIndex + rowSpan; i++) {
				MarkCellVMerged(columnIndex, i, style);
			}
		}
		/// <summary>
		/// Heights and widths are pixels converted to twips, and the negative \trrh makes each row
		/// exactly that tall. \cellx values are cumulative right edges, so widths 100 and 50 give
		/// edges at 100 and 150 pixels. Calling this again discards all earlier cell data.
		/// </summary>
		public void SetRange(IntArrayList colWidths, IntArrayList rowHeights) {
			rowDefinitions = new StringArrayList();
			rowContents = new StringArrayList();
			for(int i = 0; i < rowHeights.Count; i++) {
				rowDefinitions.Add(string.Format("\\trowd\\trrh-{0}\r\n", GraphicsUnitConverter.Convert(rowHeights[i], GraphicsDpi.Pixel, GraphicsDpi.Twips)));
				StringBuilder sb = new StringBuilder();
				int width = 0;
				for(int j = 0; j < colWidths.Count; j++) {
					width = width + colWidths[j];
					rowDefinitions[i] += @"\cellx" + GraphicsUnitConverter.Convert(width, GraphicsDpi.Pixel, GraphicsDpi.Twips);
					sb.Append("{\\cell}\r\n");
				}
				rowContents.Add(sb.ToString());
			}
		}
		/// <summary>
		/// The writer is flushed but not closed, which leaves the stream open for the caller.
		/// </summary>
		public void Commit() {
			writer = new StreamWriter(stream);
			WriteHeader();
			WritePageBounds();
			WriteMargins();
			WriteFontTable();
			WriteColorTable();
			WriteContent();
			WriteFooter();
			writer.Flush();
		}
		public void SetCellImage(int columnIndex, int rowIndex, BrickViewData data) {
			Image image = (Image)data[BrickViewDataKind.Image];
			if(image == null) {
				return;
			}
			Rectangle imageRect = (Rectangle)data[BrickViewDataKind.ImageRect];
			StringBuilder sb = new StringBuilder();
			// The target size is the image rectangle's pixel size converted to twips, and
			// SaveImage scales the picture to it when it differs.
			SaveImage(image, GraphicsUnitConverter.Convert(new Size(imageRect.Width, imageRect.Height), GraphicsDpi.Pixel, GraphicsDpi.Twips), sb);
			string imageTagString = sb.ToString();
			if(data[BrickViewDataKind.Hyperlink] != null && (string)data[BrickViewDataKind.Hyperlink] != string.Empty) {
				imageTagString = MakeHyperlink(imageTagString, (string)data[BrickViewDataKind.Hyperlink]);
			}
			SetCellText(columnIndex, rowIndex, imageTagString);
		}
		public void SaveImage(Image image, Size imageBorder, StringBuilder sb) {
			if(image == null)
				return;
			byte[] imageBuffer = PSConvert.ImageToArray(image);
			if(imageBuffer.Length == 0)
				return;
			// The natural size uses the image's own resolution: 96 pixels at 96 dpi is one inch,
			// which is 1440 twips.
			int imageWidth = GraphicsUnitConverter.Convert(image.Width, image.HorizontalResolution, GraphicsDpi.Twips);
			int imageHeight = GraphicsUnitConverter.Convert(image.Height, image.VerticalResolution, GraphicsDpi.Twips);
			WriteTagsToStringBuilder(imageWidth, imageHeight, imageBorder.Width, imageBorder.Height, sb);
			WriteImageToStringBuilder(imageBuffer, sb);
		}
		/// <summary>
		/// A null style writes nothing. Shading, borders and vertical alignment go into the row
		/// definition, while fore color, font and horizontal alignment go into the cell content,
		/// ahead of the text SetCellData adds later.
		/// </summary>
		public void SetCellStyle(int columnIndex, int rowIndex, BrickViewData data) {
			BrickStyle brickStyle = data.Style;
			if(brickStyle == null) {
				return;
			}
			// back color
			if(brickStyle.BackColor != Color.Transparent) {
				SetCellTag(columnIndex, rowIndex, string.Format("\\clcbpat{0}", GetColorIndex(brickStyle.BackColor)));
			}
			// border sides, width & border color
			SetCellBorder(columnIndex, rowIndex, brickStyle);
			// fore color
			SetCellText(columnIndex, rowIndex, string.Format(@"\cf{0} ", GetColorIndex(brickStyle.ForeColor)));
			// Font
			SetCellText(columnIndex, rowIndex, GetFontString(brickStyle.Font));
			// alignment
			SetCellHAlign(columnIndex, rowIndex, brickStyle.TextAlignment);
			SetCellVAlign(columnIndex, rowIndex, brickStyle.TextAlignment);
		}
		public void SetCellData(int columnIndex, int rowIndex, BrickViewData data) {
			// data
			string val = data[BrickViewDataKind.Text] as string;
			if(val != null) {
				val = EscapeRtfText(val);
				if(data[BrickViewDataKind.Hyperlink] != null && (string)data[BrickViewDataKind.Hyperlink] != string.Empty) {
					val = MakeHyperlink(val, (string)data[BrickViewDataKind.Hyperlink]);
				}
				MakeStringUnicodeCompatible(ref val);
				SetCellText(columnIndex, rowIndex, val);
			}
		}
	}
}
