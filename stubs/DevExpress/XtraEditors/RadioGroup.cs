// Stand-in for DevExpress.XtraEditors.RadioGroup: one RadioButton per item, side by side; EditValue is the chosen item's Value.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class RadioGroup : BaseEdit
    {
        int selectedIndex = -1;

        public RadioGroup() : base(null, new RepositoryItemRadioGroup()) { }

        public new RepositoryItemRadioGroup Properties => (RepositoryItemRadioGroup)base.Properties;
        public event EventHandler SelectedIndexChanged;

        public int SelectedIndex
        {
            get => selectedIndex;
            set { EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value].Value : null; }
        }

        protected override void ShowEditValue()
        {
            int i = -1;
            for (int k = 0; k < Properties.Items.Count; k++) if (Equals(Properties.Items[k].Value, EditValue)) { i = k; break; }
            Check(i);
        }

        void Check(int i)
        {
            for (int k = 0; k < Controls.Count; k++) ((RadioButton)Controls[k]).Checked = k == i;
            if (selectedIndex == i) return;
            selectedIndex = i;
            if (!Properties.IsLoading) SelectedIndexChanged?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// base.ApplyProperties is not called, so Properties.Enabled and ReadOnly leave the buttons
        /// clickable here, unlike the suite's radio group, where either setting stops the user's
        /// choice.
        /// </summary>
        protected override void ApplyProperties()
        {
            Controls.Clear();
            int n = Properties.Items.Count;
            for (int k = 0; k < n; k++)
            {
                int index = k;
                var b = new RadioButton { Text = Properties.Items[k].Description, AutoCheck = false };
                if (Properties.Appearance.Options.UseForeColor) b.ForeColor = Properties.Appearance.ForeColor;
                b.Click += (s, e) => { SetValueFromUser(Properties.Items[index].Value); Check(index); };
                b.KeyPress += (s, e) => OnKeyPress(e);
                Controls.Add(b);
            }
            ArrangeButtons();
            ShowEditValue();
        }

        void ArrangeButtons()
        {
            int n = Controls.Count;
            for (int k = 0; k < n; k++) Controls[k].SetBounds(k * Width / n, 0, Width / n, Height);
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); if (Controls.Count > 0) ArrangeButtons(); }
    }
}
