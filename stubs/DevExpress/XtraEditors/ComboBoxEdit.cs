// Stand-in for DevExpress.XtraEditors.ComboBoxEdit: a ComboBox inside an editor; EditValue is the chosen item or the typed text.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class ComboBoxEdit : TextEdit
    {
        bool rebuilding;

        public ComboBoxEdit() : base(new InnerBox(), new RepositoryItemComboBox())
        {
            Box.SelectedIndexChanged += (s, e) =>
            {
                if (rebuilding || Properties.IsLoading) return;
                if (Box.SelectedIndex >= 0) SetValueFromUser(Box.SelectedItem);
                OnSelectedIndexChanged(e);
            };
            Box.TextChanged += (s, e) => { if (!rebuilding && Box.SelectedIndex < 0 && Box.DropDownStyle == ComboBoxStyle.DropDown) SetValueFromUser(Box.Text); };
        }

        ComboBox Box => (ComboBox)Inner;
        public new RepositoryItemComboBox Properties => (RepositoryItemComboBox)base.Properties;
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;

        protected virtual void OnSelectedIndexChanged(EventArgs e)
        {
            SelectedIndexChanged?.Invoke(this, e);
            SelectedValueChanged?.Invoke(this, e);
        }

        /// <summary>The text is the value: setting it sets EditValue, also when the list lacks it or is a drop-down list.</summary>
        public override string Text { get => EditValue == null || EditValue is DBNull ? "" : Convert.ToString(EditValue); set => EditValue = value; }

        public int SelectedIndex { get => Box.SelectedIndex; set => Box.SelectedIndex = value; }
        public object SelectedItem { get => Box.SelectedItem; set => Box.SelectedItem = value; }

        protected override void ShowEditValue()
        {
            int i = IndexOfValue(Box.Items, EditValue);
            if (i >= 0) { Box.SelectedIndex = i; return; }
            Box.SelectedIndex = -1;
            Box.Text = EditValue == null || EditValue is DBNull ? "" : Convert.ToString(EditValue);
        }

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            Box.DropDownStyle = Properties.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            Box.MaxLength = Properties.MaxLength;
            Box.Enabled = Properties.Enabled && !Properties.ReadOnly;
            if (ItemsMatch()) return;
            rebuilding = true;
            try
            {
                Box.Items.Clear();
                foreach (var item in Properties.Items) Box.Items.Add(item ?? "");
                ShowEditValue();
            }
            finally { rebuilding = false; }
        }

        bool ItemsMatch()
        {
            if (Box.Items.Count != Properties.Items.Count) return false;
            for (int i = 0; i < Box.Items.Count; i++) if (!Equals(Box.Items[i], Properties.Items[i] ?? "")) return false;
            return true;
        }

        /// <summary>
        /// The inner box. A click gives it the focus before it opens its list (Mono's may not take it once the focused control
        /// has left the form), so GotFocus handlers fill the list first; a drop-down list shows its Text also where no item holds it.
        /// </summary>
        sealed class InnerBox : ComboBox
        {
            string text = "";
            public InnerBox() { DrawMode = DrawMode.OwnerDrawFixed; }

            public override string Text
            {
                get => SelectedIndex < 0 && DropDownStyle == ComboBoxStyle.DropDownList ? text : base.Text;
                set { text = value ?? ""; base.Text = value; Invalidate(); }
            }

            protected override void OnMouseDown(MouseEventArgs e) { if (!Focused) Focus(); base.OnMouseDown(e); }

            protected override void OnDrawItem(DrawItemEventArgs e)
            {
                e.DrawBackground();
                TextRenderer.DrawText(e.Graphics, e.Index < 0 ? Text : GetItemText(Items[e.Index]), e.Font, e.Bounds,
                    Enabled ? e.ForeColor : System.Drawing.SystemColors.GrayText, TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
            }
        }
    }
}
