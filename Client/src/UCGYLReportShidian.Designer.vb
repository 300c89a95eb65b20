Partial Public Class UCGYLReportShidian
    Inherits UCGYLReportBase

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
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents QS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents DL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents columnID As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HY_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GS_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HA_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHQ_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GF_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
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
    Friend WithEvents null_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.QS_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.columnID = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.null_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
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
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GridControl1.Size = New System.Drawing.Size(616, 248)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand3, Me.GridBand4, Me.GridBand5})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.QS_Column, Me.DL_Column, Me.columnID, Me.HY_Column, Me.GS_Column, Me.BC_Column, Me.HA_Column, Me.BHQ_Column, Me.GF_Column, Me.OTHER_Column, Me.Area_Column, Me.null_Column})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupPanelText = "森林生态效益补助基金试点中纳入重点公益林面积表"
        Me.BandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsCustomization.AllowChangeColumnParent = True
        Me.BandedGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BandedGridView1.OptionsCustomization.AllowColumnResizing = False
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
        Me.GridBand1.Width = 75
        '
        'QS_Column
        '
        Me.QS_Column.Caption = "甲"
        Me.QS_Column.FieldName = "QS_Column"
        Me.QS_Column.Name = "QS_Column"
        Me.QS_Column.OptionsColumn.AllowEdit = False
        Me.QS_Column.Visible = True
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
        Me.DL_Column.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand3.Caption = "行次"
        Me.GridBand3.Columns.Add(Me.columnID)
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 75
        '
        'columnID
        '
        Me.columnID.Caption = "丙"
        Me.columnID.FieldName = "columnID"
        Me.columnID.Name = "columnID"
        Me.columnID.OptionsColumn.AllowEdit = False
        Me.columnID.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.columnID.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridBand4.Caption = "森林生态效益补助资金试点面积"
        Me.GridBand4.Columns.Add(Me.null_Column)
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 75
        '
        'null_Column
        '
        Me.null_Column.Caption = "1"
        Me.null_Column.Name = "null_Column"
        Me.null_Column.OptionsColumn.AllowEdit = False
        Me.null_Column.Visible = True
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "试点面积中纳入重点公益林"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8, Me.GridBand9, Me.GridBand10, Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand14})
        Me.GridBand5.MinWidth = 20
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 600
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "面积合计"
        Me.GridBand7.Columns.Add(Me.Area_Column)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 75
        '
        'Area_Column
        '
        Me.Area_Column.Caption = "2"
        Me.Area_Column.FieldName = "Area_Column"
        Me.Area_Column.Name = "Area_Column"
        Me.Area_Column.OptionsColumn.AllowEdit = False
        Me.Area_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.Area_Column.Visible = True
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "水源涵养林"
        Me.GridBand8.Columns.Add(Me.HY_Column)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 75
        '
        'HY_Column
        '
        Me.HY_Column.Caption = "3"
        Me.HY_Column.FieldName = "HY_Column"
        Me.HY_Column.Name = "HY_Column"
        Me.HY_Column.OptionsColumn.AllowEdit = False
        Me.HY_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.HY_Column.Visible = True
        '
        'GridBand9
        '
        Me.GridBand9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand9.Caption = "防风固沙林"
        Me.GridBand9.Columns.Add(Me.GS_Column)
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 75
        '
        'GS_Column
        '
        Me.GS_Column.Caption = "4"
        Me.GS_Column.FieldName = "GS_Column"
        Me.GS_Column.Name = "GS_Column"
        Me.GS_Column.OptionsColumn.AllowEdit = False
        Me.GS_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GS_Column.Visible = True
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "水土保持林"
        Me.GridBand10.Columns.Add(Me.BC_Column)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 75
        '
        'BC_Column
        '
        Me.BC_Column.Caption = "5"
        Me.BC_Column.FieldName = "BC_Column"
        Me.BC_Column.Name = "BC_Column"
        Me.BC_Column.OptionsColumn.AllowEdit = False
        Me.BC_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.BC_Column.Visible = True
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "护岸林"
        Me.GridBand11.Columns.Add(Me.HA_Column)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'HA_Column
        '
        Me.HA_Column.Caption = "6"
        Me.HA_Column.FieldName = "HA_Column"
        Me.HA_Column.Name = "HA_Column"
        Me.HA_Column.OptionsColumn.AllowEdit = False
        Me.HA_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.HA_Column.Visible = True
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "自然保护区林"
        Me.GridBand12.Columns.Add(Me.BHQ_Column)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        '
        'BHQ_Column
        '
        Me.BHQ_Column.Caption = "7"
        Me.BHQ_Column.FieldName = "BHQ_Column"
        Me.BHQ_Column.Name = "BHQ_Column"
        Me.BHQ_Column.OptionsColumn.AllowEdit = False
        Me.BHQ_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.BHQ_Column.Visible = True
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "国防林"
        Me.GridBand13.Columns.Add(Me.GF_Column)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 75
        '
        'GF_Column
        '
        Me.GF_Column.Caption = "8"
        Me.GF_Column.FieldName = "GF_Column"
        Me.GF_Column.Name = "GF_Column"
        Me.GF_Column.OptionsColumn.AllowEdit = False
        Me.GF_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GF_Column.Visible = True
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "其他"
        Me.GridBand14.Columns.Add(Me.OTHER_Column)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 75
        '
        'OTHER_Column
        '
        Me.OTHER_Column.Caption = "9"
        Me.OTHER_Column.FieldName = "OTHER_Column"
        Me.OTHER_Column.Name = "OTHER_Column"
        Me.OTHER_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_Column.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.OTHER_Column.Visible = True
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'UCGYLReportShidian
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportShidian"
        Me.Size = New System.Drawing.Size(616, 248)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
