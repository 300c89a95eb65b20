// Stand-in for DevExpress.XtraEditors.LookUpEdit: a drop-down list showing DisplayMember of the DataSource rows; EditValue is the ValueMember.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class LookUpEdit : TextEdit
    {
        readonly List<object> values = new List<object>();
        bool rebuilding;

        public LookUpEdit() : base(new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList }, new RepositoryItemLookUpEdit())
        {
            Box.SelectedIndexChanged += (s, e) => { if (!rebuilding) SetValueFromUser(Box.SelectedIndex >= 0 ? values[Box.SelectedIndex] : null); };
        }

        ComboBox Box => (ComboBox)Inner;
        public new RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)base.Properties;

        protected override void ShowEditValue() => Box.SelectedIndex = IndexOfValue(values, EditValue);

        protected override void ApplyProperties()
        {
            base.ApplyProperties();
            Box.Enabled = Properties.Enabled && !Properties.ReadOnly;
            rebuilding = true;
            try { Fill(); } finally { rebuilding = false; }
        }

        void Fill()
        {
            Box.Items.Clear();
            values.Clear();
            IList list = Properties.DataSource == null ? null : ListBindingHelper.GetList(Properties.DataSource) as IList;
            if (list != null)
                foreach (object row in list)
                {
                    values.Add(Field(row, Properties.ValueMember));
                    // Each row shows only its DisplayMember text, and the Columns collection is
                    // not read here, unlike the suite's lookup editor, whose drop-down shows the
                    // listed columns.
                    Box.Items.Add(Convert.ToString(Field(row, Properties.DisplayMember)));
                }
            Box.SelectedIndex = IndexOfValue(values, EditValue);
        }

        static object Field(object row, string member)
        {
            if (row is DataRowView drv) row = drv.Row;
            if (row is DataRow dr) return string.IsNullOrEmpty(member) ? dr[0] : dr.Table.Columns.Contains(member) ? dr[member] : null;
            if (string.IsNullOrEmpty(member)) return row;
            return TypeDescriptor.GetProperties(row)[member]?.GetValue(row);
        }
    }
}
