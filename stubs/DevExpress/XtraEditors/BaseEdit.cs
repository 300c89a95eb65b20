// Stand-in for DevExpress.XtraEditors.BaseEdit: a plain control holding one inner WinForms control, with EditValue/EditValueChanged.
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public abstract class BaseEdit : Control
    {
        object editValue;
        readonly Control inner;
        readonly RepositoryItem properties;

        protected BaseEdit(Control inner, RepositoryItem properties)
        {
            this.inner = inner;
            this.properties = properties;
            properties.PropertiesChanged += (s, e) => ApplyProperties();
            if (inner == null) return;
            SetStyle(ControlStyles.Selectable, false); // Tab and Shift+Tab go to the inner control, not to this one.
            inner.Dock = DockStyle.Fill;
            Controls.Add(inner);
            inner.KeyPress += (s, e) => OnKeyPress(e);
            inner.KeyDown += (s, e) => { OnKeyDown(e); if (!e.Handled && e.KeyCode == Keys.Enter && EnterMoveNextControl) { e.SuppressKeyPress = true; MoveNext(); } };
            inner.KeyUp += (s, e) => OnKeyUp(e);
            inner.GotFocus += (s, e) => base.OnGotFocus(e);
            inner.LostFocus += (s, e) => base.OnLostFocus(e);
            inner.Click += (s, e) => OnClick(e);
            inner.DoubleClick += (s, e) => OnDoubleClick(e);
            inner.TextChanged += (s, e) => OnTextChanged(e);
        }

        protected Control Inner => inner;
        protected bool Updating { get; private set; }
        public RepositoryItem Properties => properties;
        public event EventHandler EditValueChanged;
        public bool EnterMoveNextControl { get; set; }
        /// <summary>
        /// The tooltip text and icon kind are only stored and never shown here, unlike the suite's
        /// editors, which show the tooltip when the pointer rests on the editor.
        /// </summary>
        public string ToolTip { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }

        [Bindable(true)]
        public virtual object EditValue
        {
            get => editValue;
            set
            {
                if (Equals(editValue, value)) return;
                editValue = value;
                Updating = true;
                try { ShowEditValue(); } finally { Updating = false; }
                OnEditValueChanged();
            }
        }

        /// <summary>Called when the user changes the inner control: stores the new value and raises EditValueChanged.</summary>
        protected void SetValueFromUser(object value)
        {
            if (Updating || Equals(editValue, value)) return;
            editValue = value;
            OnEditValueChanged();
        }

        /// <summary>The index of the item equal to the value or showing as the same text; -1 for none or a null value.</summary>
        protected static int IndexOfValue(IList items, object value)
        {
            if (value == null || value is DBNull) return -1;
            string s = Convert.ToString(value);
            for (int i = 0; i < items.Count; i++)
                if (Equals(items[i], value) || Convert.ToString(items[i]) == s) return i;
            return -1;
        }

        protected virtual void OnEditValueChanged() { if (!properties.IsLoading) EditValueChanged?.Invoke(this, EventArgs.Empty); }
        protected abstract void ShowEditValue();

        protected virtual void ApplyProperties()
        {
            if (inner == null) return;
            var a = properties.Appearance;
            if (a.Options.UseForeColor) inner.ForeColor = a.ForeColor;
            if (a.Options.UseBackColor) inner.BackColor = a.BackColor;
            if (a.Options.UseFont && a.Font != null) inner.Font = a.Font;
            inner.Enabled = properties.Enabled;
        }

        public override string Text { get => inner != null ? inner.Text : base.Text; set { if (inner != null) inner.Text = value; else base.Text = value; } }

        protected override void OnGotFocus(EventArgs e)
        {
            if (inner != null && inner.CanFocus) inner.Focus(); else base.OnGotFocus(e);
        }

        // Focus held by this control itself only passes on to the inner one: LostFocus is the inner control's.
        protected override void OnLostFocus(EventArgs e) { if (inner == null) base.OnLostFocus(e); }

        void MoveNext() => Parent?.SelectNextControl(this, true, true, true, true);

        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); ApplyProperties(); }
    }
}
