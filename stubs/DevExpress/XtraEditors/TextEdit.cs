// Stand-in for DevExpress.XtraEditors.TextEdit: a TextBox inside an editor; EditValue is the text, numeric masks take digits only.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class TextEdit : BaseEdit
    {
        public TextEdit() : this(new TextBox(), new RepositoryItemTextEdit())
        {
            Box.TextChanged += (s, e) => SetValueFromUser(Box.Text);
            Box.KeyPress += (s, e) => { if (!e.Handled && !NumericKeyAllowed(e.KeyChar)) e.Handled = true; };
        }

        protected TextEdit(Control inner, RepositoryItemTextEdit properties) : base(inner, properties) { Size = new System.Drawing.Size(100, 20); }

        TextBox Box => (TextBox)Inner;
        public new RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)base.Properties;

        /// <summary>
        /// A Numeric mask only filters keystrokes here, so '.' and '-' get through anywhere;
        /// DevExpress's numeric mask also enforces the number's format.
        /// </summary>
        bool NumericKeyAllowed(char c) =>
            Properties.Mask.MaskType != MaskType.Numeric || char.IsControl(c) || char.IsDigit(c) || c == '.' || c == '-';

        protected override void ShowEditValue() => Inner.Text = EditValue == null || EditValue is DBNull ? "" : Convert.ToString(EditValue);

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            if (Inner is TextBox box)
            {
                box.ReadOnly = Properties.ReadOnly;
                // In DevExpress a MaxLength of 0 means no limit; here it caps input at 32767
                // characters.
                box.MaxLength = Properties.MaxLength > 0 ? Properties.MaxLength : 32767;
                box.PasswordChar = Properties.PasswordChar;
            }
        }

        public void SelectAll() => (Inner as TextBoxBase)?.SelectAll();
    }
}
