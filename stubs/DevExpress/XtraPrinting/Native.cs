// Stand-in for the printing system's native helpers: commands, unit conversion, GDI wrappers, cursors, dialogs (compiled into 003).
using System;
using System.Collections;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using DevExpress.XtraPrinting.Control;

namespace DevExpress.XtraPrinting.Native {
	public enum Priority { Low, High }

	public class CommandSetItem {
		internal CommandSetItem(PrintingSystemCommand command) { Command = command; Enabled = true; Visibility = CommandVisibility.All; }
		public PrintingSystemCommand Command { get; private set; }
		public bool Enabled { get; set; }
		internal CommandVisibility Visibility;
		internal Priority Priority;
	}

	public class CommandSet {
		Hashtable items = new Hashtable();
		public CommandSet(PrintingSystemCommand[] commands, bool dirty) {
			foreach(PrintingSystemCommand c in commands) items[c] = new CommandSetItem(c);
			Dirty = dirty;
		}
		public CommandSetItem this[PrintingSystemCommand command] {
			get {
				if(!items.ContainsKey(command)) items[command] = new CommandSetItem(command);
				return (CommandSetItem)items[command];
			}
		}
		public bool Dirty { get; set; }
		public CommandVisibility GetCommandVisibility(PrintingSystemCommand command) { return this[command].Visibility; }
		public bool GetCommandVisibility(PrintingSystemCommand command, CommandVisibility visibility) { return (this[command].Visibility & visibility) != 0; }
		// A visibility set with high priority is not overridden by a low-priority one.
		public void SetCommandVisibility(PrintingSystemCommand command, CommandVisibility visibility, Priority priority) {
			CommandSetItem item = this[command];
			if(item.Priority == Priority.High && priority == Priority.Low) return;
			item.Visibility = visibility;
			item.Priority = priority;
			Dirty = true;
		}
		public void SetCommandVisibility(PrintingSystemCommand[] commands, CommandVisibility visibility, Priority priority) {
			foreach(PrintingSystemCommand c in commands) SetCommandVisibility(c, visibility, priority);
		}
		public void EnableCommand(bool enable, params PrintingSystemCommand[] commands) {
			foreach(PrintingSystemCommand c in commands) this[c].Enabled = enable;
			Dirty = true;
		}
		public CommandSetItem[] GetAllCommands() {
			CommandSetItem[] result = new CommandSetItem[items.Count];
			items.Values.CopyTo(result, 0);
			return result;
		}
		// With pages every command works, except the page moves that have nowhere to go.
		public void UpdateCommands(int pageCount, int pageIndex, int bookmarkCount) {
			foreach(CommandSetItem item in items.Values) item.Enabled = pageCount > 0 || item.Command == PrintingSystemCommand.ClosePreview;
			this[PrintingSystemCommand.ShowFirstPage].Enabled = this[PrintingSystemCommand.ShowPrevPage].Enabled = pageCount > 0 && pageIndex > 0;
			this[PrintingSystemCommand.ShowNextPage].Enabled = this[PrintingSystemCommand.ShowLastPage].Enabled = pageIndex < pageCount - 1;
			this[PrintingSystemCommand.DocumentMap].Enabled = bookmarkCount > 0;
			Dirty = true;
		}
	}

	public static class PSCommandHelper {
		public static PrintingSystemCommand[] GetCommands() { return (PrintingSystemCommand[])Enum.GetValues(typeof(PrintingSystemCommand)); }
	}

