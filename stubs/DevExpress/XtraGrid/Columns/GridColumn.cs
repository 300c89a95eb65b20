// Stand-in for DevExpress.XtraGrid.Columns (GridColumn, its options and collection): a column of a grid view, shown when Visible.
using System;
using System.Collections;
using System.ComponentModel;
using DevExpress.Utils;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Columns
{
    public class GridColumn : Component
    {
        string caption = "", fieldName = "";
        bool visible;
        int visibleIndex = -1, width = 75;
        internal ColumnView View;

        public string Name { get; set; } = "";
        public int MinWidth { get; set; } = 20;
        public OptionsColumn OptionsColumn { get; } = new OptionsColumn();
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public AppearanceObject AppearanceCell { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public GridColumnSummaryItem SummaryItem { get; } = new GridColumnSummaryItem();

        public string Caption { get => caption; set { caption = value ?? ""; Changed(); } }
        public string FieldName { get => fieldName; set { fieldName = value ?? ""; Changed(); } }
        /// <summary>
        /// Width is kept as set, even below MinWidth, which DevExpress keeps as the column's lower
        /// bound.
        /// </summary>
        public int Width { get => width; set { width = value; Changed(); } }

        public bool Visible
        {
            get => visible;
            set
            {
                if (visible == value) return;
                visible = value;
                visibleIndex = value ? (View?.Columns.VisibleCount() ?? 1) - 1 : -1;
                Changed();
            }
        }

        public int VisibleIndex
        {
            get => visibleIndex;
            // Only this column's index changes and the others keep theirs, so two columns can
            // share an index and are then ordered by their place in Columns; DevExpress renumbers
            // the other visible columns to keep the indexes consecutive.
            set { visibleIndex = value < 0 ? -1 : value; visible = value >= 0; Changed(); }
        }

        internal string Header => Caption.Length > 0 ? Caption : FieldName;
        protected void Changed() => View?.OnColumnsChanged();
    }

    public class OptionsColumn
    {
        public bool AllowEdit { get; set; } = true;
        public bool ReadOnly { get; set; }
        public bool FixedWidth { get; set; }
        public DefaultBoolean AllowMerge { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean AllowGroup { get; set; } = DefaultBoolean.Default;
    }

    public class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
    }

    public class GridColumnCollection : CollectionBase
    {
        readonly ColumnView view;
        internal GridColumnCollection(ColumnView view) { this.view = view; }

        /// <summary>The column bound to this field, or Nothing.</summary>
        public GridColumn this[string fieldName]
        {
            get { foreach (GridColumn c in List) if (string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)) return c; return null; }
        }

        public int Add(GridColumn column) => List.Add(column);
        public int IndexOf(GridColumn column) => List.IndexOf(column);
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) if (!List.Contains(c)) List.Add(c); }

        internal int VisibleCount() { int n = 0; foreach (GridColumn c in List) if (c.Visible) n++; return n; }

        protected override void OnInsertComplete(int index, object value) { ((GridColumn)value).View = view; view.OnColumnsChanged(); }
        protected override void OnRemoveComplete(int index, object value) { ((GridColumn)value).View = null; view.OnColumnsChanged(); }
        protected override void OnClear() { foreach (GridColumn c in List) c.View = null; }
        protected override void OnClearComplete() => view.OnColumnsChanged();
    }
}
