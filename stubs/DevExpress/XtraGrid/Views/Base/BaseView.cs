// Stand-in for DevExpress.XtraGrid.Views.Base (BaseView, ColumnView, ScrollVisibility): a view's columns and the row values read back from its grid.
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public enum ScrollVisibility { Never, Always, Auto }

    public class BaseView : Component, ISupportInitialize
    {
        GridControl gridControl;
        public string Name { get; set; } = "";

        public GridControl GridControl
        {
            get => gridControl;
            set { if (gridControl == value) return; gridControl = value; value?.ViewCollection.Add(this); }
        }

        public virtual void BeginInit() { }
        public virtual void EndInit() { }
    }

    public class ColumnView : BaseView
    {
        public ColumnView() { Columns = new GridColumnCollection(this); }

        public GridColumnCollection Columns { get; }
        public ColumnViewOptionsBehavior OptionsBehavior { get; } = new ColumnViewOptionsBehavior();

        internal void OnColumnsChanged() => GridControl?.OnViewChanged(this);

        /// <summary>The columns the grid shows, left to right.</summary>
        internal virtual GridColumn[] ShownColumns()
        {
            var list = new ArrayList();
            foreach (GridColumn c in Columns) if (c.Visible) list.Add(c);
            var shown = (GridColumn[])list.ToArray(typeof(GridColumn));
            var keys = Array.ConvertAll(shown, c => c.VisibleIndex * 10000 + Columns.IndexOf(c));
            Array.Sort(keys, shown);
            return shown;
        }

        internal virtual string HeaderText(GridColumn column) => column.Header;

        public int FocusedRowHandle
        {
            get => GridControl == null ? GridControl.InvalidRowHandle : GridControl.FocusedRow(this);
            set => GridControl?.FocusRow(this, value);
        }

        public object GetRowCellValue(int rowHandle, GridColumn column) => GetRowCellValue(rowHandle, column?.FieldName);

        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            object item = GridControl?.RowItem(this, rowHandle);
            if (item == null || fieldName == null) return null;
            if (item is DataRowView drv) item = drv.Row;
            if (item is DataRow row) return row.Table.Columns.Contains(fieldName) ? row[fieldName] : null;
            return TypeDescriptor.GetProperties(item)[fieldName]?.GetValue(item);
        }
    }

    public class ColumnViewOptionsBehavior
    {
        bool editable = true;
        internal event EventHandler Changed;
        public bool Editable { get => editable; set { editable = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public bool AutoExpandAllGroups { get; set; }
        public bool UseNewCustomFilterDialog { get; set; }
    }
}
