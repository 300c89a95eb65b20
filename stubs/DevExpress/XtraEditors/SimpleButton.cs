// Stand-in for DevExpress.XtraEditors.SimpleButton: a Button with an Appearance object and tooltip settings.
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
    }
}
