Partial Class FormDataCombin
    Inherits FormDataEdit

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

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonOpen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCombine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenFileDialogData As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextBoxFile As System.Windows.Forms.TextBox
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelState As System.Windows.Forms.Label
    'Windows 窗体设计器所必需的
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormDataCombin))
        Me.OpenFileDialogData = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBoxFile = New System.Windows.Forms.TextBox
        Me.SimpleButtonOpen = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCombine = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton
        Me.LabelState = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'OpenFileDialogData
        '
        Me.OpenFileDialogData.DefaultExt = "mdb"
        Me.OpenFileDialogData.Filter = "(*.mdb)|*.mdb"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "数据文件："
        '
        'TextBoxFile
        '
        Me.TextBoxFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBoxFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBoxFile.Location = New System.Drawing.Point(24, 43)
        Me.TextBoxFile.Name = "TextBoxFile"
        Me.TextBoxFile.ReadOnly = True
        Me.TextBoxFile.Size = New System.Drawing.Size(344, 21)
        Me.TextBoxFile.TabIndex = 1
        Me.TextBoxFile.Text = ""
        '
        'SimpleButtonOpen
        '
        Me.SimpleButtonOpen.Location = New System.Drawing.Point(72, 86)
        Me.SimpleButtonOpen.Name = "SimpleButtonOpen"
        Me.SimpleButtonOpen.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButtonOpen.TabIndex = 1
        Me.SimpleButtonOpen.Text = "打开文件.."
        '
        'SimpleButtonCombine
        '
        Me.SimpleButtonCombine.Enabled = False
        Me.SimpleButtonCombine.Location = New System.Drawing.Point(172, 86)
        Me.SimpleButtonCombine.Name = "SimpleButtonCombine"
        Me.SimpleButtonCombine.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButtonCombine.TabIndex = 3
        Me.SimpleButtonCombine.Text = "开始合并"
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(272, 86)
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButtonClose.TabIndex = 4
        Me.SimpleButtonClose.Text = "关闭"
        '
        'LabelState
        '
        Me.LabelState.Location = New System.Drawing.Point(25, 120)
        Me.LabelState.Name = "LabelState"
        Me.LabelState.Size = New System.Drawing.Size(344, 16)
        Me.LabelState.TabIndex = 5
        '
        'FormDataCombin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(394, 144)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelState)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.Controls.Add(Me.SimpleButtonCombine)
        Me.Controls.Add(Me.SimpleButtonOpen)
        Me.Controls.Add(Me.TextBoxFile)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDataCombin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "数据合并"
        Me.ResumeLayout(False)

    End Sub

End Class
