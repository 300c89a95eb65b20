Partial Class CreateStatistics
    Inherits FormDataEdit

#Region " Windows Form Designer generated code "

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMessages As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonSaveAS As DevExpress.XtraEditors.SimpleButton

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMessages = New System.Windows.Forms.Label
        Me.SimpleButtonClose = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonSaveAS = New DevExpress.XtraEditors.SimpleButton
        Me.SuspendLayout()
        '
        'lblMessages
        '
        Me.lblMessages.Location = New System.Drawing.Point(48, 24)
        Me.lblMessages.Name = "lblMessages"
        Me.lblMessages.Size = New System.Drawing.Size(256, 16)
        Me.lblMessages.TabIndex = 0
        Me.lblMessages.Text = "正在更新统计表数据,请稍候..."
        '
        'SimpleButtonClose
        '
        Me.SimpleButtonClose.Location = New System.Drawing.Point(176, 64)
        Me.SimpleButtonClose.Name = "SimpleButtonClose"
        Me.SimpleButtonClose.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButtonClose.TabIndex = 5
        Me.SimpleButtonClose.Text = "关闭"
        '
        'SimpleButtonSaveAS
        '
        Me.SimpleButtonSaveAS.Enabled = False
        Me.SimpleButtonSaveAS.Location = New System.Drawing.Point(56, 64)
        Me.SimpleButtonSaveAS.Name = "SimpleButtonSaveAS"
        Me.SimpleButtonSaveAS.Size = New System.Drawing.Size(88, 23)
        Me.SimpleButtonSaveAS.TabIndex = 6
        Me.SimpleButtonSaveAS.Text = "另存为"
        '
        'CreateStatistics
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(320, 125)
        Me.Controls.Add(Me.SimpleButtonSaveAS)
        Me.Controls.Add(Me.SimpleButtonClose)
        Me.Controls.Add(Me.lblMessages)
        Me.Name = "CreateStatistics"
        Me.Text = "CreateStatistics"
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
