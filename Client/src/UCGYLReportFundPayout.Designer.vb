<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReportFundPayout
    Inherits UCGYLReportBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand32 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents yearCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand31 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents LastyearCapital_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents LastyearNumber_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents yearNumber_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents JLDW_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProjectName_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.ProjectName_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.JLDW_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LastyearCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.LastyearNumber_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand31 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.yearNumber_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.yearCapital_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.GridBand32 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView4
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(624, 280)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView4, Me.BandedGridView2, Me.BandedGridView1, Me.BandedGridView3})
        '
        'BandedGridView4
        '
        Me.BandedGridView4.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand6, Me.GridBand4, Me.GridBand31})
        Me.BandedGridView4.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.ProjectName_Column, Me.JLDW_Column, Me.LastyearNumber_Column, Me.LastyearCapital_Column, Me.yearNumber_Column, Me.yearCapital_Column})
        Me.BandedGridView4.GridControl = Me.GridControl1
        Me.BandedGridView4.GroupPanelText = "中央补偿基金公共管护支出计划申请总表"
        Me.BandedGridView4.GroupRowHeight = 1
        Me.BandedGridView4.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView4.Name = "BandedGridView4"
        Me.BandedGridView4.OptionsView.ShowFooter = True
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "项        目"
        Me.GridBand1.Columns.Add(Me.ProjectName_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'ProjectName_Column
        '
        Me.ProjectName_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.ProjectName_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProjectName_Column.Caption = "名称"
        Me.ProjectName_Column.FieldName = "ProjectName_Column"
        Me.ProjectName_Column.Name = "ProjectName_Column"
        Me.ProjectName_Column.OptionsColumn.AllowEdit = False
        Me.ProjectName_Column.OptionsFilter.AllowFilter = False
        Me.ProjectName_Column.SummaryItem.DisplayFormat = " 合  计"
        Me.ProjectName_Column.SummaryItem.FieldName = "projectName_Column"
        Me.ProjectName_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
        Me.ProjectName_Column.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand6.Caption = "计量单位"
        Me.GridBand6.Columns.Add(Me.JLDW_Column)
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 75
        '
        'JLDW_Column
        '
        Me.JLDW_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.JLDW_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.JLDW_Column.FieldName = "JLDW_Column"
        Me.JLDW_Column.Name = "JLDW_Column"
        Me.JLDW_Column.OptionsFilter.AllowFilter = False
        Me.JLDW_Column.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "上年已完成项目"
        Me.GridBand4.Columns.Add(Me.LastyearNumber_Column)
        Me.GridBand4.Columns.Add(Me.LastyearCapital_Column)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 150
        '
        'LastyearCapital_Column
        '
        Me.LastyearCapital_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.LastyearCapital_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LastyearCapital_Column.Caption = "金额"
        Me.LastyearCapital_Column.FieldName = "LastyearCapital_Column"
        Me.LastyearCapital_Column.Name = "LastyearCapital_Column"
        Me.LastyearCapital_Column.OptionsColumn.AllowEdit = False
        Me.LastyearCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.LastyearCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.LastyearCapital_Column.Visible = True
        '
        'LastyearNumber_Column
        '
        Me.LastyearNumber_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.LastyearNumber_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LastyearNumber_Column.Caption = "数量"
        Me.LastyearNumber_Column.FieldName = "LastyearNumber_Column"
        Me.LastyearNumber_Column.Name = "LastyearNumber_Column"
        Me.LastyearNumber_Column.OptionsColumn.AllowEdit = False
        Me.LastyearNumber_Column.SummaryItem.DisplayFormat = "{0}"
        Me.LastyearNumber_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.LastyearNumber_Column.Visible = True
        '
        'GridBand31
        '
        Me.GridBand31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand31.Caption = "本年度计划"
        Me.GridBand31.Columns.Add(Me.yearNumber_Column)
        Me.GridBand31.Columns.Add(Me.yearCapital_Column)
        Me.GridBand31.MinWidth = 20
        Me.GridBand31.Name = "GridBand31"
        Me.GridBand31.Width = 150
        '
        'yearNumber_Column
        '
        Me.yearNumber_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.yearNumber_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.yearNumber_Column.Caption = "数量"
        Me.yearNumber_Column.FieldName = "yearNumber_Column"
        Me.yearNumber_Column.Name = "yearNumber_Column"
        Me.yearNumber_Column.OptionsColumn.AllowEdit = False
        Me.yearNumber_Column.SummaryItem.DisplayFormat = "{0}"
        Me.yearNumber_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.yearNumber_Column.Visible = True
        '
        'yearCapital_Column
        '
        Me.yearCapital_Column.AppearanceHeader.Options.UseTextOptions = True
        Me.yearCapital_Column.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.yearCapital_Column.Caption = "金额"
        Me.yearCapital_Column.FieldName = "yearCapital_Column"
        Me.yearCapital_Column.Name = "yearCapital_Column"
        Me.yearCapital_Column.OptionsColumn.AllowEdit = False
        Me.yearCapital_Column.SummaryItem.DisplayFormat = "{0}"
        Me.yearCapital_Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.yearCapital_Column.Visible = True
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
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2, Me.GridBand3, Me.GridBand5, Me.GridBand10})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupPanelText = "中央补偿基金公共管护支出计划申请总表"
        Me.BandedGridView1.GroupRowHeight = 1
        Me.BandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "项        目"
        Me.GridBand2.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 75
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "森林防火"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.OptionsFilter.AllowFilter = False
        Me.BandedGridColumn1.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand3.Caption = "计量单位"
        Me.GridBand3.Columns.Add(Me.BandedGridColumn2)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 75
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "开设"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.OptionsFilter.AllowFilter = False
        Me.BandedGridColumn2.Visible = True
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "上半年已完成项目"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8})
        Me.GridBand5.MinWidth = 20
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 192
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand7.Caption = "数量"
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 90
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand8.Caption = "金额"
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 102
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "本年度计划"
        Me.GridBand10.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand11, Me.GridBand13})
        Me.GridBand10.MinWidth = 20
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 188
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand11.Caption = "数量"
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 91
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand13.Caption = "金额"
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 97
        '
        'BandedGridView3
        '
        Me.BandedGridView3.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand14})
        Me.BandedGridView3.GridControl = Me.GridControl1
        Me.BandedGridView3.Name = "BandedGridView3"
        '
        'GridBand14
        '
        Me.GridBand14.Caption = "GridBand14"
        Me.GridBand14.Name = "GridBand14"
        '
        'GridBand23
        '
        Me.GridBand23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand23.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand23.Caption = "数量"
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.Width = 90
        '
        'GridBand24
        '
        Me.GridBand24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand24.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand24.Caption = "金额"
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 102
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand12.Caption = "数量"
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 91
        '
        'GridBand32
        '
        Me.GridBand32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand32.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand32.Caption = "金额"
        Me.GridBand32.Name = "GridBand32"
        Me.GridBand32.Width = 97
        '
        'UCGYLReportFundPayout
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportFundPayout"
        Me.Size = New System.Drawing.Size(624, 280)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
