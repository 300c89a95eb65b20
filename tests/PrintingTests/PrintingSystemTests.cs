/*
 * Runs one printing document through pagination, margin changes, the preview form, every export
 * format and printing a page range, checking each against row and pixel counts worked out from its
 * layout. CreateDocument builds a fresh PrintingSystem for each test, so no state passes between
 * tests. Export files go to a per-instance temporary folder that the constructor creates and
 * Dispose deletes.
 */
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Reflection;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraPrinting;
using DevExpress.XtraPrinting.Preview;
using NPOI.HSSF.UserModel;
using Xunit;

namespace PrintingTests {
	/// <summary>
	/// xUnit builds a new instance for each test, so every test gets its own empty folder. Dispose
	/// deletes that folder with everything in it.
	/// </summary>
	public class PrintingSystemTests : IDisposable {
		readonly string dir = Path.Combine(Path.GetTempPath(), "PrintingTests_" + Guid.NewGuid().ToString("N"));
		public PrintingSystemTests() { Directory.CreateDirectory(dir); }
		public void Dispose() { Directory.Delete(dir, true); }

		// A link whose detail area draws 60 rows of two text bricks (20 px each) under a caption row.
		static PrintingSystem CreateDocument() {
			PrintingSystem ps = new PrintingSystem();
			Link link = new Link(ps);
			link.CreateDetailHeaderArea += (s, e) => e.Graph.DrawString("小班号", Color.Black, new RectangleF(0, 0, 150, 20), BorderSide.All);
			link.CreateDetailArea += (s, e) => {
				for(int i = 0; i < 60; i++) {
					e.Graph.DrawString("林班" + i, Color.Black, new RectangleF(0, i * 20, 150, 20), BorderSide.All);
					e.Graph.DrawString("面积, " + i, Color.Black, new RectangleF(150, i * 20, 200, 20), BorderSide.All);
				}
			};
			// This call runs both area handlers and splits the bricks into pages. The tests read
			// ps.Document only after it returns. The document holds 121 bricks in all: 1 caption
			// plus 2 for each of the 60 rows.
			link.CreateDocument();
			return ps;
		}

		[Fact]
		public void RowsThatDoNotFitStartANewPage() {
			PrintingSystem ps = CreateDocument();
			// A4 less 1" margins holds 930 px: the caption and 45 rows, then 15 rows on page 2.
			Assert.Equal(2, ps.Document.PageCount);
			// Page one has 1 caption brick plus 2 bricks per row, so 91. The caption and 45 rows
			// take 20 + 900 = 920 px, which fits in 930, but a 46th row would reach 940.
			Assert.Equal(1 + 45 * 2, Count(ps.Document.Pages[0]));
			// Page two holds only the 30 row bricks, so the caption is not repeated on later
			// pages.
			Assert.Equal(15 * 2, Count(ps.Document.Pages[1]));
		}
		/// <summary>
		/// Counts a page's bricks by walking its BrickEnumerator to the end.
		/// </summary>
		static int Count(Page page) {
			int n = 0;
			BrickEnumerator en = page.GetEnumerator();
			while(en.MoveNext()) n++;
			return n;
		}

		[Fact]
		public void ChangedMarginsLayThePagesOutAgain() {
			PrintingSystem ps = CreateDocument();
			int changes = 0;
			ps.PageSettingsChanged += (s, e) => changes++;
			// A 5" bottom margin leaves 5.69" (546 px): the caption and 26 rows, then 27 rows, then 7.
			ps.PageSettings.BottomMargin = 500;
			Assert.Equal(3, ps.Document.PageCount);
			// A single margin change raises PageSettingsChanged exactly once. PageCount, read
			// after it, already reflects the new layout.
			Assert.Equal(1, changes);
		}

		[Fact]
		public void PreviewShowsThePagesAndMovesBetweenThem() {
			PrintingSystem ps = CreateDocument();
			PrintPreviewForm form = ps.PreviewForm;
			form.Show();
			// Lets the shown form handle its pending messages before the page index is read. A
			// second pump follows the commands for the same reason.
			Application.DoEvents();
			Assert.Equal(0, form.PrintControl.SelectedPageIndex);
			form.PrintControl.ExecCommand(PrintingSystemCommand.ShowNextPage);
			form.PrintControl.ExecCommand(PrintingSystemCommand.ZoomIn);
			Application.DoEvents();
			Assert.Equal(1, form.PrintControl.SelectedPageIndex);
			// ZoomIn takes the zoom from 100% to 110%, compared to 3 decimal places.
			Assert.Equal(1.1f, form.PrintControl.Zoom, 3);
			StatusBar status = FindStatusBar(form);
			// The status bar counts pages from 1, so SelectedPageIndex 1 is shown as page 2.
			Assert.Equal("Current Page No: 2|Total Page No: 2|Zoom Factor: 110%",
				string.Join("|", new[] { status.Panels[0].Text, status.Panels[1].Text, status.Panels[2].Text }));
			form.Close();
		}
		static StatusBar FindStatusBar(Form form) {
			// Only the form's direct children are searched. With no status bar it returns null,
			// and the Panels read above then fails the test.
			foreach(System.Windows.Forms.Control c in form.Controls) if(c is StatusBar) return (StatusBar)c;
			return null;
		}

