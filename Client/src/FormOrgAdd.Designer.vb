Partial Class FormOrgAdd
    Inherits FormDataEdit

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

    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxOrgName As System.Windows.Forms.TextBox
    Friend WithEvents LabelErrMsg As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormOrgAdd))
        Me.TextBoxOrgName = New System.Windows.Forms.TextBox
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelErrMsg = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBoxOrgName
        '
        Me.TextBoxOrgName.Location = New System.Drawing.Point(88, 48)
        Me.TextBoxOrgName.MaxLength = 10
        Me.TextBoxOrgName.Name = "TextBoxOrgName"
        Me.TextBoxOrgName.Size = New System.Drawing.Size(160, 21)
        Me.TextBoxOrgName.TabIndex = 0
        Me.TextBoxOrgName.Text = ""
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(88, 88)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButtonOK.TabIndex = 1
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(176, 88)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButtonCancel.TabIndex = 2
        Me.SimpleButtonCancel.Text = "取消"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "名称："
        '
        'LabelErrMsg
        '
        Me.LabelErrMsg.ForeColor = System.Drawing.Color.Red
        Me.LabelErrMsg.Location = New System.Drawing.Point(24, 16)
        Me.LabelErrMsg.Name = "LabelErrMsg"
        Me.LabelErrMsg.Size = New System.Drawing.Size(224, 16)
        Me.LabelErrMsg.TabIndex = 6
        '
        'FormOrgAdd
        '
        Me.AcceptButton = Me.SimpleButtonOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.CancelButton = Me.SimpleButtonCancel
        Me.ClientSize = New System.Drawing.Size(282, 127)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelErrMsg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextBoxOrgName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOrgAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "123"
        Me.Text = "单位添加"
        Me.ResumeLayout(False)

    End Sub

End Class
