<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormGYLGGGLZCList
    Inherits Client.FormDataEdit

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SButton_Updata As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SButton_Delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VillageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TownshipLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DistrictLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.SButton_Updata = New DevExpress.XtraEditors.SimpleButton
        Me.SButton_Delete = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.VillageLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.TownshipLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.DistrictLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TownshipLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DistrictLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.SButton_Updata)
        Me.PanelControl1.Controls.Add(Me.SButton_Delete)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.VillageLookup)
        Me.PanelControl1.Controls.Add(Me.TownshipLookup)
        Me.PanelControl1.Controls.Add(Me.DistrictLookup)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(922, 60)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Text = "PanelControl1"
        '
        'SButton_Updata
        '
        Me.SButton_Updata.Location = New System.Drawing.Point(696, 17)
        Me.SButton_Updata.Name = "SButton_Updata"
        Me.SButton_Updata.TabIndex = 36
        Me.SButton_Updata.Text = "修改"
        '
        'SButton_Delete
        '
        Me.SButton_Delete.Location = New System.Drawing.Point(776, 17)
        Me.SButton_Delete.Name = "SButton_Delete"
        Me.SButton_Delete.TabIndex = 34
        Me.SButton_Delete.Text = "删除"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(592, 17)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.TabIndex = 32
        Me.SimpleButton1.Text = "浏览"
        '
        'VillageLookup
        '
        Me.VillageLookup.Location = New System.Drawing.Point(424, 17)
        Me.VillageLookup.Name = "GYLXBMX_CUN"
        Me.VillageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookup.Properties.NullText = ""
        Me.VillageLookup.Size = New System.Drawing.Size(152, 25)
        Me.VillageLookup.TabIndex = 31
        '
        'TownshipLookup
        '
        Me.TownshipLookup.Location = New System.Drawing.Point(256, 17)
        Me.TownshipLookup.Name = "GYLXBMX_XIANG"
        Me.TownshipLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TownshipLookup.Properties.NullText = ""
        Me.TownshipLookup.Size = New System.Drawing.Size(152, 25)
        Me.TownshipLookup.TabIndex = 30
        '
        'DistrictLookup
        '
        Me.DistrictLookup.Location = New System.Drawing.Point(80, 17)
        Me.DistrictLookup.Name = "GYLXBMX_DWMC"
        Me.DistrictLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DistrictLookup.Properties.NullText = ""
        Me.DistrictLookup.Size = New System.Drawing.Size(160, 25)
        Me.DistrictLookup.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "单位名称"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 60)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(922, 460)
        Me.GridControl1.TabIndex = 2
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand3})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupPanelText = "公共管理支出项目列表"
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand3
        '
        Me.GridBand3.Name = "GridBand3"
        '
        'FormGYLJJGHList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(922, 520)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormGYLJJGHList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公共管理支出项目列表"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TownshipLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DistrictLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