	public static class PSNativeMethods {
		public static bool AspIsRunning { get { return System.Web.HttpRuntime.AppDomainAppId != null; } }
		public static Color BlendColor(Color color) { return color.A == 255 ? color : Color.FromArgb(255, color); }
		public static bool IsValidIndex(IList list, int index) { return list != null && index >= 0 && index < list.Count; }
		public static int GetValidIndex(IList list, int index) { return list == null || list.Count == 0 ? -1 : Math.Max(0, Math.Min(index, list.Count - 1)); }
		public static object GetValidValue(IList list, int index) { return IsValidIndex(list, index) ? list[index] : null; }
		public static int LengthOf(string s) { return s == null ? 0 : s.Length; }
		public static PointF TranslatePointF(PointF pt, float dx, float dy) { return new PointF(pt.X + dx, pt.Y + dy); }
		public static PointF TranslatePointF(PointF pt, PointF offset) { return TranslatePointF(pt, offset.X, offset.Y); }
		internal static StringFormat CreateStringFormat(TextAlignment align) {
			StringFormat sf = new StringFormat();
			int n = (int)align;
			sf.LineAlignment = n < 4 ? StringAlignment.Near : n < 8 ? StringAlignment.Center : StringAlignment.Far;
			int h = n % 4;
			sf.Alignment = h == 1 ? StringAlignment.Center : h == 2 ? StringAlignment.Far : StringAlignment.Near;
			return sf;
		}
	}

	public static class PSUnitConverter {
		public static SizeF DocToPixel(SizeF size, float zoom) { return MathMethods.Scale(GraphicsUnitConverter.DocToPixel(size), zoom); }
		public static RectangleF DocToPixel(RectangleF rect, float zoom, PointF scrollPos) {
			rect.Offset(-scrollPos.X, -scrollPos.Y);
			return new RectangleF(new PointF(GraphicsUnitConverter.DocToPixel(rect.X) * zoom, GraphicsUnitConverter.DocToPixel(rect.Y) * zoom), DocToPixel(rect.Size, zoom));
		}
		public static PointF PixelToDoc(PointF pt, float zoom, PointF scrollPos) {
			return new PointF(GraphicsUnitConverter.PixelToDoc(pt.X / zoom) + scrollPos.X, GraphicsUnitConverter.PixelToDoc(pt.Y / zoom) + scrollPos.Y);
		}
		public static SizeF PixelToDoc(SizeF size, float zoom) { return new SizeF(PixelToDoc(size.Width, zoom), PixelToDoc(size.Height, zoom)); }
		public static RectangleF PixelToDoc(RectangleF rect, float zoom) { return new RectangleF(PixelToDoc(rect.Location, zoom, PointF.Empty), PixelToDoc(rect.Size, zoom)); }
		public static float PixelToDoc(float val, float zoom) { return GraphicsUnitConverter.PixelToDoc(val / zoom); }
	}

	public static class MathMethods {
		public static SizeF Scale(SizeF size, float factor) { return new SizeF(size.Width * factor, size.Height * factor); }
	}
	public static class RectFBase {
		public static RectangleF Offset(RectangleF rect, float dx, float dy) { rect.Offset(dx, dy); return rect; }
	}

	public static class Measurement {
		static Graphics Graphics() {
			return System.Drawing.Graphics.FromImage(new Bitmap(1, 1));
		}
		public static SizeF MeasureString(string text, Font font, GraphicsUnit unit) {
			using(Graphics g = Graphics()) { g.PageUnit = unit; return g.MeasureString(text, font); }
		}
		public static Region[] MeasureCharacterRanges(string text, Font font, RectangleF rect, StringFormat format, GraphicsUnit unit) {
			using(Graphics g = Graphics()) { g.PageUnit = unit; return g.MeasureCharacterRanges(text, font, rect, format); }
		}
		public static RectangleF GetRegionBounds(Region region, GraphicsUnit unit) {
			using(Graphics g = Graphics()) { g.PageUnit = unit; return region.GetBounds(g); }
		}
	}

	public interface IGraphics {
		void FillRectangle(Brush brush, RectangleF rect);
		void DrawString(string s, Font font, Brush brush, RectangleF rect, StringFormat format);
		void DrawLine(Pen pen, float x1, float y1, float x2, float y2);
	}

