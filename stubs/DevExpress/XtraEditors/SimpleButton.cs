// Stand-in for DevExpress.XtraEditors.SimpleButton: a Button with an Appearance object and tooltip settings.
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors
{
    public class SimpleButton : Button
    {
        public SimpleButton()
        {
            Appearance.Changed += (s, e) => { if (Appearance.Options.UseFont && Appearance.Font != null) Font = Appearance.Font; };
        }

        public new AppearanceObject Appearance { get; } = new AppearanceObject();
        public string ToolTip { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }

        // Mono's Button drops a caption that is taller than its text area (buttons about 22 px high), so the base
        // paints face and border with an empty Text and the caption is drawn here, aligned as Appearance.TextOptions say.
        bool painting;
        public override string Text { get => painting ? "" : base.Text; set => base.Text = value; }

        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            var t = Appearance.TextOptions;
            if (Appearance.Options.UseTextOptions)
                TextAlign = (ContentAlignment)(1 << (4 * (t.VAlignment == VertAlignment.Top ? 0 : t.VAlignment == VertAlignment.Bottom ? 2 : 1)
                    + (t.HAlignment == HorzAlignment.Near ? 0 : t.HAlignment == HorzAlignment.Far ? 2 : 1)));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            painting = true;
            try { base.OnPaint(e); } finally { painting = false; }
            int a = (int)TextAlign;
            var flags = ((a & 0x111) != 0 ? TextFormatFlags.Left : (a & 0x444) != 0 ? TextFormatFlags.Right : TextFormatFlags.HorizontalCenter)
                | ((a & 0xF) != 0 ? TextFormatFlags.Top : (a & 0xF00) != 0 ? TextFormatFlags.Bottom : TextFormatFlags.VerticalCenter)
                | TextFormatFlags.WordBreak | TextFormatFlags.NoPadding; // wrapped as a Button does: some captions' spaces are laid out for two lines
            TextRenderer.DrawText(e.Graphics, Text, Font, Rectangle.Inflate(ClientRectangle, -1, -4), Enabled ? ForeColor : SystemColors.GrayText, flags);
        }
    }
}
