// Stand-in for DevExpress.XtraGrid.Views.BandedGrid (BandedGridView, AdvBandedGridView, GridBand, BandedGridColumn): band captions head their columns.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public class BandedGridColumn : GridColumn
    {
        internal GridBand OwnerBand { get; set; }
    }

    public class GridBand : Component
    {
        public GridBand() { Children = new GridBandCollection(this); Columns = new GridBandColumnCollection(this); }
        public string Name { get; set; } = "";
        public string Caption { get; set; } = "";
        public int Width { get; set; }
        public int MinWidth { get; set; }
        public int RowCount { get; set; } = 1;
        public StringAlignment ImageAlignment { get; set; }
        public AppearanceObject AppearanceHeader { get; } = new AppearanceObject();
        internal GridBand ParentBand { get; set; }
        public GridBandCollection Children { get; }
        public GridBandColumnCollection Columns { get; }
    }

    public class GridBandColumnCollection : CollectionBase
    {
        readonly GridBand band;
        internal GridBandColumnCollection(GridBand band) { this.band = band; }
        public int Add(BandedGridColumn column) => List.Add(column);
        protected override void OnInsertComplete(int index, object value) => ((BandedGridColumn)value).OwnerBand = band;
    }

    public class GridBandCollection : CollectionBase
    {
        readonly GridBand parent;
        internal GridBandCollection(GridBand parent) { this.parent = parent; }
        public void AddRange(GridBand[] bands) { foreach (var b in bands) List.Add(b); }
        protected override void OnInsertComplete(int index, object value) => ((GridBand)value).ParentBand = parent;
    }

    public class BandedGridView : GridView
    {
        public GridBandCollection Bands { get; } = new GridBandCollection(null);

        /// <summary>Visible band columns, band by band (depth first), in each band's order.</summary>
        internal override GridColumn[] ShownColumns()
        {
            var shown = new List<GridColumn>();
            foreach (GridBand b in Bands) Collect(b, shown);
            return shown.ToArray();
        }

        void Collect(GridBand band, List<GridColumn> shown)
        {
            foreach (BandedGridColumn c in band.Columns) if (c.Visible && Columns.IndexOf(c) >= 0) shown.Add(c);
            foreach (GridBand child in band.Children) Collect(child, shown);
        }

        /// <summary>
        /// Each column's header carries its band captions, outermost first, joined by line breaks,
        /// because DataGridView has no band row: column Qty in band Order under band Sales reads
        /// Sales, Order, Qty on three lines; DevExpress draws each band once above its columns.
        /// </summary>
        internal override string HeaderText(GridColumn column)
        {
            var parts = new List<string> { column.Header };
            for (var b = (column as BandedGridColumn)?.OwnerBand; b != null; b = b.ParentBand)
                if (b.Caption.Trim().Length > 0 && b.Caption != column.Caption) parts.Insert(0, b.Caption);
            return string.Join("\n", parts);
        }
    }

    public class AdvBandedGridView : BandedGridView { }
}