	// Text and lines are drawn in device pixels: libgdiplus ignores the page unit in text layout and pen widths.
	public class GdiGraphics : IGraphics {
		Graphics g;
		public GdiGraphics(Graphics g) { this.g = g; }
		public void FillRectangle(Brush brush, RectangleF rect) { g.FillRectangle(brush, rect); }
		public void DrawString(string s, Font font, Brush brush, RectangleF rect, StringFormat format) {
			PointF[] p = { rect.Location, new PointF(rect.Right, rect.Bottom) };
			float scale = ToDevice(p);
			GraphicsState state = BeginDevice();
			using(Font f = new Font(font.FontFamily, font.SizeInPoints * scale * GraphicsDpi.Document / GraphicsDpi.Point, font.Style, GraphicsUnit.Pixel))
				g.DrawString(s, f, brush, RectangleF.FromLTRB(p[0].X, p[0].Y, p[1].X, p[1].Y), format);
			g.Restore(state);
		}
		public void DrawLine(Pen pen, float x1, float y1, float x2, float y2) {
			PointF[] p = { new PointF(x1, y1), new PointF(x2, y2) };
			float scale = ToDevice(p);
			GraphicsState state = BeginDevice();
			using(Pen devicePen = new Pen(pen.Color, Math.Max(1f, pen.Width * scale)))
				g.DrawLine(devicePen, p[0], p[1]);
			g.Restore(state);
		}
		// Device pixels per world unit; the points are moved to device pixels (world transform, then page unit).
		float ToDevice(PointF[] points) {
			float unit = g.PageScale * (g.PageUnit == GraphicsUnit.Document ? g.DpiX / GraphicsDpi.Document : g.PageUnit == GraphicsUnit.Display ? g.DpiX / GraphicsDpi.HundredthsOfAnInch : 1f);
			PointF[] scale = { PointF.Empty, new PointF(1000f, 0) };
			using(Matrix m = g.Transform) { m.TransformPoints(points); m.TransformPoints(scale); }
			for(int i = 0; i < points.Length; i++) points[i] = new PointF(points[i].X * unit, points[i].Y * unit);
			return (scale[1].X - scale[0].X) / 1000f * unit;
		}
		GraphicsState BeginDevice() {
			GraphicsState state = g.Save();
			g.ResetTransform();
			g.PageUnit = GraphicsUnit.Pixel;
			g.PageScale = 1f;
			return state;
		}
	}

	public class GdiHashtable : IDisposable {
		Hashtable pens = new Hashtable();
		public Pen GetPen(Color color, float width) {
			string key = color.ToArgb() + ":" + width;
			// libgdiplus takes pen widths in pixels whatever the page unit, so document units are turned into pixels.
			if(!pens.ContainsKey(key)) pens[key] = new Pen(color, GraphicsUnitConverter.DocToPixel(width));
			return (Pen)pens[key];
		}
		public void Dispose() { foreach(Pen p in pens.Values) p.Dispose(); pens.Clear(); }
	}

	// Hard margins of the device behind the graphics, in hundredths of an inch: what it can draw on against the paper.
	public class DeviceCaps : IDisposable {
		Graphics g;
		public DeviceCaps(Graphics g) { this.g = g; }
		// The drawable area in display units (a hundredth of an inch on a printer).
		public Size GetHVSize() {
			GraphicsUnit unit = g.PageUnit;
			g.PageUnit = GraphicsUnit.Display;
			SizeF size = g.VisibleClipBounds.Size;
			g.PageUnit = unit;
			return Size.Round(size);
		}
		/// <summary>
		/// Here the physical size is the same as the drawable size and the offset is zero, so the
		/// hard margins derived from this class always come out as none.
		/// </summary>
		public Size GetPhysSize() { return GetHVSize(); }
		public Point GetPhysOffset() { return Point.Empty; }
		public void Dispose() { }
	}

	public static class DialogRunner {
		public static DialogResult ShowDialog(CommonDialog dialog) { return dialog.ShowDialog(); }
	}

