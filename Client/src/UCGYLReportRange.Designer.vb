Partial Class UCGYLReportRange
    Inherits UCGYLReportBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents STQWMC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents STQWMS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ColumnID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents AllArea_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents STQWcodeID_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DWID_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents SSQW_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.STQWcodeID_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SSQW_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ColumnID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.STQWMC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.STQWMS_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DWID_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.AllArea_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(616, 360)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand16, Me.GridBand3, Me.GridBand4, Me.GridBand5})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.STQWcodeID_Column, Me.SSQW_Column, Me.STQWMC_Column, Me.STQWMS_Column, Me.ColumnID, Me.YLD_Column, Me.SLD_Column, Me.GMLD_Column, Me.GCD_Column, Me.WCLD_Column, Me.YL_Column, Me.MPD_Column, Me.AllArea_Column, Me.DWID_Column})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.AllowCellMerge = True
        Me.BandedGridView1.OptionsView.ShowFooter = True
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "生态区位"
        Me.GridBand1.Columns.Add(Me.STQWcodeID_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 130
        '
        'STQWcodeID_Column
        '
        Me.STQWcodeID_Column.Caption = "甲"
        Me.STQWcodeID_Column.FieldName = "STQWcodeID_Column"
        Me.STQWcodeID_Column.Name = "STQWcodeID_Column"
        Me.STQWcodeID_Column.OptionsColumn.AllowEdit = False
        Me.STQWcodeID_Column.OptionsColumn.FixedWidth = True
        Me.STQWcodeID_Column.SummaryItem.DisplayFormat = "合计"
        Me.STQWcodeID_Column.SummaryItem.FieldName = "STQW"
        Me.STQWcodeID_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.STQWcodeID_Column.Visible = True
        Me.STQWcodeID_Column.Width = 130
        '
        'GridBand16
        '
        Me.GridBand16.Caption = "所属区位"
        Me.GridBand16.Columns.Add(Me.SSQW_Column)
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 43
        '
        'SSQW_Column
        '
        Me.SSQW_Column.Caption = "丙"
        Me.SSQW_Column.FieldName = "SSQW_Column"
        Me.SSQW_Column.MinWidth = 10
        Me.SSQW_Column.Name = "SSQW_Column"
        Me.SSQW_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.SSQW_Column.Visible = True
        Me.SSQW_Column.Width = 43
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "行次"
        Me.GridBand2.Columns.Add(Me.ColumnID)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 26
        '
        'ColumnID
        '
        Me.ColumnID.Caption = "乙"
        Me.ColumnID.FieldName = "columnID"
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.OptionsColumn.AllowEdit = False
        Me.ColumnID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ColumnID.Visible = True
        Me.ColumnID.Width = 26
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "名称"
        Me.GridBand3.Columns.Add(Me.STQWMC_Column)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 26
        '
        'STQWMC_Column
        '
        Me.STQWMC_Column.Caption = "1"
        Me.STQWMC_Column.FieldName = "STQWMC"
        Me.STQWMC_Column.Name = "STQWMC_Column"
        Me.STQWMC_Column.OptionsColumn.AllowEdit = False
        Me.STQWMC_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.STQWMC_Column.Visible = True
        Me.STQWMC_Column.Width = 26
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "区域范围"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6, Me.GridBand7})
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 86
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "范围"
        Me.GridBand6.Columns.Add(Me.STQWMS_Column)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 26
        '
        'STQWMS_Column
        '
        Me.STQWMS_Column.Caption = "2"
        Me.STQWMS_Column.FieldName = "STQWMS"
        Me.STQWMS_Column.Name = "STQWMS_Column"
        Me.STQWMS_Column.OptionsColumn.AllowEdit = False
        Me.STQWMS_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.STQWMS_Column.Visible = True
        Me.STQWMS_Column.Width = 26
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "计量单位"
        Me.GridBand7.Columns.Add(Me.DWID_Column)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 60
        '
        'DWID_Column
        '
        Me.DWID_Column.Caption = "3"
        Me.DWID_Column.FieldName = "DWID_Column"
        Me.DWID_Column.Name = "DWID_Column"
        Me.DWID_Column.OptionsColumn.AllowEdit = False
        Me.DWID_Column.OptionsColumn.FixedWidth = True
        Me.DWID_Column.Visible = True
        Me.DWID_Column.Width = 60
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "重点公益林面积"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand8, Me.GridBand9, Me.GridBand10, Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand14, Me.GridBand15})
        Me.GridBand5.MinWidth = 20
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 289
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "合计"
        Me.GridBand8.Columns.Add(Me.AllArea_Column)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 35
        '
        'AllArea_Column
        '
        Me.AllArea_Column.Caption = "4"
        Me.AllArea_Column.FieldName = "AllArea_Column"
        Me.AllArea_Column.Name = "AllArea_Column"
        Me.AllArea_Column.OptionsColumn.AllowEdit = False
        Me.AllArea_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.AllArea_Column.SummaryItem.DisplayFormat = "{0}"
        Me.AllArea_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.AllArea_Column.Visible = True
        Me.AllArea_Column.Width = 35
        '
        'GridBand9
        '
        Me.GridBand9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand9.Caption = "有林地"
        Me.GridBand9.Columns.Add(Me.YLD_Column)
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 35
        '
        'YLD_Column
        '
        Me.YLD_Column.Caption = "5"
        Me.YLD_Column.FieldName = "YLD_Column"
        Me.YLD_Column.Name = "YLD_Column"
        Me.YLD_Column.OptionsColumn.AllowEdit = False
        Me.YLD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.YLD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.YLD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.YLD_Column.Visible = True
        Me.YLD_Column.Width = 35
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "疏林地"
        Me.GridBand10.Columns.Add(Me.SLD_Column)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 35
        '
        'SLD_Column
        '
        Me.SLD_Column.Caption = "6"
        Me.SLD_Column.FieldName = "SLD_Column"
        Me.SLD_Column.Name = "SLD_Column"
        Me.SLD_Column.OptionsColumn.AllowEdit = False
        Me.SLD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.SLD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.SLD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.SLD_Column.Visible = True
        Me.SLD_Column.Width = 35
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "灌木林地"
        Me.GridBand11.Columns.Add(Me.GMLD_Column)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 35
        '
        'GMLD_Column
        '
        Me.GMLD_Column.Caption = "7"
        Me.GMLD_Column.FieldName = "GMLD_Column"
        Me.GMLD_Column.Name = "GMLD_Column"
        Me.GMLD_Column.OptionsColumn.AllowEdit = False
        Me.GMLD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GMLD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.GMLD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GMLD_Column.Visible = True
        Me.GMLD_Column.Width = 35
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "灌丛地"
        Me.GridBand12.Columns.Add(Me.GCD_Column)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 35
        '
        'GCD_Column
        '
        Me.GCD_Column.Caption = "8"
        Me.GCD_Column.FieldName = "GCD_Column"
        Me.GCD_Column.Name = "GCD_Column"
        Me.GCD_Column.OptionsColumn.AllowEdit = False
        Me.GCD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GCD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.GCD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.GCD_Column.Visible = True
        Me.GCD_Column.Width = 35
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "未成林地"
        Me.GridBand13.Columns.Add(Me.WCLD_Column)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 35
        '
        'WCLD_Column
        '
        Me.WCLD_Column.Caption = "9"
        Me.WCLD_Column.FieldName = "WCLD_Column"
        Me.WCLD_Column.Name = "WCLD_Column"
        Me.WCLD_Column.OptionsColumn.AllowEdit = False
        Me.WCLD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.WCLD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.WCLD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.WCLD_Column.Visible = True
        Me.WCLD_Column.Width = 35
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "宜林地"
        Me.GridBand14.Columns.Add(Me.YL_Column)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 35
        '
        'YL_Column
        '
        Me.YL_Column.Caption = "10"
        Me.YL_Column.FieldName = "YL_Column"
        Me.YL_Column.Name = "YL_Column"
        Me.YL_Column.OptionsColumn.AllowEdit = False
        Me.YL_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.YL_Column.SummaryItem.DisplayFormat = "{0}"
        Me.YL_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.YL_Column.Visible = True
        Me.YL_Column.Width = 35
        '
        'GridBand15
        '
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "苗圃地"
        Me.GridBand15.Columns.Add(Me.MPD_Column)
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 44
        '
        'MPD_Column
        '
        Me.MPD_Column.Caption = "11"
        Me.MPD_Column.FieldName = "MPD_Column"
        Me.MPD_Column.Name = "MPD_Column"
        Me.MPD_Column.OptionsColumn.AllowEdit = False
        Me.MPD_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.MPD_Column.SummaryItem.DisplayFormat = "{0}"
        Me.MPD_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.MPD_Column.Visible = True
        Me.MPD_Column.Width = 44
        '
        'UCGYLReportRange
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportRange"
        Me.Size = New System.Drawing.Size(616, 360)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
