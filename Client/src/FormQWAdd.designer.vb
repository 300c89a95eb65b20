<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormQWAdd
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextEditQWMC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BTNOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNNO As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxFW As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelDanWei As System.Windows.Forms.Label
    '注意:  以下过程是Windows 窗体设计器所必需的，可以使用Windows 窗体设计器修改。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextEditQWMC = New DevExpress.XtraEditors.TextEdit
        Me.BTNOK = New DevExpress.XtraEditors.SimpleButton
        Me.BTNNO = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxFW = New DevExpress.XtraEditors.TextEdit
        Me.LabelDanWei = New System.Windows.Forms.Label
        CType(Me.TextEditQWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBoxFW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "区位名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEditQWMC
        '
        Me.TextEditQWMC.EditValue = ""
        Me.TextEditQWMC.Location = New System.Drawing.Point(88, 26)
        Me.TextEditQWMC.Name = "TextEditQWMC"
        Me.TextEditQWMC.Properties.MaxLength = 10
        Me.TextEditQWMC.Size = New System.Drawing.Size(176, 23)
        Me.TextEditQWMC.TabIndex = 1
        '
        'BTNOK
        '
        Me.BTNOK.Location = New System.Drawing.Point(72, 120)
        Me.BTNOK.Name = "BTNOK"
        Me.BTNOK.Size = New System.Drawing.Size(72, 22)
        Me.BTNOK.TabIndex = 2
        Me.BTNOK.Text = "确定"
        '
        'BTNNO
        '
        Me.BTNNO.Location = New System.Drawing.Point(160, 120)
        Me.BTNNO.Name = "BTNNO"
        Me.BTNNO.Size = New System.Drawing.Size(72, 22)
        Me.BTNNO.TabIndex = 3
        Me.BTNNO.Text = "取消"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 24)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "区位描述"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'TextBoxFW
        '
        Me.TextBoxFW.EditValue = "请填数字"
        Me.TextBoxFW.Location = New System.Drawing.Point(88, 72)
        Me.TextBoxFW.Name = "TextBoxFW"
        Me.TextBoxFW.Properties.Mask.EditMask = "##,###,##0.00"
        Me.TextBoxFW.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextBoxFW.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextBoxFW.Properties.MaxLength = 10
        Me.TextBoxFW.Size = New System.Drawing.Size(104, 23)
        Me.TextBoxFW.TabIndex = 1
        Me.TextBoxFW.Visible = False
        '
        'LabelDanWei
        '
        Me.LabelDanWei.Location = New System.Drawing.Point(200, 72)
        Me.LabelDanWei.Name = "LabelDanWei"
        Me.LabelDanWei.Size = New System.Drawing.Size(80, 24)
        Me.LabelDanWei.TabIndex = 4
        Me.LabelDanWei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelDanWei.Visible = False
        '
        'FormQWAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(290, 159)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BTNNO)
        Me.Controls.Add(Me.BTNOK)
        Me.Controls.Add(Me.TextEditQWMC)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxFW)
        Me.Controls.Add(Me.LabelDanWei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormQWAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "区位名称添加"
        CType(Me.TextEditQWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBoxFW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
