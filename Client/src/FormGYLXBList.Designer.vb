Partial Public Class FormGYLXBList
    Inherits Client.FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 dispose 以清理组件列表。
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

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SButton_Delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SButton_Updata As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridColumn1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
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
    Friend WithEvents BandedGridColumn2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.SButton_Updata = New DevExpress.XtraEditors.SimpleButton()
        Me.SButton_Delete = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit()
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit()
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridColumn1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn9 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn10 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn11 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn12 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn13 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn14 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn15 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn16 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn17 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn18 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn19 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn20 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn21 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn22 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn23 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn24 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn25 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn26 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn27 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn28 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn29 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn30 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn31 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn32 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn33 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn34 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.BandedGridColumn35 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SButton_Updata)
        Me.PanelControl1.Controls.Add(Me.SButton_Delete)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_CUN)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_XIANG)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_DWMC)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(922, 56)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'SButton_Updata
        '
        Me.SButton_Updata.Location = New System.Drawing.Point(696, 16)
        Me.SButton_Updata.Name = "SButton_Updata"
        Me.SButton_Updata.TabIndex = 36
        Me.SButton_Updata.Text = "修改"
        '
        'SButton_Delete
        '
        Me.SButton_Delete.Location = New System.Drawing.Point(776, 16)
        Me.SButton_Delete.Name = "SButton_Delete"
        Me.SButton_Delete.TabIndex = 34
        Me.SButton_Delete.Text = "删除"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(592, 16)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.TabIndex = 32
        Me.SimpleButton1.Text = "浏览"
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(424, 16)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(152, 25)
        Me.GYLXBMX_CUN.TabIndex = 31
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(256, 16)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(152, 25)
        Me.GYLXBMX_XIANG.TabIndex = 30
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(80, 16)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(160, 25)
        Me.GYLXBMX_DWMC.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "单位名称"
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.GridControl1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 56)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(922, 464)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Appearance.Options.UseTextOptions = True
        Me.GridControl1.EmbeddedNavigator.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(8, 7)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(906, 448)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Appearance.Row.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.BandedGridColumn1, Me.BandedGridColumn2, Me.BandedGridColumn3, Me.BandedGridColumn4, Me.BandedGridColumn5, Me.BandedGridColumn6, Me.BandedGridColumn7, Me.BandedGridColumn8, Me.BandedGridColumn9, Me.BandedGridColumn10, Me.BandedGridColumn11, Me.BandedGridColumn12, Me.BandedGridColumn13, Me.BandedGridColumn14, Me.BandedGridColumn15, Me.BandedGridColumn16, Me.BandedGridColumn17, Me.BandedGridColumn18, Me.BandedGridColumn19, Me.BandedGridColumn20, Me.BandedGridColumn21, Me.BandedGridColumn22, Me.BandedGridColumn23, Me.BandedGridColumn24, Me.BandedGridColumn25, Me.BandedGridColumn26, Me.BandedGridColumn27, Me.BandedGridColumn28, Me.BandedGridColumn29, Me.BandedGridColumn30, Me.BandedGridColumn31, Me.BandedGridColumn32, Me.BandedGridColumn33, Me.BandedGridColumn34, Me.BandedGridColumn35})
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
        Me.GridBand1.Columns.Add(Me.BandedGridColumn2)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn3)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn4)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn5)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn6)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn7)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn8)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn9)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn10)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn11)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn12)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn13)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn14)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn15)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn16)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn17)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn18)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn19)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn20)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn21)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn22)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn23)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn24)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn25)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn26)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn27)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn28)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn29)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn30)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn31)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn32)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn33)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn34)
        Me.GridBand1.Columns.Add(Me.BandedGridColumn35)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 2569
        '
        'BandedGridColumn1
        '
        Me.BandedGridColumn1.Caption = "林班号"
        Me.BandedGridColumn1.FieldName = "LB"
        Me.BandedGridColumn1.Name = "BandedGridColumn1"
        Me.BandedGridColumn1.Visible = True
        Me.BandedGridColumn1.Width = 73
        '
        'BandedGridColumn2
        '
        Me.BandedGridColumn2.Caption = "村民组"
        Me.BandedGridColumn2.FieldName = "CMZ"
        Me.BandedGridColumn2.Name = "BandedGridColumn2"
        Me.BandedGridColumn2.Visible = True
        Me.BandedGridColumn2.Width = 57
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
        Me.BandedGridColumn6.FieldName = "DJXBH"
        Me.BandedGridColumn6.Name = "BandedGridColumn6"
        Me.BandedGridColumn6.Visible = True
        Me.BandedGridColumn6.Width = 55
        '
        'BandedGridColumn7
        '
        Me.BandedGridColumn7.Caption = "小班面积"
        Me.BandedGridColumn7.FieldName = "XBMJ"
        Me.BandedGridColumn7.Name = "BandedGridColumn7"
        Me.BandedGridColumn7.Visible = True
        '
        'BandedGridColumn8
        '
        Me.BandedGridColumn8.Caption = "林权证号"
        Me.BandedGridColumn8.FieldName = "LQZH"
        Me.BandedGridColumn8.Name = "BandedGridColumn8"
        Me.BandedGridColumn8.Visible = True
        Me.BandedGridColumn8.Width = 84
        '
        'BandedGridColumn9
        '
        Me.BandedGridColumn9.Caption = "林种"
        Me.BandedGridColumn9.FieldName = "LZ"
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
        'FormGYLXBList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(922, 520)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormGYLXBList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公益林小班列表"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
