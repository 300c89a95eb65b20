Partial Class xiaoban_ChooseWin
    Inherits FormDataEdit

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    '该调用是 Windows 窗体设计器所必需的。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(xiaoban_ChooseWin))
        Me.xiaoban_treeview = New System.Windows.Forms.TreeView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveBtn = New DevExpress.XtraEditors.SimpleButton
        Me.CancleBtn = New DevExpress.XtraEditors.SimpleButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'xiaoban_treeview
        '
        Me.xiaoban_treeview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.xiaoban_treeview.CheckBoxes = True
        Me.xiaoban_treeview.HideSelection = False
        Me.xiaoban_treeview.ImageIndex = -1
        Me.xiaoban_treeview.Location = New System.Drawing.Point(8, 9)
        Me.xiaoban_treeview.Name = "xiaoban_treeview"
        Me.xiaoban_treeview.SelectedImageIndex = -1
        Me.xiaoban_treeview.Size = New System.Drawing.Size(232, 431)
        Me.xiaoban_treeview.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'SaveBtn
        '
        Me.SaveBtn.Location = New System.Drawing.Point(248, 32)
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(64, 24)
        Me.SaveBtn.TabIndex = 12
        Me.SaveBtn.Text = "保存 "
        '
        'CancleBtn
        '
        Me.CancleBtn.Location = New System.Drawing.Point(248, 72)
        Me.CancleBtn.Name = "CancleBtn"
        Me.CancleBtn.Size = New System.Drawing.Size(64, 24)
        Me.CancleBtn.TabIndex = 13
        Me.CancleBtn.Text = "取消"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 448)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(280, 24)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "编号表示说明：林班号-小班号:小班面积"
        '
        'xiaoban_ChooseWin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(322, 479)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CancleBtn)
        Me.Controls.Add(Me.SaveBtn)
        Me.Controls.Add(Me.xiaoban_treeview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xiaoban_ChooseWin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "小班选择"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents xiaoban_treeview As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SaveBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancleBtn As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
