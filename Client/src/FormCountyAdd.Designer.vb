Partial Class FormCountyAdd
    Inherits FormDataEdit

    '窗体重写 Dispose，以清理组件列表。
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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LookUpEditSheng As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditDi As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditXian As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButtonZDMC As DevExpress.XtraEditors.SimpleButton
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormCountyAdd))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditSheng = New DevExpress.XtraEditors.LookUpEdit
        Me.LookUpEditDi = New DevExpress.XtraEditors.LookUpEdit
        Me.LookUpEditXian = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.SimpleButtonZDMC = New DevExpress.XtraEditors.SimpleButton
        CType(Me.LookUpEditSheng.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditDi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditXian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "省(直辖市)："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "地市："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(112, 129)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButtonOK.TabIndex = 4
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(208, 129)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButtonCancel.TabIndex = 5
        Me.SimpleButtonCancel.Text = "取消"
        '
        'LookUpEditSheng
        '
        Me.LookUpEditSheng.Location = New System.Drawing.Point(112, 17)
        Me.LookUpEditSheng.Name = "LookUpEditSheng"
        Me.LookUpEditSheng.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSheng.Properties.NullText = ""
        Me.LookUpEditSheng.Size = New System.Drawing.Size(144, 23)
        Me.LookUpEditSheng.TabIndex = 6
        '
        'LookUpEditDi
        '
        Me.LookUpEditDi.Location = New System.Drawing.Point(112, 51)
        Me.LookUpEditDi.Name = "LookUpEditDi"
        Me.LookUpEditDi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditDi.Properties.NullText = ""
        Me.LookUpEditDi.Size = New System.Drawing.Size(144, 23)
        Me.LookUpEditDi.TabIndex = 7
        '
        'LookUpEditXian
        '
        Me.LookUpEditXian.Location = New System.Drawing.Point(112, 86)
        Me.LookUpEditXian.Name = "LookUpEditXian"
        Me.LookUpEditXian.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditXian.Properties.NullText = ""
        Me.LookUpEditXian.Size = New System.Drawing.Size(144, 23)
        Me.LookUpEditXian.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "区县："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButtonZDMC
        '
        Me.SimpleButtonZDMC.Location = New System.Drawing.Point(16, 130)
        Me.SimpleButtonZDMC.Name = "SimpleButtonZDMC"
        Me.SimpleButtonZDMC.TabIndex = 10
        Me.SimpleButtonZDMC.Text = "自定名称..."
        '
        'FormCountyAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(298, 170)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButtonZDMC)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LookUpEditXian)
        Me.Controls.Add(Me.LookUpEditDi)
        Me.Controls.Add(Me.LookUpEditSheng)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCountyAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "确定区县名称"
        CType(Me.LookUpEditSheng.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditDi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditXian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
