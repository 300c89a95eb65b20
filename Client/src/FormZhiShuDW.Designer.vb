<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormZhiShuDW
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextEditName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。 
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditCode = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单位名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 25)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "代码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditName
        '
        Me.TextEditName.EditValue = ""
        Me.TextEditName.Location = New System.Drawing.Point(80, 48)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.Properties.MaxLength = 20
        Me.TextEditName.Size = New System.Drawing.Size(160, 23)
        Me.TextEditName.TabIndex = 1
        '
        'TextEditCode
        '
        Me.TextEditCode.EditValue = ""
        Me.TextEditCode.Location = New System.Drawing.Point(80, 80)
        Me.TextEditCode.Name = "TextEditCode"
        Me.TextEditCode.Properties.MaxLength = 6
        Me.TextEditCode.Size = New System.Drawing.Size(160, 23)
        Me.TextEditCode.TabIndex = 2
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(44, 120)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonOK.TabIndex = 3
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(140, 120)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonCancel.TabIndex = 3
        Me.SimpleButtonCancel.Text = "取消"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(264, 32)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "注意：所有自定单位代码均由所属省级单位统一分配，请与所属省级单位确认后再输入"
        '
        'FormZhiShuDW
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(266, 159)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextEditCode)
        Me.Controls.Add(Me.TextEditName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormZhiShuDW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自定单位名称代码"
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
