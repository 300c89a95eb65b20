// Stand-in for DevExpress.XtraGrid.GridControl: a DataGridView showing the DataSource's rows in the main view's visible columns.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    public partial class GridControl : Control, ISupportInitialize, INavigatableControl
    {
        internal const int InvalidRowHandle = int.MinValue;
        readonly DataGridView grid = new DataGridView
        {
            Dock = DockStyle.Fill, AutoGenerateColumns = false, AllowUserToAddRows = false, AllowUserToDeleteRows = false,
            SelectionMode = DataGridViewSelectionMode.FullRowSelect, MultiSelect = false, RowHeadersWidth = 24,
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize,
        };
        readonly Label groupPanel = new Label { Dock = DockStyle.Top, Height = 22, TextAlign = ContentAlignment.MiddleLeft, Visible = false };
        object dataSource;
        BaseView mainView;
        int initCount;
        bool refreshing;

        public GridControl()
        {
            ViewCollection = new ViewRepositoryCollection(this);
            grid.ColumnHeadersDefaultCellStyle.WrapMode = DataGridViewTriState.True;
            Controls.Add(grid);
            Controls.Add(groupPanel);
            grid.DoubleClick += (s, e) => OnDoubleClick(e);
            grid.Click += (s, e) => OnClick(e);
            grid.KeyDown += (s, e) => OnKeyDown(e);
        }

        public ViewRepositoryCollection ViewCollection { get; }
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public GridControlNavigator EmbeddedNavigator { get; } = new GridControlNavigator();

        public object DataSource { get => dataSource; set { dataSource = value; RefreshView(true); } }

        public BaseView MainView
        {
            get => mainView;
            set { mainView = value; if (value != null) value.GridControl = this; RefreshView(); }
        }

        public void BeginInit() => initCount++;
        public void EndInit() { if (--initCount <= 0) { initCount = 0; RefreshView(); } }

        internal void OnViewChanged(BaseView view) { if (view == mainView) RefreshView(); }

        /// <summary>Rebuilds the shown columns from the main view and binds the rows; a newly assigned source makes the columns of a view that has none.</summary>
        void RefreshView(bool newSource = false)
        {
            if (initCount > 0 || refreshing) return;
            refreshing = true;
            try
            {
                var view = mainView as ColumnView;
                var gridView = view as GridView;
                // The group panel is only a caption: no column can be dragged onto it and rows are
                // never grouped, unlike in DevExpress.
                groupPanel.Text = gridView == null ? "" : gridView.GroupPanelText.Length > 0 ? gridView.GroupPanelText
                    : Localization.GridLocalizer.GetString(Localization.GridStringId.GridGroupPanelText);
                groupPanel.Visible = gridView != null && gridView.OptionsView.ShowGroupPanel && groupPanel.Text.Length > 0;
                // Every refresh unbinds and rebinds the source, so the current row and scroll
                // position go back to the start; DevExpress keeps the focused row when columns
                // change.
                grid.DataSource = null;
                grid.Columns.Clear();
                if (view == null) return;
                if (newSource && view.Columns.Count == 0 && dataSource != null)
                    foreach (PropertyDescriptor p in ListBindingHelper.GetListItemProperties(dataSource))
                        view.Columns.Add(new GridColumn { FieldName = p.Name, Caption = p.Name, Name = "col" + p.Name, Visible = true });
                // All columns become text box columns, whatever the data type or repository
                // editor; DevExpress gives each column an editor, such as a check box for Boolean
                // values.
                foreach (var c in view.ShownColumns())
                    grid.Columns.Add(new DataGridViewTextBoxColumn
                    {
                        DataPropertyName = c.FieldName, HeaderText = view.HeaderText(c), Width = Math.Max(c.Width, 20), Tag = c,
                        ReadOnly = !c.OptionsColumn.AllowEdit || c.OptionsColumn.ReadOnly,
                    });
                grid.ReadOnly = !view.OptionsBehavior.Editable;
                grid.DataSource = dataSource;
                // Mono's AutoSize mode sizes the headers for one line: room for the band captions above and one wrapped line.
                int lines = 1; foreach (DataGridViewColumn c in grid.Columns) lines = Math.Max(lines, c.HeaderText.Split('\n').Length);
                if (lines > 1) grid.ColumnHeadersHeight = (lines + 1) * grid.Font.Height + 6;
            }
            finally { refreshing = false; }
        }

        IList Rows => dataSource == null ? null : ListBindingHelper.GetList(dataSource) as IList;

        internal object RowItem(ColumnView view, int rowHandle)
        {
            if (view != mainView || rowHandle < 0) return null;
            if (rowHandle < grid.Rows.Count) return grid.Rows[rowHandle].DataBoundItem;
            var rows = Rows;
            return rows != null && rowHandle < rows.Count ? rows[rowHandle] : null;
        }

        internal int FocusedRow(ColumnView view)
        {
            if (view != mainView) return InvalidRowHandle;
            if (grid.CurrentCell != null) return grid.CurrentCell.RowIndex;
            return grid.Rows.Count > 0 || (Rows?.Count ?? 0) > 0 ? 0 : InvalidRowHandle;
        }

        internal void FocusRow(ColumnView view, int rowHandle)
        {
            if (view != mainView || rowHandle < 0 || rowHandle >= grid.Rows.Count) return;
            foreach (DataGridViewCell cell in grid.Rows[rowHandle].Cells)
                if (cell.Visible) { grid.CurrentCell = cell; return; }
        }

        int INavigatableControl.Position
        {
            get => Math.Max(0, FocusedRow(mainView as ColumnView));
            set => FocusRow(mainView as ColumnView, value);
        }

        int INavigatableControl.RecordCount => grid.Rows.Count;
    }

    /// <summary>The grid's embedded record navigator: settings only.</summary>
    public class GridControlNavigator
    {
        public string Name { get; set; } = "";
        public AppearanceObject Appearance { get; } = new AppearanceObject();
    }

    public class ViewRepositoryCollection : CollectionBase
    {
        readonly GridControl grid;
        internal ViewRepositoryCollection(GridControl grid) { this.grid = grid; }
        public void Add(BaseView view) { if (!List.Contains(view)) { List.Add(view); view.GridControl = grid; } }
        public void AddRange(BaseView[] views) { foreach (var v in views) Add(v); }
    }
}
