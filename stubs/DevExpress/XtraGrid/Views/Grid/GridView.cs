// Stand-in for DevExpress.XtraGrid.Views.Grid.GridView: view settings; the group panel text is shown above the rows.
using System.Drawing;
using DevExpress.Utils;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraGrid.Views.Grid
{
    public enum GroupFooterShowMode { Hidden, VisibleIfExpanded, VisibleAlways }

    public class GridView : ColumnView
    {
        string groupPanelText = "";

        public GridView() { OptionsBehavior.Changed += (s, e) => OnColumnsChanged(); }

        public string GroupPanelText { get => groupPanelText; set { groupPanelText = value ?? ""; OnColumnsChanged(); } }
        /// <summary>
        /// Of this view's settings only GroupPanelText, OptionsView.ShowGroupPanel and
        /// OptionsBehavior.Editable change the grid that is shown; the rest are only stored, where
        /// DevExpress applies them.
        /// </summary>
        public GroupFooterShowMode GroupFooterShowMode { get; set; }
        public int GroupRowHeight { get; set; }
        public ScrollVisibility HorzScrollVisibility { get; set; } = ScrollVisibility.Auto;
        public Rectangle CustomizationFormBounds { get; set; }
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridOptionsView OptionsView { get; } = new GridOptionsView();
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridGroupSummaryItemCollection GroupSummary { get; } = new GridGroupSummaryItemCollection();
    }

    public class GridViewAppearances
    {
        public AppearanceObject Row { get; } = new AppearanceObject();
        public AppearanceObject GroupPanel { get; } = new AppearanceObject();
        public AppearanceObject BandPanel { get; } = new AppearanceObject();
    }

    public class GridOptionsView
    {
        public bool AllowCellMerge { get; set; }
        public bool ShowFooter { get; set; }
        public bool ShowGroupPanel { get; set; } = true;
        public bool ShowGroupedColumns { get; set; }
    }

    public class GridOptionsCustomization
    {
        public bool AllowChangeColumnParent { get; set; }
        public bool AllowColumnMoving { get; set; } = true;
        public bool AllowColumnResizing { get; set; } = true;
        public bool AllowRowSizing { get; set; }
    }

    public class GridOptionsDetail
    {
        public bool AutoZoomDetail { get; set; }
    }
}
