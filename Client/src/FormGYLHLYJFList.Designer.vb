<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGYLHLYJFList
    Inherits FormDataEdit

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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents SButton_Updata As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SButton_Delete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.SButton_Updata = New DevExpress.XtraEditors.SimpleButton
        Me.SButton_Delete = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(424, 17)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(152, 25)
        Me.GYLXBMX_CUN.TabIndex = 31
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(256, 17)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(152, 25)
        Me.GYLXBMX_XIANG.TabIndex = 30
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(80, 17)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(160, 25)
        Me.GYLXBMX_DWMC.TabIndex = 26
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
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupPanelText = "护林员经费列表"
        Me.BandedGridView1.Name = "BandedGridView1"
        '
        'GridBand1
        '
        Me.GridBand1.Name = "GridBand1"
        '
        'FormGYLHGQKList
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(922, 520)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormGYLHGQKList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "护林员经费列表"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
