Partial Class UCGYLReportProtectManage
    Inherits Client.UCGYLReportBase

    'UserControl 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改此过程。  
    '不要使用代码编辑器修改它。
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand17 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand25 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand31 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand32 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand33 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand34 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents DWMC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents AJCS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BGZY_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BGWFZY_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SLHZ_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BGUPDATE_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BGOTHER_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BZZMJ_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DWMC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BZZMJ_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.AJCS_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BGZY_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BGWFZY_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand31 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BGUPDATE_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand32 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BGOTHER_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SLHZ_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand25 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand33 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand34 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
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
        Me.GridControl1.Size = New System.Drawing.Size(576, 280)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.BandedGridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand6, Me.GridBand3, Me.GridBand4, Me.GridBand31, Me.GridBand2, Me.GridBand11})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.DWMC_Column, Me.BZZMJ_Column, Me.AJCS_Column, Me.BGZY_Column, Me.BGWFZY_Column, Me.BGUPDATE_Column, Me.BGOTHER_Column, Me.SLHZ_Column, Me.HC_Column})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.AdvBandedGridView1.GroupPanelText = "重点公益林保护管理情况表"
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
        Me.GridBand1.Columns.Add(Me.DWMC_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'DWMC_Column
        '
        Me.DWMC_Column.Caption = "1"
        Me.DWMC_Column.FieldName = "DWMC_Column"
        Me.DWMC_Column.Name = "DWMC_Column"
        Me.DWMC_Column.OptionsColumn.AllowEdit = False
        Me.DWMC_Column.SummaryItem.DisplayFormat = "   合计"
        Me.DWMC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.DWMC_Column.SummaryItem.Tag = "<Null>"
        Me.DWMC_Column.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand6.Caption = "纳入中央森林生态效益补偿的重点公益林总面积"
        Me.GridBand6.Columns.Add(Me.BZZMJ_Column)
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 100
        '
        'BZZMJ_Column
        '
        Me.BZZMJ_Column.Caption = "2"
        Me.BZZMJ_Column.FieldName = "BZZMJ_Column"
        Me.BZZMJ_Column.Name = "BZZMJ_Column"
        Me.BZZMJ_Column.OptionsColumn.AllowEdit = False
        Me.BZZMJ_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BZZMJ_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BZZMJ_Column.Visible = True
        Me.BZZMJ_Column.Width = 100
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand3.Caption = "发生林政案件数量(次)"
        Me.GridBand3.Columns.Add(Me.AJCS_Column)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 100
        '
        'AJCS_Column
        '
        Me.AJCS_Column.Caption = "3"
        Me.AJCS_Column.FieldName = "AJCS_Column"
        Me.AJCS_Column.Name = "AJCS_Column"
        Me.AJCS_Column.OptionsColumn.AllowEdit = False
        Me.AJCS_Column.SummaryItem.DisplayFormat = "{0}"
        Me.AJCS_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.AJCS_Column.Visible = True
        Me.AJCS_Column.Width = 100
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "林地逆转"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand23, Me.GridBand24})
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 190
        '
        'GridBand23
        '
        Me.GridBand23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand23.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand23.Caption = "征占用林地面积"
        Me.GridBand23.Columns.Add(Me.BGZY_Column)
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.RowCount = 3
        Me.GridBand23.Width = 95
        '
        'BGZY_Column
        '
        Me.BGZY_Column.Caption = "4"
        Me.BGZY_Column.FieldName = "BGZY_Column"
        Me.BGZY_Column.Name = "BGZY_Column"
        Me.BGZY_Column.OptionsColumn.AllowEdit = False
        Me.BGZY_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BGZY_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BGZY_Column.Visible = True
        Me.BGZY_Column.Width = 95
        '
        'GridBand24
        '
        Me.GridBand24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand24.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand24.Caption = "违法征占用林地面积"
        Me.GridBand24.Columns.Add(Me.BGWFZY_Column)
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 95
        '
        'BGWFZY_Column
        '
        Me.BGWFZY_Column.Caption = "5"
        Me.BGWFZY_Column.FieldName = "BGWFZY_Column"
        Me.BGWFZY_Column.Name = "BGWFZY_Column"
        Me.BGWFZY_Column.OptionsColumn.AllowEdit = False
        Me.BGWFZY_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BGWFZY_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BGWFZY_Column.Visible = True
        Me.BGWFZY_Column.Width = 95
        '
        'GridBand31
        '
        Me.GridBand31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand31.Caption = "采伐面积"
        Me.GridBand31.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12, Me.GridBand32})
        Me.GridBand31.Name = "GridBand31"
        Me.GridBand31.Width = 190
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand12.Caption = "经审核的更新采伐面积"
        Me.GridBand12.Columns.Add(Me.BGUPDATE_Column)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 95
        '
        'BGUPDATE_Column
        '
        Me.BGUPDATE_Column.Caption = "6"
        Me.BGUPDATE_Column.FieldName = "BGUPDATE_Column"
        Me.BGUPDATE_Column.Name = "BGUPDATE_Column"
        Me.BGUPDATE_Column.OptionsColumn.AllowEdit = False
        Me.BGUPDATE_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BGUPDATE_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BGUPDATE_Column.Visible = True
        Me.BGUPDATE_Column.Width = 95
        '
        'GridBand32
        '
        Me.GridBand32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand32.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand32.Caption = "其他采伐面积"
        Me.GridBand32.Columns.Add(Me.BGOTHER_Column)
        Me.GridBand32.Name = "GridBand32"
        Me.GridBand32.Width = 95
        '
        'BGOTHER_Column
        '
        Me.BGOTHER_Column.Caption = "7"
        Me.BGOTHER_Column.FieldName = "BGOTHER_Column"
        Me.BGOTHER_Column.Name = "BGOTHER_Column"
        Me.BGOTHER_Column.OptionsColumn.AllowEdit = False
        Me.BGOTHER_Column.SummaryItem.DisplayFormat = "{0}"
        Me.BGOTHER_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.BGOTHER_Column.Visible = True
        Me.BGOTHER_Column.Width = 95
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand2.Caption = "森林火灾面积"
        Me.GridBand2.Columns.Add(Me.SLHZ_Column)
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 95
        '
        'SLHZ_Column
        '
        Me.SLHZ_Column.Caption = "8"
        Me.SLHZ_Column.FieldName = "SLHZ_Column"
        Me.SLHZ_Column.Name = "SLHZ_Column"
        Me.SLHZ_Column.OptionsColumn.AllowEdit = False
        Me.SLHZ_Column.SummaryItem.DisplayFormat = "{0}"
        Me.SLHZ_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.SLHZ_Column.Visible = True
        Me.SLHZ_Column.Width = 95
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand11.Caption = "林业病虫害面积"
        Me.GridBand11.Columns.Add(Me.HC_Column)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 95
        '
        'HC_Column
        '
        Me.HC_Column.Caption = "9"
        Me.HC_Column.FieldName = "HC_Column"
        Me.HC_Column.Name = "HC_Column"
        Me.HC_Column.OptionsColumn.AllowEdit = False
        Me.HC_Column.SummaryItem.DisplayFormat = "{0}"
        Me.HC_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.HC_Column.Visible = True
        Me.HC_Column.Width = 95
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
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "合计"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 49
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "补偿支出"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 79
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "公共支出"
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 68
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "合计"
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 52
        '
        'GridBand16
        '
        Me.GridBand16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand16.Caption = "补偿支出"
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 62
        '
        'GridBand17
        '
        Me.GridBand17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand17.Caption = "公共支出"
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.Width = 65
        '
        'GridBand25
        '
        Me.GridBand25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand25.Caption = "公共支出"
        Me.GridBand25.Name = "GridBand25"
        Me.GridBand25.Width = 63
        '
        'GridBand33
        '
        Me.GridBand33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand33.Caption = "补偿支出"
        Me.GridBand33.Name = "GridBand33"
        '
        'GridBand34
        '
        Me.GridBand34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand34.Caption = "公共支出"
        Me.GridBand34.Name = "GridBand34"
        '
        'UCGYLReportProtectManage
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportProtectManage"
        Me.Size = New System.Drawing.Size(576, 280)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
