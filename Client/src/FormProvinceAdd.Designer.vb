<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormProvinceAdd
    Inherits Client.FormDataEdit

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
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用Windows 窗体设计器修改它。不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextEditName = New DevExpress.XtraEditors.TextEdit
        Me.TextEditCode = New DevExpress.XtraEditors.TextEdit
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单位名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "代码"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditName
        '
        Me.TextEditName.EditValue = ""
        Me.TextEditName.Location = New System.Drawing.Point(80, 16)
        Me.TextEditName.Name = "TextEditName"
        Me.TextEditName.Properties.MaxLength = 20
        Me.TextEditName.Size = New System.Drawing.Size(168, 23)
        Me.TextEditName.TabIndex = 1
        '
        'TextEditCode
        '
        Me.TextEditCode.EditValue = ""
        Me.TextEditCode.Location = New System.Drawing.Point(80, 51)
        Me.TextEditCode.Name = "TextEditCode"
        Me.TextEditCode.Properties.MaxLength = 6
        Me.TextEditCode.Size = New System.Drawing.Size(168, 23)
        Me.TextEditCode.TabIndex = 2
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(47, 96)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.TabIndex = 3
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(143, 96)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.TabIndex = 4
        Me.SimpleButtonCancel.Text = "取消"
        '
        'FormProvinceAdd
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(264, 133)
        Me.ControlBox = False
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.TextEditCode)
        Me.Controls.Add(Me.TextEditName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormProvinceAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "自定省级单位名称和代码"
        CType(Me.TextEditName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