		[Fact]
		public void EachExportWritesTheBricksText() {
			PrintingSystem ps = CreateDocument();
			string xls = Path.Combine(dir, "a.xls"), rtf = Path.Combine(dir, "a.rtf"), csv = Path.Combine(dir, "a.csv"), htm = Path.Combine(dir, "a.htm"),
				mht = Path.Combine(dir, "a.mht"), pdf = Path.Combine(dir, "a.pdf"), png = Path.Combine(dir, "a.png");
			ps.ExportToXls(xls);
			ps.ExportToRtf(rtf);
			ps.ExportToText(csv, ",", true, Encoding.UTF8);
			ps.ExportToHtml(htm);
			ps.ExportToMht(mht);
			ps.ExportToPdf(pdf);
			ps.ExportToImage(png, ImageFormat.Png);

			using(FileStream s = File.OpenRead(xls)) {
				NPOI.SS.UserModel.ISheet sheet = new HSSFWorkbook(s).GetSheetAt(0);
				Assert.Equal("小班号", sheet.GetRow(0).GetCell(0).StringCellValue);
				// Both pages go into one sheet. Row 0 is the caption, so row 60 holds the last
				// data row, number 59.
				Assert.Equal("林班59", sheet.GetRow(60).GetCell(0).StringCellValue);
				Assert.Equal("面积, 59", sheet.GetRow(60).GetCell(1).StringCellValue);
			}
			string rtfText = File.ReadAllText(rtf);
			Assert.StartsWith("{\\rtf1", rtfText);
			Assert.Contains("\\u26519  \\u29677  59\\cell", rtfText);
			// Braces and a backslash in a brick's text are written escaped, so they stay text.
			PrintingSystem marks = new PrintingSystem();
			Link link = new Link(marks);
			link.CreateDetailArea += (s, e) => e.Graph.DrawString(@"{a}\b", Color.Black, new RectangleF(0, 0, 150, 20), BorderSide.All);
			link.CreateDocument();
			// This export overwrites a.rtf, so the checks on the first RTF text have to come
			// before it.
			marks.ExportToRtf(rtf);
			Assert.Contains(@"\{a\}\\b\cell", File.ReadAllText(rtf));
			string[] lines = File.ReadAllLines(csv, Encoding.UTF8);
			Assert.Equal("林班59,\"面积, 59\",", lines[60]);
			Assert.Contains(">林班59<", File.ReadAllText(htm, Encoding.UTF8));
			string mhtText = File.ReadAllText(mht);
			// The body starts after the first blank line following the first Content-Location
			// header. It runs up to the next "--", the part boundary, which base64 text can never
			// contain.
			string body = mhtText.Substring(mhtText.IndexOf("\r\n\r\n", mhtText.IndexOf("Content-Location")) + 4);
			Assert.Contains(">林班59<", Encoding.UTF8.GetString(Convert.FromBase64String(body.Substring(0, body.IndexOf("--")))));
			string pdfText = Encoding.ASCII.GetString(File.ReadAllBytes(pdf));
			Assert.StartsWith("%PDF", pdfText);
			// /Count 2 in the page tree means the PDF has two pages.
			Assert.Contains("/Count 2", pdfText);
			Assert.Contains("WenQuanYi", pdfText);
			using(Bitmap image = new Bitmap(png))
				Assert.InRange(image.Height, 2 * 1122, 2 * 1123);
		}

		[Fact]
		public void PrintingARangeFromPageTwoPrintsPageTwo() {
			PrintingSystem ps = CreateDocument();
			// The yellow back colour shows where the page was painted, as opposed to the white
			// cleared bitmap.
			ps.Graph.PageBackColor = Color.Yellow;
			PrintDocument document = null;
			// The job is caught when it starts; the test then prints it into a bitmap page by page.
			ps.StartPrint += (s, e) => { document = e.PrintDocument; throw new OperationCanceledException(); };
			// The exception raised in StartPrint leaves Print, so nothing reaches a printer, but
			// the PrintDocument has already been captured.
			Assert.Throws<OperationCanceledException>(() => ps.Print());
			document.PrinterSettings.FromPage = 2;
			document.PrinterSettings.ToPage = 2;
			// OnPrintPage is protected, so it is called by reflection. It raises PrintPage for the
			// handler the printing system attached.
			MethodInfo onPrintPage = typeof(PrintDocument).GetMethod("OnPrintPage", BindingFlags.Instance | BindingFlags.NonPublic);
			int calls = 0;
			PrintPageEventArgs args;
			using(Bitmap page = new Bitmap(827, 1169))
			using(Graphics g = Graphics.FromImage(page)) {
				g.Clear(Color.White);
				do {
					// The bounds are in hundredths of an inch: an A4 sheet of 8.27 × 11.69 in with
					// 1 in margins.
					args = new PrintPageEventArgs(g, new Rectangle(100, 100, 627, 969), new Rectangle(0, 0, 827, 1169), new PageSettings());
					onPrintPage.Invoke(document, new object[] { args });
					calls++;
				} while(args.HasMorePages && calls < 5);
				// One call means the range FromPage 2 to ToPage 2 printed a single page and
				// reported no more.
				Assert.Equal(1, calls);
				// The page (794 x 1123 px here) is filled with its back colour and its first row sits at the 1" margin.
				Assert.Equal(Color.Yellow.ToArgb(), page.GetPixel(5, 5).ToArgb());
				// This strip around the margin corner covers the first row's text and border.
				Assert.True(DarkPixels(page, new Rectangle(90, 90, 300, 30)) > 50);
			}
		}

		/// <summary>
		/// Counts the pixels in r whose brightness is below 0.3. The yellow back colour has
		/// brightness 0.5 and white has 1, so only the drawn text and borders count.
		/// </summary>
		static int DarkPixels(Bitmap bmp, Rectangle r) {
			int n = 0;
			for(int x = r.Left; x < r.Right; x++)
				for(int y = r.Top; y < r.Bottom; y++)
					if(bmp.GetPixel(x, y).GetBrightness() < 0.3f) n++;
			return n;
		}
	}
}
