// Stand-in for DevExpress.XtraGrid.GridControl's printing: ShowPreview and ExportToExcel through the printing system (003).
using System;
using System.Collections.Generic;
using System.Drawing;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.BandedGrid;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        const float RowHeight = 20;

        public void ShowPreview() => CreatePrintingSystem().PreviewForm.Show();

        public void ExportToExcel(string path) => CreatePrintingSystem().ExportToXls(path);

        /// <summary>A document of the shown columns: band captions above the column captions, then a row per record.</summary>
        PrintingSystem CreatePrintingSystem()
        {
            var ps = new PrintingSystem();
            var link = new Link(ps);
            link.CreateDetailArea += (s, e) => DrawGrid(e.Graph);
            link.CreateDocument();
            return ps;
        }

        void DrawGrid(BrickGraphics g)
        {
            var view = mainView as ColumnView;
            if (view == null) return;
            GridColumn[] columns = view.ShownColumns();
            float total = 0;
            foreach (var c in columns) total += Math.Max(c.Width, 20);
            float scale = Math.Min(1f, g.ClientPageSize.Width / Math.Max(total, 1));
            var left = new Dictionary<GridColumn, float>();
            float x = 0;
            foreach (var c in columns) { left[c] = x; x += Math.Max(c.Width, 20) * scale; }
            var bands = (view as BandedGridView)?.Bands;
            int depth = bands == null ? 0 : Depth(bands);
            if (bands != null)
                foreach (GridBand b in bands) DrawBand(g, b, 0, depth, columns, left, scale);
            foreach (var c in columns)
                g.DrawString(bands == null ? view.HeaderText(c) : c.Header, Color.Black, new RectangleF(left[c], depth * RowHeight, Math.Max(c.Width, 20) * scale, RowHeight), BorderSide.All);
            // Rows come in the DataSource's order, as Convert.ToString gives them, so the grid's
            // sorting and each column's DisplayFormat are not applied; DevExpress prints the rows
            // as the view shows them, formatted.
            int count = Rows?.Count ?? 0;
            for (int r = 0; r < count; r++)
                foreach (var c in columns)
                    g.DrawString(Convert.ToString(view.GetRowCellValue(r, c)), Color.Black,
                        new RectangleF(left[c], (depth + 1 + r) * RowHeight, Math.Max(c.Width, 20) * scale, RowHeight), BorderSide.All);
        }

        static int Depth(GridBandCollection bands)
        {
            int depth = 0;
            foreach (GridBand b in bands) depth = Math.Max(depth, 1 + Depth(b.Children));
            return depth;
        }

        /// <summary>Draws a band's caption over the span of its shown columns; a band without children reaches down to the column captions.</summary>
        static void DrawBand(BrickGraphics g, GridBand band, int level, int depth, GridColumn[] columns, Dictionary<GridColumn, float> left, float scale)
        {
            float from = float.MaxValue, to = float.MinValue;
            foreach (var c in columns)
                for (var b = (c as BandedGridColumn)?.OwnerBand; b != null; b = b.ParentBand)
                    if (b == band) { from = Math.Min(from, left[c]); to = Math.Max(to, left[c] + Math.Max(c.Width, 20) * scale); }
            if (from > to) return;
            int rows = band.Children.Count == 0 ? depth - level : 1;
            g.DrawString(band.Caption, Color.Black, new RectangleF(from, level * RowHeight, to - from, rows * RowHeight), BorderSide.All);
            foreach (GridBand child in band.Children) DrawBand(g, child, level + 1, depth, columns, left, scale);
        }
    }
}
