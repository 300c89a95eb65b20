Partial Class UCGYLReportFundSumUP
    Inherits Client.UCGYLReportBase

    'UserControl 重写 Dispose，以清理组件列表。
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
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand17 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand18 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand19 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand20 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand21 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand22 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand25 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand26 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand27 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand28 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand29 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand30 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand31 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand32 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand33 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand34 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand35 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand36 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand37 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand38 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand39 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents colDISTNAME As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YStotal_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YSBC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents YSGG_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BFtotal_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BFBC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BFGG_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SFtotal_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SFBC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SFGG_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents JYtotal_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents JYBC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents JYGG_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.colDISTNAME = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.YStotal_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.YSBC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.YSGG_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BFtotal_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BFBC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BFGG_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SFtotal_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SFBC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand25 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SFGG_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand31 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand32 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.JYtotal_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand33 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.JYBC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand34 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.JYGG_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand20 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand21 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand22 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand26 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand27 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand28 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand29 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand30 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand35 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand36 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand37 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand38 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand39 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(896, 344)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.BandedGridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand6, Me.GridBand3, Me.GridBand4, Me.GridBand31})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.colDISTNAME, Me.YStotal_Column, Me.YSBC_Column, Me.YSGG_Column, Me.BFtotal_Column, Me.BFBC_Column, Me.BFGG_Column, Me.SFtotal_Column, Me.SFBC_Column, Me.SFGG_Column, Me.JYtotal_Column, Me.JYBC_Column, Me.JYGG_Column})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.GroupPanelText = "中央补偿基金支出情况总结表"
        Me.AdvBandedGridView1.GroupRowHeight = 1
        Me.AdvBandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.ShowFooter = True
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "单位"
        Me.GridBand1.Columns.Add(Me.colDISTNAME)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'colDISTNAME
        '
        Me.colDISTNAME.Caption = "1"
        Me.colDISTNAME.FieldName = "DWMC_Column"
        Me.colDISTNAME.Name = "colDISTNAME"
        Me.colDISTNAME.OptionsColumn.AllowEdit = False
        Me.colDISTNAME.SummaryItem.DisplayFormat = "合计"
        Me.colDISTNAME.SummaryItem.FieldName = "DWMC"
        Me.colDISTNAME.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.colDISTNAME.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "资金预算"
        Me.GridBand6.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8, Me.GridBand10})
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 225
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "合计"
        Me.GridBand7.Columns.Add(Me.YStotal_Column)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 75
        '
        'YStotal_Column
        '
        Me.YStotal_Column.Caption = "2"
        Me.YStotal_Column.FieldName = "YStotal_Column"
        Me.YStotal_Column.Name = "YStotal_Column"
        Me.YStotal_Column.OptionsColumn.AllowEdit = False
        Me.YStotal_Column.OptionsColumn.ReadOnly = True
        Me.YStotal_Column.SummaryItem.DisplayFormat = "{0}"
        Me.YStotal_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.YStotal_Column.Visible = True
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "补偿支出"
        Me.GridBand8.Columns.Add(Me.YSBC_Column)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 75
        '
        'YSBC_Column
        '
        Me.YSBC_Column.Caption = "3"
        Me.YSBC_Column.FieldName = "YSBC_Column"
        Me.YSBC_Column.Name = "YSBC_Column"
        Me.YSBC_Column.OptionsColumn.AllowEdit = False
        Me.YSBC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.YSBC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.YSBC_Column.Visible = True
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "公共支出"
        Me.GridBand10.Columns.Add(Me.YSGG_Column)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 75
        '
        'YSGG_Column
        '
        Me.YSGG_Column.Caption = "4"
        Me.YSGG_Column.FieldName = "YSGG_Column"
        Me.YSGG_Column.Name = "YSGG_Column"
        Me.YSGG_Column.OptionsColumn.AllowEdit = False
        Me.YSGG_Column.SummaryItem.DisplayFormat = "{0}"
        Me.YSGG_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.YSGG_Column.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "实际拨付(到位)"
        Me.GridBand3.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5, Me.GridBand16, Me.GridBand17})
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 225
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "合计"
        Me.GridBand5.Columns.Add(Me.BFtotal_Column)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 75
        '
        'BFtotal_Column
        '
        Me.BFtotal_Column.Caption = "5"
        Me.BFtotal_Column.FieldName = "BFtotal_Column"
        Me.BFtotal_Column.Name = "BFtotal_Column"
        Me.BFtotal_Column.OptionsColumn.AllowEdit = False
        Me.BFtotal_Column.OptionsColumn.ReadOnly = True
        Me.BFtotal_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BFtotal_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BFtotal_Column.Visible = True
        '
        'GridBand16
        '
        Me.GridBand16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand16.Caption = "补偿支出"
        Me.GridBand16.Columns.Add(Me.BFBC_Column)
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 75
        '
        'BFBC_Column
        '
        Me.BFBC_Column.Caption = "6"
        Me.BFBC_Column.FieldName = "BFBC_Column"
        Me.BFBC_Column.Name = "BFBC_Column"
        Me.BFBC_Column.OptionsColumn.AllowEdit = False
        Me.BFBC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BFBC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BFBC_Column.Visible = True
        '
        'GridBand17
        '
        Me.GridBand17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand17.Caption = "公共支出"
        Me.GridBand17.Columns.Add(Me.BFGG_Column)
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.Width = 75
        '
        'BFGG_Column
        '
        Me.BFGG_Column.Caption = "7"
        Me.BFGG_Column.FieldName = "BFGG_Column"
        Me.BFGG_Column.Name = "BFGG_Column"
        Me.BFGG_Column.OptionsColumn.AllowEdit = False
        Me.BFGG_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BFGG_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BFGG_Column.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "实际支出"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand23, Me.GridBand24, Me.GridBand25})
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 225
        '
        'GridBand23
        '
        Me.GridBand23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand23.Caption = "合计"
        Me.GridBand23.Columns.Add(Me.SFtotal_Column)
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.Width = 75
        '
        'SFtotal_Column
        '
        Me.SFtotal_Column.Caption = "8"
        Me.SFtotal_Column.FieldName = "SFtotal_Column"
        Me.SFtotal_Column.Name = "SFtotal_Column"
        Me.SFtotal_Column.OptionsColumn.AllowEdit = False
        Me.SFtotal_Column.OptionsColumn.ReadOnly = True
        Me.SFtotal_Column.SummaryItem.DisplayFormat = "{0}"
        Me.SFtotal_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.SFtotal_Column.Visible = True
        '
        'GridBand24
        '
        Me.GridBand24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand24.Caption = "补偿支出"
        Me.GridBand24.Columns.Add(Me.SFBC_Column)
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 75
        '
        'SFBC_Column
        '
        Me.SFBC_Column.Caption = "9"
        Me.SFBC_Column.FieldName = "SFBC_Column"
        Me.SFBC_Column.Name = "SFBC_Column"
        Me.SFBC_Column.OptionsColumn.AllowEdit = False
        Me.SFBC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.SFBC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.SFBC_Column.Visible = True
        '
        'GridBand25
        '
        Me.GridBand25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand25.Caption = "公共支出"
        Me.GridBand25.Columns.Add(Me.SFGG_Column)
        Me.GridBand25.Name = "GridBand25"
        Me.GridBand25.Width = 75
        '
        'SFGG_Column
        '
        Me.SFGG_Column.Caption = "10"
        Me.SFGG_Column.FieldName = "SFGG_Column"
        Me.SFGG_Column.Name = "SFGG_Column"
        Me.SFGG_Column.OptionsColumn.AllowEdit = False
        Me.SFGG_Column.SummaryItem.DisplayFormat = "{0}"
        Me.SFGG_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.SFGG_Column.Visible = True
        '
        'GridBand31
        '
        Me.GridBand31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand31.Caption = "结      余"
        Me.GridBand31.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand32, Me.GridBand33, Me.GridBand34})
        Me.GridBand31.Name = "GridBand31"
        Me.GridBand31.Width = 225
        '
        'GridBand32
        '
        Me.GridBand32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand32.Caption = "合计"
        Me.GridBand32.Columns.Add(Me.JYtotal_Column)
        Me.GridBand32.Name = "GridBand32"
        Me.GridBand32.Width = 75
        '
        'JYtotal_Column
        '
        Me.JYtotal_Column.Caption = "11"
        Me.JYtotal_Column.FieldName = "JYtotal_Column"
        Me.JYtotal_Column.Name = "JYtotal_Column"
        Me.JYtotal_Column.OptionsColumn.AllowEdit = False
        Me.JYtotal_Column.OptionsColumn.ReadOnly = True
        Me.JYtotal_Column.SummaryItem.DisplayFormat = "{0}"
        Me.JYtotal_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.JYtotal_Column.Visible = True
        '
        'GridBand33
        '
        Me.GridBand33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand33.Caption = "补偿支出"
        Me.GridBand33.Columns.Add(Me.JYBC_Column)
        Me.GridBand33.Name = "GridBand33"
        Me.GridBand33.Width = 75
        '
        'JYBC_Column
        '
        Me.JYBC_Column.Caption = "12"
        Me.JYBC_Column.FieldName = "JYBC_Column"
        Me.JYBC_Column.Name = "JYBC_Column"
        Me.JYBC_Column.OptionsColumn.AllowEdit = False
        Me.JYBC_Column.OptionsColumn.ReadOnly = True
        Me.JYBC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.JYBC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.JYBC_Column.Visible = True
        '
        'GridBand34
        '
        Me.GridBand34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand34.Caption = "公共支出"
        Me.GridBand34.Columns.Add(Me.JYGG_Column)
        Me.GridBand34.Name = "GridBand34"
        Me.GridBand34.Width = 75
        '
        'JYGG_Column
        '
        Me.JYGG_Column.Caption = "13"
        Me.JYGG_Column.FieldName = "JYGG_Column"
        Me.JYGG_Column.Name = "JYGG_Column"
        Me.JYGG_Column.OptionsColumn.AllowEdit = False
        Me.JYGG_Column.OptionsColumn.ReadOnly = True
        Me.JYGG_Column.SummaryItem.DisplayFormat = "{0}"
        Me.JYGG_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.JYGG_Column.Visible = True
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.BandedGridView2.GridControl = Me.GridControl1
        Me.BandedGridView2.Name = "BandedGridView2"
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "GridBand9"
        Me.GridBand9.Name = "GridBand9"
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "灌木林地"
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 66
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "灌丛地"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 55
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "未成林地"
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 67
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "宜林地"
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 61
        '
        'GridBand15
        '
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "苗圃地"
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 53
        '
        'GridBand18
        '
        Me.GridBand18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand18.Caption = "灌木林地"
        Me.GridBand18.Name = "GridBand18"
        Me.GridBand18.Width = 63
        '
        'GridBand19
        '
        Me.GridBand19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand19.Caption = "灌丛地"
        Me.GridBand19.Name = "GridBand19"
        Me.GridBand19.Width = 54
        '
        'GridBand20
        '
        Me.GridBand20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand20.Caption = "未成林地"
        Me.GridBand20.Name = "GridBand20"
        Me.GridBand20.Width = 66
        '
        'GridBand21
        '
        Me.GridBand21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand21.Caption = "宜林地"
        Me.GridBand21.Name = "GridBand21"
        Me.GridBand21.Width = 52
        '
        'GridBand22
        '
        Me.GridBand22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand22.Caption = "苗圃地"
        Me.GridBand22.Name = "GridBand22"
        Me.GridBand22.Width = 52
        '
        'GridBand26
        '
        Me.GridBand26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand26.Caption = "灌木林地"
        Me.GridBand26.Name = "GridBand26"
        Me.GridBand26.Width = 65
        '
        'GridBand27
        '
        Me.GridBand27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand27.Caption = "灌丛地"
        Me.GridBand27.Name = "GridBand27"
        Me.GridBand27.Width = 57
        '
        'GridBand28
        '
        Me.GridBand28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand28.Caption = "未成林地"
        Me.GridBand28.Name = "GridBand28"
        Me.GridBand28.Width = 60
        '
        'GridBand29
        '
        Me.GridBand29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand29.Caption = "宜林地"
        Me.GridBand29.Name = "GridBand29"
        Me.GridBand29.Width = 59
        '
        'GridBand30
        '
        Me.GridBand30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand30.Caption = "苗圃地"
        Me.GridBand30.Name = "GridBand30"
        Me.GridBand30.Width = 57
        '
        'GridBand35
        '
        Me.GridBand35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand35.Caption = "灌木林地"
        Me.GridBand35.Name = "GridBand35"
        '
        'GridBand36
        '
        Me.GridBand36.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand36.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand36.Caption = "灌丛地"
        Me.GridBand36.Name = "GridBand36"
        '
        'GridBand37
        '
        Me.GridBand37.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand37.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand37.Caption = "未成林地"
        Me.GridBand37.Name = "GridBand37"
        '
        'GridBand38
        '
        Me.GridBand38.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand38.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand38.Caption = "宜林地"
        Me.GridBand38.Name = "GridBand38"
        '
        'GridBand39
        '
        Me.GridBand39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand39.Caption = "苗圃地"
        Me.GridBand39.Name = "GridBand39"
        '
        'UCGYLReporFundSumUP
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReporFundSumUP"
        Me.Size = New System.Drawing.Size(896, 344)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
