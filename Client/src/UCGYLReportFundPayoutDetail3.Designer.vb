<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReportFundPayoutDetail3
    Inherits UCGYLReportBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents DWMC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Total_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents firstData_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents firstCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents secondData_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents secondCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents thirdData_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents thirdCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents forthData_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents forthCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand31 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DWMC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.Total_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.firstData_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.firstCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.secondData_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.secondCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand31 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.thirdData_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.thirdCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.forthCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.forthData_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(672, 280)
        Me.GridControl1.TabIndex = 8
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.BandedGridView2})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand31, Me.GridBand6})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.DWMC_Column, Me.Total_Column, Me.firstData_Column, Me.firstCapital_Column, Me.secondData_Column, Me.secondCapital_Column, Me.thirdData_Column, Me.thirdCapital_Column, Me.forthData_Column, Me.forthCapital_Column})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupPanelText = "森林资源监测支出计划申请明细表"
        Me.BandedGridView1.GroupRowHeight = 1
        Me.BandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowFooter = True
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "单     位"
        Me.GridBand1.Columns.Add(Me.DWMC_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'DWMC_Column
        '
        Me.DWMC_Column.FieldName = "DWMC_Column"
        Me.DWMC_Column.Name = "DWMC_Column"
        Me.DWMC_Column.OptionsColumn.AllowEdit = False
        Me.DWMC_Column.SummaryItem.DisplayFormat = "合计"
        Me.DWMC_Column.SummaryItem.FieldName = "DWMC"
        Me.DWMC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.DWMC_Column.Visible = True
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "合计"
        Me.GridBand2.Columns.Add(Me.Total_Column)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 75
        '
        'Total_Column
        '
        Me.Total_Column.Caption = "合计"
        Me.Total_Column.FieldName = "Total_Column"
        Me.Total_Column.Name = "Total_Column"
        Me.Total_Column.OptionsColumn.AllowEdit = False
        Me.Total_Column.SummaryItem.DisplayFormat = "{0}"
        Me.Total_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.Total_Column.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "数据采集等资料费"
        Me.GridBand3.Columns.Add(Me.firstData_Column)
        Me.GridBand3.Columns.Add(Me.firstCapital_Column)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 150
        '
        'firstData_Column
        '
        Me.firstData_Column.Caption = "数量"
        Me.firstData_Column.FieldName = "firstData_Column"
        Me.firstData_Column.Name = "firstData_Column"
        Me.firstData_Column.OptionsColumn.AllowEdit = False
        Me.firstData_Column.SummaryItem.DisplayFormat = "{0}"
        Me.firstData_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.firstData_Column.Visible = True
        '
        'firstCapital_Column
        '
        Me.firstCapital_Column.Caption = "金额"
        Me.firstCapital_Column.FieldName = "firstCapital_Column"
        Me.firstCapital_Column.Name = "firstCapital_Column"
        Me.firstCapital_Column.OptionsColumn.AllowEdit = False
        Me.firstCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.firstCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.firstCapital_Column.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "数据采集等人工费"
        Me.GridBand4.Columns.Add(Me.secondData_Column)
        Me.GridBand4.Columns.Add(Me.secondCapital_Column)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 150
        '
        'secondData_Column
        '
        Me.secondData_Column.Caption = "数量"
        Me.secondData_Column.FieldName = "secondData_Column"
        Me.secondData_Column.Name = "secondData_Column"
        Me.secondData_Column.OptionsColumn.AllowEdit = False
        Me.secondData_Column.SummaryItem.DisplayFormat = "{0}"
        Me.secondData_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.secondData_Column.Visible = True
        '
        'secondCapital_Column
        '
        Me.secondCapital_Column.Caption = "金额"
        Me.secondCapital_Column.FieldName = "secondCapital_Column"
        Me.secondCapital_Column.Name = "secondCapital_Column"
        Me.secondCapital_Column.OptionsColumn.AllowEdit = False
        Me.secondCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.secondCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.secondCapital_Column.Visible = True
        '
        'GridBand31
        '
        Me.GridBand31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand31.Caption = "资源档案设备"
        Me.GridBand31.Columns.Add(Me.thirdData_Column)
        Me.GridBand31.Columns.Add(Me.thirdCapital_Column)
        Me.GridBand31.MinWidth = 20
        Me.GridBand31.Name = "GridBand31"
        Me.GridBand31.Width = 150
        '
        'thirdData_Column
        '
        Me.thirdData_Column.Caption = "数量"
        Me.thirdData_Column.FieldName = "thirdData_Column"
        Me.thirdData_Column.Name = "thirdData_Column"
        Me.thirdData_Column.OptionsColumn.AllowEdit = False
        Me.thirdData_Column.SummaryItem.DisplayFormat = "{0}"
        Me.thirdData_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.thirdData_Column.Visible = True
        '
        'thirdCapital_Column
        '
        Me.thirdCapital_Column.Caption = "金额"
        Me.thirdCapital_Column.FieldName = "thirdCapital_Column"
        Me.thirdCapital_Column.Name = "thirdCapital_Column"
        Me.thirdCapital_Column.OptionsColumn.AllowEdit = False
        Me.thirdCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.thirdCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.thirdCapital_Column.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "其他"
        Me.GridBand6.Columns.Add(Me.forthData_Column)
        Me.GridBand6.Columns.Add(Me.forthCapital_Column)
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 150
        '
        'forthCapital_Column
        '
        Me.forthCapital_Column.Caption = "金额"
        Me.forthCapital_Column.FieldName = "forthCapital_Column"
        Me.forthCapital_Column.Name = "forthCapital_Column"
        Me.forthCapital_Column.OptionsColumn.AllowEdit = False
        Me.forthCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.forthCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.forthCapital_Column.Visible = True
        '
        'forthData_Column
        '
        Me.forthData_Column.Caption = "数量"
        Me.forthData_Column.FieldName = "forthData_Column"
        Me.forthData_Column.Name = "forthData_Column"
        Me.forthData_Column.OptionsColumn.AllowEdit = False
        Me.forthData_Column.SummaryItem.DisplayFormat = "{0}"
        Me.forthData_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.forthData_Column.Visible = True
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
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "数量"
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 81
        '
        'GridBand16
        '
        Me.GridBand16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand16.Caption = "金额"
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 83
        '
        'GridBand23
        '
        Me.GridBand23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand23.Caption = "数量"
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.Width = 90
        '
        'GridBand24
        '
        Me.GridBand24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand24.Caption = "金额"
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 78
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "数量"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 90
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "金额"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 79
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "数量"
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 79
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "金额"
        Me.GridBand11.MinWidth = 20
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'GridBand12
        '
        Me.GridBand12.Caption = "备注"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        '
        'UCGYLReportFundPayoutDetail3
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportFundPayoutDetail3"
        Me.Size = New System.Drawing.Size(672, 280)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
