Partial Class XtraFormAdout
    Inherits DevExpress.XtraEditors.XtraForm

    'Form 重写 Dispose，以清理组件列表。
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

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonVersion As DevExpress.XtraEditors.SimpleButton
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(XtraFormAdout))
        Me.Label5 = New System.Windows.Forms.Label
        Me.SimpleButtonVersion = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(264, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "版本号："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButtonVersion
        '
        Me.SimpleButtonVersion.Location = New System.Drawing.Point(23, 188)
        Me.SimpleButtonVersion.Name = "SimpleButtonVersion"
        Me.SimpleButtonVersion.Size = New System.Drawing.Size(69, 23)
        Me.SimpleButtonVersion.TabIndex = 16
        Me.SimpleButtonVersion.Text = "版本说明"
        Me.SimpleButtonVersion.Visible = False
        '
        'XtraFormAdout
        '
        Me.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(400, 279)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButtonVersion)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "XtraFormAdout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "关于"
        Me.ResumeLayout(False)

    End Sub

End Class
