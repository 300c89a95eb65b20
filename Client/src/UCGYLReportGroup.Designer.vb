<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReportGroup
    Inherits UCGYLReportBase

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents HY_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HA_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHQ_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GF_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TotalArea_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColumnID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents QS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Percent_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.QS_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ColumnID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.TotalArea_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HY_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GS_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HA_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHQ_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GF_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.Percent_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(664, 352)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand5, Me.GridBand6})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.HY_Column, Me.GS_Column, Me.BC_Column, Me.HA_Column, Me.BHQ_Column, Me.GF_Column, Me.TotalArea_Column, Me.ColumnID, Me.DL_Column, Me.QS_Column, Me.Area_Column, Me.OTHER_Column, Me.Percent_Column})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.BandedGridView1.GroupPanelText = "实验"
        Me.BandedGridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "HY_Column", Me.HY_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GS_Column", Me.GS_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BC_Column", Me.BC_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "HA_Column", Me.HA_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BHQ_Column", Me.BHQ_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GF_Column", Me.GF_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "OTHER_Column", Me.OTHER_Column, "{0}"), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Count, "QS_Column", Nothing, "")})
        Me.BandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.BandedGridView1.OptionsBehavior.UseNewCustomFilterDialog = True
        Me.BandedGridView1.OptionsCustomization.AllowChangeColumnParent = True
        Me.BandedGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BandedGridView1.OptionsCustomization.AllowRowSizing = True
        Me.BandedGridView1.OptionsDetail.AutoZoomDetail = True
        Me.BandedGridView1.OptionsView.AllowCellMerge = True
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "权属"
        Me.GridBand1.Columns.Add(Me.QS_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 50
        '
        'QS_Column
        '
        Me.QS_Column.Caption = "甲"
        Me.QS_Column.FieldName = "QS_Column"
        Me.QS_Column.MinWidth = 50
        Me.QS_Column.Name = "QS_Column"
        Me.QS_Column.OptionsColumn.AllowEdit = False
        Me.QS_Column.Visible = True
        Me.QS_Column.Width = 50
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "地类"
        Me.GridBand2.Columns.Add(Me.DL_Column)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 75
        '
        'DL_Column
        '
        Me.DL_Column.Caption = "乙"
        Me.DL_Column.FieldName = "DL_Column"
        Me.DL_Column.Name = "DL_Column"
        Me.DL_Column.OptionsColumn.AllowEdit = False
        Me.DL_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.DL_Column.OptionsColumn.FixedWidth = True
        Me.DL_Column.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "行次"
        Me.GridBand3.Columns.Add(Me.ColumnID)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 50
        '
        'ColumnID
        '
        Me.ColumnID.Caption = "丙"
        Me.ColumnID.FieldName = "ColumnID"
        Me.ColumnID.MinWidth = 50
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.OptionsColumn.AllowEdit = False
        Me.ColumnID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.ColumnID.SummaryItem.DisplayFormat = "{0}"
        Me.ColumnID.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.ColumnID.Visible = True
        Me.ColumnID.Width = 50
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "林地总面积"
        Me.GridBand4.Columns.Add(Me.TotalArea_Column)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 80
        '
        'TotalArea_Column
        '
        Me.TotalArea_Column.Caption = "1"
        Me.TotalArea_Column.FieldName = "TotalArea_Column"
        Me.TotalArea_Column.Name = "TotalArea_Column"
        Me.TotalArea_Column.OptionsColumn.AllowEdit = False
        Me.TotalArea_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.TotalArea_Column.OptionsColumn.FixedWidth = True
        Me.TotalArea_Column.SummaryItem.DisplayFormat = "{0}"
        Me.TotalArea_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.TotalArea_Column.Visible = True
        Me.TotalArea_Column.Width = 80
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "公益林"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8, Me.GridBand9, Me.GridBand10, Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand14})
        Me.GridBand5.MinWidth = 20
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 422
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "合计"
        Me.GridBand7.Columns.Add(Me.Area_Column)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 54
        '
        'Area_Column
        '
        Me.Area_Column.Caption = "2"
        Me.Area_Column.FieldName = "Area_Column"
        Me.Area_Column.MinWidth = 50
        Me.Area_Column.Name = "Area_Column"
        Me.Area_Column.OptionsColumn.AllowEdit = False
        Me.Area_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.Area_Column.SummaryItem.DisplayFormat = "{0}"
        Me.Area_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.Area_Column.Visible = True
        Me.Area_Column.Width = 54
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "水源涵养林"
        Me.GridBand8.Columns.Add(Me.HY_Column)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 50
        '
        'HY_Column
        '
        Me.HY_Column.Caption = "3"
        Me.HY_Column.FieldName = "HY_Column"
        Me.HY_Column.MinWidth = 50
        Me.HY_Column.Name = "HY_Column"
        Me.HY_Column.OptionsColumn.AllowEdit = False
        Me.HY_Column.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.HY_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.HY_Column.SummaryItem.DisplayFormat = "{0}"
        Me.HY_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.HY_Column.Visible = True
        Me.HY_Column.Width = 50
        '
        'GridBand9
        '
        Me.GridBand9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand9.Caption = "防风固沙林"
        Me.GridBand9.Columns.Add(Me.GS_Column)
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 50
        '
        'GS_Column
        '
        Me.GS_Column.Caption = "4"
        Me.GS_Column.FieldName = "GS_Column"
        Me.GS_Column.MinWidth = 50
        Me.GS_Column.Name = "GS_Column"
        Me.GS_Column.OptionsColumn.AllowEdit = False
        Me.GS_Column.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.GS_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GS_Column.SummaryItem.DisplayFormat = "{0}"
        Me.GS_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GS_Column.Visible = True
        Me.GS_Column.Width = 50
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "水土保持林"
        Me.GridBand10.Columns.Add(Me.BC_Column)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 50
        '
        'BC_Column
        '
        Me.BC_Column.Caption = "5"
        Me.BC_Column.FieldName = "BC_Column"
        Me.BC_Column.MinWidth = 50
        Me.BC_Column.Name = "BC_Column"
        Me.BC_Column.OptionsColumn.AllowEdit = False
        Me.BC_Column.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.BC_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.BC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BC_Column.Visible = True
        Me.BC_Column.Width = 50
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "护岸林"
        Me.GridBand11.Columns.Add(Me.HA_Column)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 52
        '
        'HA_Column
        '
        Me.HA_Column.Caption = "6"
        Me.HA_Column.FieldName = "HA_Column"
        Me.HA_Column.MinWidth = 50
        Me.HA_Column.Name = "HA_Column"
        Me.HA_Column.OptionsColumn.AllowEdit = False
        Me.HA_Column.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.True
        Me.HA_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.HA_Column.SummaryItem.DisplayFormat = "{0}"
        Me.HA_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.HA_Column.Visible = True
        Me.HA_Column.Width = 52
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "自然保护区林"
        Me.GridBand12.Columns.Add(Me.BHQ_Column)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 56
        '
        'BHQ_Column
        '
        Me.BHQ_Column.Caption = "7"
        Me.BHQ_Column.FieldName = "BHQ_Column"
        Me.BHQ_Column.MinWidth = 50
        Me.BHQ_Column.Name = "BHQ_Column"
        Me.BHQ_Column.OptionsColumn.AllowEdit = False
        Me.BHQ_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.BHQ_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BHQ_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BHQ_Column.Visible = True
        Me.BHQ_Column.Width = 56
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "国防林"
        Me.GridBand13.Columns.Add(Me.GF_Column)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 60
        '
        'GF_Column
        '
        Me.GF_Column.Caption = "8"
        Me.GF_Column.FieldName = "GF_Column"
        Me.GF_Column.MinWidth = 50
        Me.GF_Column.Name = "GF_Column"
        Me.GF_Column.OptionsColumn.AllowEdit = False
        Me.GF_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GF_Column.SummaryItem.DisplayFormat = "{0}"
        Me.GF_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GF_Column.Visible = True
        Me.GF_Column.Width = 60
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "其他"
        Me.GridBand14.Columns.Add(Me.OTHER_Column)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 50
        '
        'OTHER_Column
        '
        Me.OTHER_Column.Caption = "9"
        Me.OTHER_Column.FieldName = "OTHER_Column"
        Me.OTHER_Column.MinWidth = 50
        Me.OTHER_Column.Name = "OTHER_Column"
        Me.OTHER_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.OTHER_Column.SummaryItem.DisplayFormat = "{0}"
        Me.OTHER_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.OTHER_Column.Visible = True
        Me.OTHER_Column.Width = 50
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "公益林占林地面积％"
        Me.GridBand6.Columns.Add(Me.Percent_Column)
        Me.GridBand6.MinWidth = 120
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 120
        '
        'Percent_Column
        '
        Me.Percent_Column.Caption = "10"
        Me.Percent_Column.FieldName = "Percent_Column"
        Me.Percent_Column.MinWidth = 50
        Me.Percent_Column.Name = "Percent_Column"
        Me.Percent_Column.OptionsColumn.AllowEdit = False
        Me.Percent_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.Percent_Column.SummaryItem.DisplayFormat = "{0}"
        Me.Percent_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
        Me.Percent_Column.Visible = True
        Me.Percent_Column.Width = 120
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'GridBand16
        '
        Me.GridBand16.Caption = "gridBand1"
        Me.GridBand16.Name = "GridBand16"
        '
        'GridBand15
        '
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "公益林占地面积％"
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 45
        '
        'UCGYLReportGroup
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportGroup"
        Me.Size = New System.Drawing.Size(664, 352)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
