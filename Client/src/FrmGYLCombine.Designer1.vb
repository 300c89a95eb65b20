Partial Class FormDataCover
    Inherits FormDataEdit

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only managed cleanup disposes the designer's component container; the base class Dispose
        ' runs for both disposing values.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The four buttons answer the overwrite prompt, each setting a different DialogResult. Label1
    ''' shows the prompt text taken from the form's Tag.
    ''' </summary>
    Friend WithEvents SimpleButtonAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonNo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonYes As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton

    'Windows 窗体设计器所必需的
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.SimpleButtonYes = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonNo = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonAll = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(328, 31)
        Me.Label1.TabIndex = 0
        '
        'SimpleButtonYes
        '
        Me.SimpleButtonYes.Location = New System.Drawing.Point(24, 48)
        Me.SimpleButtonYes.Name = "SimpleButtonYes"
        Me.SimpleButtonYes.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonYes.TabIndex = 1
        Me.SimpleButtonYes.Text = "是"
        '
        'SimpleButtonNo
        '
        Me.SimpleButtonNo.Location = New System.Drawing.Point(194, 48)
        Me.SimpleButtonNo.Name = "SimpleButtonNo"
        Me.SimpleButtonNo.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonNo.TabIndex = 2
        Me.SimpleButtonNo.Text = "否"
        '
        'SimpleButtonAll
        '
        Me.SimpleButtonAll.Location = New System.Drawing.Point(109, 48)
        Me.SimpleButtonAll.Name = "SimpleButtonAll"
        Me.SimpleButtonAll.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonAll.TabIndex = 3
        Me.SimpleButtonAll.Text = "全是"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(279, 48)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButtonCancel.TabIndex = 4
        Me.SimpleButtonCancel.Text = "取消导入"
        '
        'FormDataCover
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(376, 79)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonAll)
        Me.Controls.Add(Me.SimpleButtonNo)
        Me.Controls.Add(Me.SimpleButtonYes)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormDataCover"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "是否覆盖已有数据"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

End Class
