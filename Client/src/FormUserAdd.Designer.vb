Partial Class FormUserAdd
    Inherits FormDataEdit

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxAcc As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPsw As System.Windows.Forms.TextBox
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelErrMsg As System.Windows.Forms.Label
    Friend WithEvents TextBoxPswCheck As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。    
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormUserAdd))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBoxAcc = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.TextBoxPsw = New System.Windows.Forms.TextBox
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.LabelErrMsg = New System.Windows.Forms.Label
        Me.TextBoxPswCheck = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "用户帐号："
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "用户名称："
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "用户密码："
        '
        'TextBoxAcc
        '
        Me.TextBoxAcc.Location = New System.Drawing.Point(104, 48)
        Me.TextBoxAcc.MaxLength = 10
        Me.TextBoxAcc.Name = "TextBoxAcc"
        Me.TextBoxAcc.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxAcc.TabIndex = 3
        Me.TextBoxAcc.Text = ""
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(104, 74)
        Me.TextBoxName.MaxLength = 10
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxName.TabIndex = 4
        Me.TextBoxName.Text = ""
        '
        'TextBoxPsw
        '
        Me.TextBoxPsw.Location = New System.Drawing.Point(104, 100)
        Me.TextBoxPsw.MaxLength = 10
        Me.TextBoxPsw.Name = "TextBoxPsw"
        Me.TextBoxPsw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPsw.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxPsw.TabIndex = 5
        Me.TextBoxPsw.Text = ""
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(80, 176)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 21)
        Me.SimpleButtonOK.TabIndex = 7
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(176, 176)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 21)
        Me.SimpleButtonCancel.TabIndex = 8
        Me.SimpleButtonCancel.Text = "取消"
        '
        'LabelErrMsg
        '
        Me.LabelErrMsg.ForeColor = System.Drawing.Color.Red
        Me.LabelErrMsg.Location = New System.Drawing.Point(32, 16)
        Me.LabelErrMsg.Name = "LabelErrMsg"
        Me.LabelErrMsg.Size = New System.Drawing.Size(232, 16)
        Me.LabelErrMsg.TabIndex = 8
        '
        'TextBoxPswCheck
        '
        Me.TextBoxPswCheck.Location = New System.Drawing.Point(104, 127)
        Me.TextBoxPswCheck.MaxLength = 10
        Me.TextBoxPswCheck.Name = "TextBoxPswCheck"
        Me.TextBoxPswCheck.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPswCheck.Size = New System.Drawing.Size(144, 21)
        Me.TextBoxPswCheck.TabIndex = 6
        Me.TextBoxPswCheck.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(32, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 17)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "密码确认："
        '
        'FormUserAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(292, 221)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxPswCheck)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelErrMsg)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextBoxPsw)
        Me.Controls.Add(Me.TextBoxName)
        Me.Controls.Add(Me.TextBoxAcc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormUserAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FormUserAdd"
        Me.ResumeLayout(False)

    End Sub

End Class