	public static class ImageHelper {
		// Images of size height x height cut from a strip resource (found by name suffix).
		public static void FillImageListFromResources(ImageList list, string name, Assembly asm) {
			foreach(string res in asm.GetManifestResourceNames()) {
				if(!res.EndsWith(name)) continue;
				using(Stream s = asm.GetManifestResourceStream(res)) {
					Bitmap strip = new Bitmap(s);
					int size = strip.Height;
					list.ImageSize = new Size(size, size);
					for(int x = 0; x + size <= strip.Width; x += size)
						list.Images.Add(strip.Clone(new Rectangle(x, 0, size, size), strip.PixelFormat));
				}
				return;
			}
		}
	}

	public static class PSConvert {
		public static byte[] ImageToArray(Image image) {
			using(MemoryStream ms = new MemoryStream()) { image.Save(ms, ImageFormat.Png); return ms.ToArray(); }
		}
	}

	public static class PSCursors {
		public static Cursor HandCursor { get { return Cursors.Hand; } }
		public static Cursor HandDragCursor { get { return Cursors.SizeAll; } }
		public static Cursor ZoomInCursor { get { return Cursors.Cross; } }
		public static Cursor ZoomOutCursor { get { return Cursors.Arrow; } }
	}

	public static class Accessor {
		public static object InvokeMethod(object obj, string name, object[] args) {
			return obj.GetType().InvokeMember(name, BindingFlags.InvokeMethod | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance, null, obj, args);
		}
		public static object GetProperty(object obj, string name) {
			return obj.GetType().InvokeMember(name, BindingFlags.GetProperty | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance, null, obj, null);
		}
		public static void SetProperty(object obj, string name, object value) {
			obj.GetType().InvokeMember(name, BindingFlags.SetProperty | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Instance, null, obj, new object[] { value });
		}
	}

	public abstract class SeparatorAdjuster {
		protected abstract bool IsSeparator(object item);
		protected abstract bool IsVisible(object item);
		protected abstract void SetVisibility(object item, bool visible);
		// Hides separators at the ends and the second of two with no visible item between them.
		public void Adjust(IList items) {
			bool previousVisibleIsItem = false;
			object lastSeparator = null;
			foreach(object item in items) {
				if(IsSeparator(item)) {
					SetVisibility(item, previousVisibleIsItem);
					if(previousVisibleIsItem) lastSeparator = item;
					previousVisibleIsItem = false;
				} else if(IsVisible(item)) previousVisibleIsItem = true;
			}
			if(!previousVisibleIsItem && lastSeparator != null) SetVisibility(lastSeparator, false);
		}
	}

	// A borderless tooltip window that stays hidden until ShowPopup/ShowText.
	public class PopupForm : Form {
		bool shown;
		System.Windows.Forms.Control owner;
		Label label = new Label();
		public PopupForm() {
			FormBorderStyle = FormBorderStyle.None; ShowInTaskbar = false; StartPosition = FormStartPosition.Manual;
			BackColor = SystemColors.Info; ForeColor = SystemColors.InfoText;
			label.Dock = DockStyle.Fill; label.TextAlign = ContentAlignment.MiddleCenter;
			Controls.Add(label);
		}
		protected override void SetVisibleCore(bool value) { base.SetVisibleCore(value && shown); }
		public bool IsPopupOwner(System.Windows.Forms.Control control) { return shown && owner == control; }
		public void ShowPopup(Point pt, MarginSide side, int offset, System.Windows.Forms.Control owner) {
			this.owner = owner;
			Location = new Point(pt.X + offset, pt.Y);
			shown = true;
			Visible = true;
		}
		public void ShowText(string text, string sizeText) {
			label.Text = text;
			Size = TextRenderer.MeasureText(sizeText, Font) + new Size(8, 6);
		}
		public void HidePopup() { shown = false; owner = null; Visible = false; }
	}

