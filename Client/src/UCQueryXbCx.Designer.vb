<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCQueryXbCx
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn9 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn10 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn11 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn12 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn13 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn14 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn15 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn16 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn17 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn18 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn19 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn20 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn21 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn22 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn23 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn24 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn25 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn26 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn27 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn28 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn29 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn30 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn31 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn32 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn33 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn34 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn35 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn36 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn37 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn38 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn39 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn40 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn41 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn42 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn43 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn44 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn45 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn46 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn47 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn48 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn49 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn50 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn51 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn52 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn53 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn54 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn55 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn56 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn57 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn58 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn59 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn60 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn61 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn62 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn63 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn64 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn65 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn66 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn67 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn68 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BandedGridColumn69 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn19 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn20 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn21 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn22 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn23 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn24 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn25 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn26 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn27 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn28 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn29 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn30 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn31 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn32 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn33 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn34 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn35 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn36 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn37 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn38 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn39 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn40 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn41 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn42 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn43 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn44 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn45 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn46 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn47 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn48 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn49 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn50 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn51 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn52 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn53 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn54 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn55 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn56 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn57 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn58 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn59 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn60 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn61 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn62 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn63 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn64 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn65 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn66 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn67 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn68 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridColumn69 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Appearance.Options.UseTextOptions = True
        Me.GridControl1.EmbeddedNavigator.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(792, 469)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Appearance.Row.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn36, Me.BandedGridColumn37, Me.BandedGridColumn38, Me.BandedGridColumn39, Me.BandedGridColumn40, Me.BandedGridColumn41, Me.BandedGridColumn42, Me.BandedGridColumn43, Me.BandedGridColumn44, Me.BandedGridColumn45, Me.BandedGridColumn46, Me.BandedGridColumn47, Me.BandedGridColumn48, Me.BandedGridColumn49, Me.BandedGridColumn50, Me.BandedGridColumn51, Me.BandedGridColumn52, Me.BandedGridColumn53, Me.BandedGridColumn54, Me.BandedGridColumn55, Me.BandedGridColumn56, Me.BandedGridColumn57, Me.BandedGridColumn58, Me.BandedGridColumn59, Me.BandedGridColumn60, Me.BandedGridColumn61, Me.BandedGridColumn62, Me.BandedGridColumn63, Me.BandedGridColumn64, Me.BandedGridColumn65, Me.BandedGridColumn66, Me.BandedGridColumn67, Me.BandedGridColumn68, Me.BandedGridColumn69})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.GroupPanelText = "公益林小班列表"
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "公益林小班列表"
        Me.GridBand1.Columns.Add(Me.BandedGridColumn1)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn36)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn38)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn37)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn39)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn40)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn41)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn42)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn43)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn44)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn45)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn46)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn47)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn48)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn49)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn50)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn51)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn52)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn53)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn54)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn55)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn56)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn57)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn58)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn59)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn60)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn61)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn62)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn63)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn64)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn65)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn66)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn67)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn68)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn69)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 2537
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "林班号"
        Me.BandedGridColumn1.FieldName = "LB"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 50
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "村民组"
        Me.BandedGridColumn2.FieldName = "CMZ"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 50
        '
        'BandedGridColumn3
        '
        Me.BandedGridColumn3.Caption = "小地名"
        Me.BandedGridColumn3.FieldName = "XDM"
        Me.BandedGridColumn3.Name = "BandedGridColumn3"
        Me.BandedGridColumn3.Visible = True
        Me.BandedGridColumn3.Width = 47
        '
        'BandedGridColumn4
        '
        Me.BandedGridColumn4.Caption = "小班号"
        Me.BandedGridColumn4.FieldName = "XB"
        Me.BandedGridColumn4.Name = "BandedGridColumn4"
        Me.BandedGridColumn4.Visible = True
        Me.BandedGridColumn4.Width = 66
        '
        'BandedGridColumn5
        '
        Me.BandedGridColumn5.Caption = "界定书号"
        Me.BandedGridColumn5.FieldName = "JDSH"
        Me.BandedGridColumn5.Name = "BandedGridColumn5"
        Me.BandedGridColumn5.Visible = True
        Me.BandedGridColumn5.Width = 67
        '
        'BandedGridColumn6
        '
        Me.BandedGridColumn6.Caption = "小班类型"
        Me.BandedGridColumn6.FieldName = "DJXBH "
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.Visible = True
        Me.BandedGridColumn6.Width = 67
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.Caption = "小班面积"
        Me.BandedGridColumn7.FieldName = "XBMJ "
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.Visible = True
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.Caption = "林权证号"
        Me.BandedGridColumn8.FieldName = "LQZH "
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.Width = 84
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.Caption = "林种"
        Me.BandedGridColumn9.FieldName = "LZ "
        Me.BandedGridColumn9.Name = "BandedGridColumn9"
        Me.BandedGridColumn9.Visible = True
        Me.BandedGridColumn9.Width = 74
        '
        'BandedGridColumn10
        '
        Me.BandedGridColumn10.Caption = "地类"
        Me.BandedGridColumn10.FieldName = "DL"
        Me.BandedGridColumn10.Name = "BandedGridColumn10"
        Me.BandedGridColumn10.Visible = True
        Me.BandedGridColumn10.Width = 65
        '
        'BandedGridColumn11
        '
        Me.BandedGridColumn11.Caption = "林地权属"
        Me.BandedGridColumn11.FieldName = "TDQS"
        Me.BandedGridColumn11.Name = "BandedGridColumn11"
        Me.BandedGridColumn11.Visible = True
        Me.BandedGridColumn11.Width = 65
        '
        'BandedGridColumn12
        '
        Me.BandedGridColumn12.Caption = "林木权属"
        Me.BandedGridColumn12.FieldName = "LMQS"
        Me.BandedGridColumn12.Name = "BandedGridColumn12"
        Me.BandedGridColumn12.Visible = True
        Me.BandedGridColumn12.Width = 64
        '
        'BandedGridColumn13
        '
        Me.BandedGridColumn13.Caption = "经营形式"
        Me.BandedGridColumn13.FieldName = "JYXS"
        Me.BandedGridColumn13.Name = "BandedGridColumn13"
        Me.BandedGridColumn13.Visible = True
        Me.BandedGridColumn13.Width = 94
        '
        'BandedGridColumn14
        '
        Me.BandedGridColumn14.Caption = "管护形式"
        Me.BandedGridColumn14.FieldName = "GHXS"
        Me.BandedGridColumn14.Name = "BandedGridColumn14"
        Me.BandedGridColumn14.Visible = True
        Me.BandedGridColumn14.Width = 77
        '
        'BandedGridColumn15
        '
        Me.BandedGridColumn15.Caption = "生态区位"
        Me.BandedGridColumn15.FieldName = "STQW"
        Me.BandedGridColumn15.Name = "BandedGridColumn15"
        Me.BandedGridColumn15.Visible = True
        Me.BandedGridColumn15.Width = 94
        '
        'BandedGridColumn16
        '
        Me.BandedGridColumn16.Caption = "所属分区"
        Me.BandedGridColumn16.FieldName = "SSFQ"
        Me.BandedGridColumn16.Name = "BandedGridColumn16"
        Me.BandedGridColumn16.Visible = True
        Me.BandedGridColumn16.Width = 66
        '
        'BandedGridColumn17
        '
        Me.BandedGridColumn17.Caption = "坡向"
        Me.BandedGridColumn17.FieldName = "PX"
        Me.BandedGridColumn17.Name = "BandedGridColumn17"
        Me.BandedGridColumn17.Visible = True
        Me.BandedGridColumn17.Width = 67
        '
        'BandedGridColumn18
        '
        Me.BandedGridColumn18.Caption = "坡位"
        Me.BandedGridColumn18.FieldName = "PW"
        Me.BandedGridColumn18.Name = "BandedGridColumn18"
        Me.BandedGridColumn18.Visible = True
        Me.BandedGridColumn18.Width = 59
        '
        'BandedGridColumn19
        '
        Me.BandedGridColumn19.Caption = "坡度"
        Me.BandedGridColumn19.FieldName = "PD"
        Me.BandedGridColumn19.Name = "BandedGridColumn19"
        Me.BandedGridColumn19.Visible = True
        Me.BandedGridColumn19.Width = 79
        '
        'BandedGridColumn20
        '
        Me.BandedGridColumn20.Caption = "植被盖度"
        Me.BandedGridColumn20.FieldName = "ZBGD"
        Me.BandedGridColumn20.Name = "BandedGridColumn20"
        Me.BandedGridColumn20.Visible = True
        Me.BandedGridColumn20.Width = 70
        '
        'BandedGridColumn21
        '
        Me.BandedGridColumn21.Caption = "郁闭度"
        Me.BandedGridColumn21.FieldName = "YBD"
        Me.BandedGridColumn21.Name = "BandedGridColumn21"
        Me.BandedGridColumn21.Visible = True
        Me.BandedGridColumn21.Width = 56
        '
        'BandedGridColumn22
        '
        Me.BandedGridColumn22.Caption = "二级林种"
        Me.BandedGridColumn22.FieldName = "EJLZ"
        Me.BandedGridColumn22.Name = "BandedGridColumn22"
        Me.BandedGridColumn22.Visible = True
        '
        'BandedGridColumn23
        '
        Me.BandedGridColumn23.Caption = "起源"
        Me.BandedGridColumn23.FieldName = "QY"
        Me.BandedGridColumn23.Name = "BandedGridColumn23"
        Me.BandedGridColumn23.Visible = True
        Me.BandedGridColumn23.Width = 78
        '
        'BandedGridColumn24
        '
        Me.BandedGridColumn24.Caption = "树种结构"
        Me.BandedGridColumn24.FieldName = "SZJG"
        Me.BandedGridColumn24.Name = "BandedGridColumn24"
        Me.BandedGridColumn24.Visible = True
        Me.BandedGridColumn24.Width = 59
        '
        'BandedGridColumn25
        '
        Me.BandedGridColumn25.Caption = "优势树种"
        Me.BandedGridColumn25.FieldName = "YSSZ"
        Me.BandedGridColumn25.Name = "BandedGridColumn25"
        Me.BandedGridColumn25.Visible = True
        Me.BandedGridColumn25.Width = 76
        '
        'BandedGridColumn26
        '
        Me.BandedGridColumn26.Caption = "林层结构"
        Me.BandedGridColumn26.FieldName = "LCJG"
        Me.BandedGridColumn26.Name = "BandedGridColumn26"
        Me.BandedGridColumn26.Visible = True
        Me.BandedGridColumn26.Width = 74
        '
        'BandedGridColumn27
        '
        Me.BandedGridColumn27.Caption = "龄组"
        Me.BandedGridColumn27.FieldName = "LZU"
        Me.BandedGridColumn27.Name = "BandedGridColumn27"
        Me.BandedGridColumn27.Visible = True
        Me.BandedGridColumn27.Width = 57
        '
        'BandedGridColumn28
        '
        Me.BandedGridColumn28.Caption = "平均树高"
        Me.BandedGridColumn28.FieldName = "PJSG"
        Me.BandedGridColumn28.Name = "BandedGridColumn28"
        Me.BandedGridColumn28.Visible = True
        Me.BandedGridColumn28.Width = 68
        '
        'BandedGridColumn29
        '
        Me.BandedGridColumn29.Caption = "平均胸径"
        Me.BandedGridColumn29.FieldName = "PJXJ"
        Me.BandedGridColumn29.Name = "BandedGridColumn29"
        Me.BandedGridColumn29.Visible = True
        Me.BandedGridColumn29.Width = 71
        '
        'BandedGridColumn30
        '
        Me.BandedGridColumn30.Caption = "每亩株数"
        Me.BandedGridColumn30.FieldName = "MMZS"
        Me.BandedGridColumn30.Name = "BandedGridColumn30"
        Me.BandedGridColumn30.Visible = True
        Me.BandedGridColumn30.Width = 66
        '
        'BandedGridColumn31
        '
        Me.BandedGridColumn31.Caption = "每亩蓄积"
        Me.BandedGridColumn31.FieldName = "MMXJ"
        Me.BandedGridColumn31.Name = "BandedGridColumn31"
        Me.BandedGridColumn31.Visible = True
        '
        'BandedGridColumn32
        '
        Me.BandedGridColumn32.Caption = "竹林株数"
        Me.BandedGridColumn32.FieldName = "ZLZS"
        Me.BandedGridColumn32.Name = "BandedGridColumn32"
        Me.BandedGridColumn32.Visible = True
        Me.BandedGridColumn32.Width = 95
        '
        'BandedGridColumn33
        '
        Me.BandedGridColumn33.Caption = "灾害"
        Me.BandedGridColumn33.FieldName = "ZH"
        Me.BandedGridColumn33.Name = "BandedGridColumn33"
        Me.BandedGridColumn33.OptionsFilter.AllowFilter = False
        Me.BandedGridColumn33.Visible = True
        Me.BandedGridColumn33.Width = 83
        '
        'BandedGridColumn34
        '
        Me.BandedGridColumn34.Caption = "发生林政案件次数"
        Me.BandedGridColumn34.FieldName = "CS"
        Me.BandedGridColumn34.Name = "BandedGridColumn34"
        Me.BandedGridColumn34.Visible = True
        Me.BandedGridColumn34.Width = 113
        '
        'BandedGridColumn35
        '
        Me.BandedGridColumn35.Caption = "变更原因"
        Me.BandedGridColumn35.FieldName = "BGYY"
        Me.BandedGridColumn35.Name = "BandedGridColumn35"
        Me.BandedGridColumn35.Visible = True
        Me.BandedGridColumn35.Width = 125
        '
        'BandedGridColumn36
        '
        Me.BandedGridColumn36.Caption = "村民组"
        Me.BandedGridColumn36.FieldName = "CMZ"
        Me.BandedGridColumn36.Name = "BandedGridColumn36"
        Me.BandedGridColumn36.Visible = True
        Me.BandedGridColumn36.Width = 50
        '
        'BandedGridColumn37
        '
        Me.BandedGridColumn37.Caption = "小地名"
        Me.BandedGridColumn37.FieldName = "XDM"
        Me.BandedGridColumn37.Name = "BandedGridColumn37"
        Me.BandedGridColumn37.Visible = True
        Me.BandedGridColumn37.Width = 47
        '
        'BandedGridColumn38
        '
        Me.BandedGridColumn38.Caption = "小班号"
        Me.BandedGridColumn38.FieldName = "XB"
        Me.BandedGridColumn38.Name = "BandedGridColumn38"
        Me.BandedGridColumn38.Visible = True
        Me.BandedGridColumn38.Width = 52
        '
        'BandedGridColumn39
        '
        Me.BandedGridColumn39.Caption = "界定书号"
        Me.BandedGridColumn39.FieldName = "JDSH"
        Me.BandedGridColumn39.Name = "BandedGridColumn39"
        Me.BandedGridColumn39.Visible = True
        Me.BandedGridColumn39.Width = 67
        '
        'BandedGridColumn40
        '
        Me.BandedGridColumn40.Caption = "小班类型"
        Me.BandedGridColumn40.FieldName = "DJXBH "
        Me.BandedGridColumn40.Name = "BandedGridColumn40"
        Me.BandedGridColumn40.Visible = True
        Me.BandedGridColumn40.Width = 67
        '
        'BandedGridColumn41
        '
        Me.BandedGridColumn41.Caption = "小班面积"
        Me.BandedGridColumn41.FieldName = "XBMJ "
        Me.BandedGridColumn41.Name = "BandedGridColumn41"
        Me.BandedGridColumn41.Visible = True
        '
        'BandedGridColumn42
        '
        Me.BandedGridColumn42.Caption = "林权证号"
        Me.BandedGridColumn42.FieldName = "LQZH "
        Me.BandedGridColumn42.Name = "BandedGridColumn42"
        Me.BandedGridColumn42.Visible = True
        Me.BandedGridColumn42.Width = 84
        '
        'BandedGridColumn43
        '
        Me.BandedGridColumn43.Caption = "林种"
        Me.BandedGridColumn43.FieldName = "LZ "
        Me.BandedGridColumn43.Name = "BandedGridColumn43"
        Me.BandedGridColumn43.Visible = True
        Me.BandedGridColumn43.Width = 74
        '
        'BandedGridColumn44
        '
        Me.BandedGridColumn44.Caption = "地类"
        Me.BandedGridColumn44.FieldName = "DL"
        Me.BandedGridColumn44.Name = "BandedGridColumn44"
        Me.BandedGridColumn44.Visible = True
        Me.BandedGridColumn44.Width = 65
        '
        'BandedGridColumn45
        '
        Me.BandedGridColumn45.Caption = "林地权属"
        Me.BandedGridColumn45.FieldName = "TDQS"
        Me.BandedGridColumn45.Name = "BandedGridColumn45"
        Me.BandedGridColumn45.Visible = True
        Me.BandedGridColumn45.Width = 65
        '
        'BandedGridColumn46
        '
        Me.BandedGridColumn46.Caption = "林木权属"
        Me.BandedGridColumn46.FieldName = "LMQS"
        Me.BandedGridColumn46.Name = "BandedGridColumn46"
        Me.BandedGridColumn46.Visible = True
        Me.BandedGridColumn46.Width = 64
        '
        'BandedGridColumn47
        '
        Me.BandedGridColumn47.Caption = "经营形式"
        Me.BandedGridColumn47.FieldName = "JYXS"
        Me.BandedGridColumn47.Name = "BandedGridColumn47"
        Me.BandedGridColumn47.Visible = True
        Me.BandedGridColumn47.Width = 94
        '
        'BandedGridColumn48
        '
        Me.BandedGridColumn48.Caption = "管护形式"
        Me.BandedGridColumn48.FieldName = "GHXS"
        Me.BandedGridColumn48.Name = "BandedGridColumn48"
        Me.BandedGridColumn48.Visible = True
        Me.BandedGridColumn48.Width = 77
        '
        'BandedGridColumn49
        '
        Me.BandedGridColumn49.Caption = "生态区位"
        Me.BandedGridColumn49.FieldName = "STQW"
        Me.BandedGridColumn49.Name = "BandedGridColumn49"
        Me.BandedGridColumn49.Visible = True
        Me.BandedGridColumn49.Width = 94
        '
        'BandedGridColumn50
        '
        Me.BandedGridColumn50.Caption = "所属分区"
        Me.BandedGridColumn50.FieldName = "SSFQ"
        Me.BandedGridColumn50.Name = "BandedGridColumn50"
        Me.BandedGridColumn50.Visible = True
        Me.BandedGridColumn50.Width = 66
        '
        'BandedGridColumn51
        '
        Me.BandedGridColumn51.Caption = "坡向"
        Me.BandedGridColumn51.FieldName = "PX"
        Me.BandedGridColumn51.Name = "BandedGridColumn51"
        Me.BandedGridColumn51.Visible = True
        Me.BandedGridColumn51.Width = 67
        '
        'BandedGridColumn52
        '
        Me.BandedGridColumn52.Caption = "坡位"
        Me.BandedGridColumn52.FieldName = "PW"
        Me.BandedGridColumn52.Name = "BandedGridColumn52"
        Me.BandedGridColumn52.Visible = True
        Me.BandedGridColumn52.Width = 59
        '
        'BandedGridColumn53
        '
        Me.BandedGridColumn53.Caption = "坡度"
        Me.BandedGridColumn53.FieldName = "PD"
        Me.BandedGridColumn53.Name = "BandedGridColumn53"
        Me.BandedGridColumn53.Visible = True
        Me.BandedGridColumn53.Width = 79
        '
        'BandedGridColumn54
        '
        Me.BandedGridColumn54.Caption = "植被盖度"
        Me.BandedGridColumn54.FieldName = "ZBGD"
        Me.BandedGridColumn54.Name = "BandedGridColumn54"
        Me.BandedGridColumn54.Visible = True
        Me.BandedGridColumn54.Width = 70
        '
        'BandedGridColumn55
        '
        Me.BandedGridColumn55.Caption = "郁闭度"
        Me.BandedGridColumn55.FieldName = "YBD"
        Me.BandedGridColumn55.Name = "BandedGridColumn55"
        Me.BandedGridColumn55.Visible = True
        Me.BandedGridColumn55.Width = 56
        '
        'BandedGridColumn56
        '
        Me.BandedGridColumn56.Caption = "二级林种"
        Me.BandedGridColumn56.FieldName = "EJLZ"
        Me.BandedGridColumn56.Name = "BandedGridColumn56"
        Me.BandedGridColumn56.Visible = True
        '
        'BandedGridColumn57
        '
        Me.BandedGridColumn57.Caption = "起源"
        Me.BandedGridColumn57.FieldName = "QY"
        Me.BandedGridColumn57.Name = "BandedGridColumn57"
        Me.BandedGridColumn57.Visible = True
        Me.BandedGridColumn57.Width = 78
        '
        'BandedGridColumn58
        '
        Me.BandedGridColumn58.Caption = "树种结构"
        Me.BandedGridColumn58.FieldName = "SZJG"
        Me.BandedGridColumn58.Name = "BandedGridColumn58"
        Me.BandedGridColumn58.Visible = True
        Me.BandedGridColumn58.Width = 59
        '
        'BandedGridColumn59
        '
        Me.BandedGridColumn59.Caption = "优势树种"
        Me.BandedGridColumn59.FieldName = "YSSZ"
        Me.BandedGridColumn59.Name = "BandedGridColumn59"
        Me.BandedGridColumn59.Visible = True
        Me.BandedGridColumn59.Width = 76
        '
        'BandedGridColumn60
        '
        Me.BandedGridColumn60.Caption = "林层结构"
        Me.BandedGridColumn60.FieldName = "LCJG"
        Me.BandedGridColumn60.Name = "BandedGridColumn60"
        Me.BandedGridColumn60.Visible = True
        Me.BandedGridColumn60.Width = 74
        '
        'BandedGridColumn61
        '
        Me.BandedGridColumn61.Caption = "龄组"
        Me.BandedGridColumn61.FieldName = "LZU"
        Me.BandedGridColumn61.Name = "BandedGridColumn61"
        Me.BandedGridColumn61.Visible = True
        Me.BandedGridColumn61.Width = 57
        '
        'BandedGridColumn62
        '
        Me.BandedGridColumn62.Caption = "平均树高"
        Me.BandedGridColumn62.FieldName = "PJSG"
        Me.BandedGridColumn62.Name = "BandedGridColumn62"
        Me.BandedGridColumn62.Visible = True
        Me.BandedGridColumn62.Width = 68
        '
        'BandedGridColumn63
        '
        Me.BandedGridColumn63.Caption = "平均胸径"
        Me.BandedGridColumn63.FieldName = "PJXJ"
        Me.BandedGridColumn63.Name = "BandedGridColumn63"
        Me.BandedGridColumn63.Visible = True
        Me.BandedGridColumn63.Width = 71
        '
        'BandedGridColumn64
        '
        Me.BandedGridColumn64.Caption = "每亩株数"
        Me.BandedGridColumn64.FieldName = "MMZS"
        Me.BandedGridColumn64.Name = "BandedGridColumn64"
        Me.BandedGridColumn64.Visible = True
        Me.BandedGridColumn64.Width = 66
        '
        'BandedGridColumn65
        '
        Me.BandedGridColumn65.Caption = "每亩蓄积"
        Me.BandedGridColumn65.FieldName = "MMXJ"
        Me.BandedGridColumn65.Name = "BandedGridColumn65"
        Me.BandedGridColumn65.Visible = True
        '
        'BandedGridColumn66
        '
        Me.BandedGridColumn66.Caption = "竹林株数"
        Me.BandedGridColumn66.FieldName = "ZLZS"
        Me.BandedGridColumn66.Name = "BandedGridColumn66"
        Me.BandedGridColumn66.Visible = True
        Me.BandedGridColumn66.Width = 95
        '
        'BandedGridColumn67
        '
        Me.BandedGridColumn67.Caption = "灾害"
        Me.BandedGridColumn67.FieldName = "ZH"
        Me.BandedGridColumn67.Name = "BandedGridColumn67"
        Me.BandedGridColumn67.OptionsFilter.AllowFilter = False
        Me.BandedGridColumn67.Visible = True
        Me.BandedGridColumn67.Width = 83
        '
        'BandedGridColumn68
        '
        Me.BandedGridColumn68.Caption = "发生林政案件次数"
        Me.BandedGridColumn68.FieldName = "CS"
        Me.BandedGridColumn68.Name = "BandedGridColumn68"
        Me.BandedGridColumn68.Visible = True
        Me.BandedGridColumn68.Width = 113
        '
        'BandedGridColumn69
        '
        Me.BandedGridColumn69.Caption = "变更原因"
        Me.BandedGridColumn69.FieldName = "BGYY"
        Me.BandedGridColumn69.Name = "BandedGridColumn69"
        Me.BandedGridColumn69.Visible = True
        Me.BandedGridColumn69.Width = 125
        '
        'UCQueryXbCx
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCQueryXbCx"
        Me.Size = New System.Drawing.Size(792, 469)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
