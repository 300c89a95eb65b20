Partial Class FormXBDataImport
    Inherits FormDataEdit

    '窗体重写 dispose，以清理组件列表。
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
    Friend WithEvents TextBoxImpFile As System.Windows.Forms.TextBox
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonOpen As DevExpress.XtraEditors.SimpleButton
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents OpenFileDialogImp As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxImpFile = New System.Windows.Forms.TextBox
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonOpen = New DevExpress.XtraEditors.SimpleButton
        Me.OpenFileDialogImp = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "导入文件："
        '
        'TextBoxImpFile
        '
        Me.TextBoxImpFile.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxImpFile.Name = "TextBoxImpFile"
        Me.TextBoxImpFile.ReadOnly = True
        Me.TextBoxImpFile.Size = New System.Drawing.Size(256, 21)
        Me.TextBoxImpFile.TabIndex = 1
        Me.TextBoxImpFile.Text = ""
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Enabled = False
        Me.SimpleButtonOK.Location = New System.Drawing.Point(104, 80)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.TabIndex = 2
        Me.SimpleButtonOK.Text = "导入"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(192, 80)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.TabIndex = 3
        Me.SimpleButtonCancel.Text = "取消"
        '
        'SimpleButtonOpen
        '
        Me.SimpleButtonOpen.Location = New System.Drawing.Point(16, 80)
        Me.SimpleButtonOpen.Name = "SimpleButtonOpen"
        Me.SimpleButtonOpen.TabIndex = 4
        Me.SimpleButtonOpen.Text = "打开..."
        '
        'OpenFileDialogImp
        '
        Me.OpenFileDialogImp.Filter = "(*.xls)|*.xls"
        '
        'FormXBDataImport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(292, 125)
        Me.Controls.Add(Me.SimpleButtonOpen)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextBoxImpFile)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "FormXBDataImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "小班数据导入"
        Me.ResumeLayout(False)

    End Sub

End Class