	// Chooser for a grid of pages: click a cell to show that many columns and rows.
	public class MultiplePageForm : Form {
		const int cell = 24;
		int maxColumns = 3, maxRows = 3;
		public MultiplePageForm() {
			FormBorderStyle = FormBorderStyle.None; ShowInTaskbar = false; StartPosition = FormStartPosition.Manual;
			BackColor = SystemColors.Window;
		}
		public int MaxPageColumns { set { maxColumns = Math.Max(1, Math.Min(value, 6)); } }
		public int MaxPageRows { set { maxRows = Math.Max(1, Math.Min(value, 4)); } }
		public int SelectedColumns { get; private set; }
		public int SelectedRows { get; private set; }
		public event EventHandler HidePopup;
		public void ShowPopup(Rectangle rect, System.Windows.Forms.Control owner) {
			SelectedColumns = SelectedRows = 0;
			ClientSize = new Size(maxColumns * cell, maxRows * cell);
			Location = new Point(rect.Left, rect.Bottom);
			Show();
		}
		protected override void OnPaint(PaintEventArgs e) {
			for(int c = 0; c < maxColumns; c++)
				for(int r = 0; r < maxRows; r++)
					e.Graphics.DrawRectangle(SystemPens.WindowFrame, c * cell + 3, r * cell + 3, cell - 6, cell - 6);
		}
		protected override void OnMouseUp(MouseEventArgs e) {
			SelectedColumns = e.X / cell + 1;
			SelectedRows = e.Y / cell + 1;
			Close();
		}
		protected override void OnDeactivate(EventArgs e) { base.OnDeactivate(e); if(Visible) Close(); }
		protected override void OnFormClosing(FormClosingEventArgs e) {
			e.Cancel = true;
			Hide();
			if(HidePopup != null) HidePopup(this, EventArgs.Empty);
		}
	}

	public class PageMargin {
		float value;
		internal PageMargin(float value) { this.value = value; }
		public string GetText() { return GetText(value); }
		public string GetText(float value) { return string.Format("{0:0.00}\"", value / GraphicsDpi.Document); }
	}

	// Margins are not dragged in this preview: no side is ever under the mouse.
	public class PageMarginList {
		public PageMarginList(PrintControl pc) { }
		public bool IsMarginResizing { get { return false; } }
		public PageMargin ActiveMargin { get { return null; } }
		public MarginSide ActiveSide { get { return MarginSide.None; } }
		public void DrawMovingSide(PointF pt) { }
		public void StartMarginResize(PointF pt) { }
		public void EndMarginResize() { }
		public MarginSide GetPointSide(PointF pt) { return MarginSide.None; }
		public Cursor GetCursor(MarginSide side) { return Cursors.Default; }
		public void Draw(Graphics g) { }
	}

	public class WatermarkPageSettings {
		public void Assign(Margins margins, Margins minMargins, PaperKind kind, Size size, bool landscape) { }
	}

	// Asks for the watermark text.
	public class WatermarkEditorForm : Form {
		TextBox text = new TextBox();
		Watermark watermark = new Watermark();
		public WatermarkEditorForm() {
			Text = "Watermark"; ClientSize = new Size(300, 70); FormBorderStyle = FormBorderStyle.FixedDialog;
			text.SetBounds(10, 10, 280, 20);
			Button ok = new Button(); ok.Text = "OK"; ok.DialogResult = DialogResult.OK; ok.SetBounds(130, 40, 75, 23);
			Button cancel = new Button(); cancel.Text = "Cancel"; cancel.DialogResult = DialogResult.Cancel; cancel.SetBounds(215, 40, 75, 23);
			Controls.AddRange(new System.Windows.Forms.Control[] { text, ok, cancel });
			AcceptButton = ok; CancelButton = cancel;
		}
		public WatermarkPageSettings PageSettings { get; } = new WatermarkPageSettings();
		public Watermark Watermark { get { watermark.Text = text.Text; return watermark; } }
		public void Assign(Watermark source) { text.Text = source.Text; }
	}

	// Sends the file with the desktop's mail program (xdg-email); without one nothing is sent.
	public class MAPI {
		/// <summary>
		/// The handle argument is not used. If xdg-email cannot be started, Process.Start throws
		/// Win32Exception and it is swallowed, so the caller gets no sign that nothing was sent.
		/// </summary>
		public MAPI(IntPtr handle, string fileName, string body, string subject) {
			try { Process.Start("xdg-email", string.Format("--subject \"{0}\" --body \"{1}\" --attach \"{2}\"", subject, body, fileName)); }
			catch(Win32Exception) { }
		}
	}

