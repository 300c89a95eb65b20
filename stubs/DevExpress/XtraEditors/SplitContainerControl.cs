// Stand-in for DevExpress.XtraEditors.SplitContainerControl: a SplitContainer with FixedPanel and SplitterPosition.
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public enum SplitFixedPanel { None, Panel1, Panel2 }

    public class SplitContainerControl : SplitContainer, System.ComponentModel.ISupportInitialize
    {
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }
        SplitFixedPanel fixedPanel = SplitFixedPanel.Panel1;

        public new SplitFixedPanel FixedPanel
        {
            get => fixedPanel;
            set { fixedPanel = value; base.FixedPanel = (System.Windows.Forms.FixedPanel)(int)value; }
        }

        /// <summary>
        /// SplitterPosition is always measured from Panel1's edge here, whatever FixedPanel is;
        /// DevExpress measures it from the fixed panel's edge.
        /// </summary>
        public int SplitterPosition { get => SplitterDistance; set => SplitterDistance = value; }
    }
}
