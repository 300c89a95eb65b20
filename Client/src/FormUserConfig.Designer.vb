<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormUserConfig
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

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPsw As System.Windows.Forms.TextBox
    Friend WithEvents LabelErrMsg As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAcc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPswOld As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPswCheck As System.Windows.Forms.TextBox
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormUserConfig))
        Me.TextBoxPsw = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.LabelErrMsg = New System.Windows.Forms.Label
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.TextBoxPswOld = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.TextBoxAcc = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxPswCheck = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'TextBoxPsw
        '
        Me.TextBoxPsw.Location = New System.Drawing.Point(102, 129)
        Me.TextBoxPsw.MaxLength = 10
        Me.TextBoxPsw.Name = "TextBoxPsw"
        Me.TextBoxPsw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPsw.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxPsw.TabIndex = 21
        Me.TextBoxPsw.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 18)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "  新密码："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelErrMsg
        '
        Me.LabelErrMsg.ForeColor = System.Drawing.Color.Red
        Me.LabelErrMsg.Location = New System.Drawing.Point(30, 17)
        Me.LabelErrMsg.Name = "LabelErrMsg"
        Me.LabelErrMsg.Size = New System.Drawing.Size(232, 17)
        Me.LabelErrMsg.TabIndex = 19
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(174, 197)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.TabIndex = 18
        Me.SimpleButtonCancel.Text = "取消"
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(78, 197)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.TabIndex = 17
        Me.SimpleButtonOK.Text = "确定"
        '
        'TextBoxPswOld
        '
        Me.TextBoxPswOld.Location = New System.Drawing.Point(102, 103)
        Me.TextBoxPswOld.MaxLength = 10
        Me.TextBoxPswOld.Name = "TextBoxPswOld"
        Me.TextBoxPswOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPswOld.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxPswOld.TabIndex = 16
        Me.TextBoxPswOld.Text = ""
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(102, 77)
        Me.TextBoxName.MaxLength = 10
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxName.TabIndex = 15
        Me.TextBoxName.Text = ""
        '
        'TextBoxAcc
        '
        Me.TextBoxAcc.Location = New System.Drawing.Point(102, 51)
        Me.TextBoxAcc.MaxLength = 10
        Me.TextBoxAcc.Name = "TextBoxAcc"
        Me.TextBoxAcc.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxAcc.TabIndex = 14
        Me.TextBoxAcc.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(30, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 18)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "  旧密码："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(30, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 19)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "用户名称："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(30, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(72, 18)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "用户帐号："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBoxPswCheck
        '
        Me.TextBoxPswCheck.Location = New System.Drawing.Point(102, 154)
        Me.TextBoxPswCheck.MaxLength = 10
        Me.TextBoxPswCheck.Name = "TextBoxPswCheck"
        Me.TextBoxPswCheck.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPswCheck.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxPswCheck.TabIndex = 23
        Me.TextBoxPswCheck.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(14, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 18)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "新密码确认："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FormUserConfig
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(292, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxPswCheck)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxPsw)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelErrMsg)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextBoxPswOld)
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.TextBoxAcc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUserConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "用户信息修改"
        Me.ResumeLayout(False)

    End Sub

End Class