	public class BrickHandler : IDisposable {
		public BrickHandler(PrintControl pc) { }
		public void Dispose() { }
	}

	public class ReflectorBar : IProgressReflector {
		public ReflectorBar(ProgressBar bar) { bar.Visible = false; }
	}

	public class PSPrintController : StandardPrintController { }
}

namespace DevExpress.XtraPrinting.Native.WinControls {
	public class BookmarkTreeView : TreeView {
		public void FillNodes(IList nodes) {
			Nodes.Clear();
			foreach(TreeNode node in nodes) Nodes.Add(node);
		}
	}
	public partial class DocumentViewer {
		// Places columns x rows page cells, each with innerMargin around it, centred in the view.
		public void SetPagePlace(SizeF pageSize, float columns, float rows) {
			places.Clear();
			SizeF cell = new SizeF(pageSize.Width + innerMargin * 2, pageSize.Height + innerMargin * 2);
			SizeF view = PSUnitConverter.PixelToDoc(ClientSize, pc.Zoom);
			float left = Math.Max(0, (view.Width - cell.Width * columns) / 2);
			float top = Math.Max(0, (view.Height - cell.Height * rows) / 2);
			for(int r = 0; r < rows; r++)
				for(int c = 0; c < columns; c++)
					places.Add(new RectangleF(left + c * cell.Width + innerMargin, top + r * cell.Height + innerMargin, pageSize.Width, pageSize.Height));
			placeSize = new SizeF(Math.Max(view.Width, cell.Width * columns), Math.Max(view.Height, cell.Height * rows));
			OnSetPagePlace();
		}
	}
}

namespace DevExpress.XtraPrinting.Native.Navigation {
	public class BrickPageNode : TreeNode {
		public BrickPageNode(string text, Brick brick, Page page) : base(text) { Pair = new BrickPagePair(brick, page); }
		public Brick Brick { get { return Pair.Brick; } }
		public Page Page { get { return Pair.Page; } }
		public BrickPagePair Pair { get; private set; }
	}
}

namespace DevExpress.XtraPrinting.Preview.Native {
	// Native.StatusPanelID for PreviewStatus, where "Native" binds to this namespace.
	public class StatusPanelID : DevExpress.XtraPrinting.Native.StatusPanelID { }
}

namespace DevExpress.XtraPrinting.Control {
	public partial class PrintControl {
		// Hand tool: the mouse drags the page; bricks hear the press.
		void viewer_OnMouseDown(object sender, MouseEventArgs e) {
			if(DocumentIsEmpty) return;
			if(handTool) prevMousePos = MousePosition;
			OnBrickDown(CreateBrickEventArgs(e));
			SetCursor(docViewer.FindPage(MousePosition));
		}
		void viewer_OnMouseMove(object sender, MouseEventArgs e) {
			if(DocumentIsEmpty) return;
			if(handTool && !prevMousePos.IsEmpty && e.Button == MouseButtons.Left) {
				Point p = MousePosition;
				docViewer.OffsetHorzScroll(DevExpress.XtraPrinting.Native.PSUnitConverter.PixelToDoc(prevMousePos.X - p.X, zoom));
				docViewer.OffsetVertScroll(DevExpress.XtraPrinting.Native.PSUnitConverter.PixelToDoc(prevMousePos.Y - p.Y, zoom), false);
				prevMousePos = p;
				SetScrollBarValues();
				docViewer.Invalidate();
			}
			SetCursor(docViewer.FindPage(MousePosition));
			OnBrickMove(CreateBrickEventArgs(e));
		}
	}
}

namespace DevExpress.XtraPrinting.Native {
	public class InnerBrickStyle : BrickStyle {
		public InnerBrickStyle(BrickStyle source) : base(source) { }
	}
}
