<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInputBase
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer 

    Friend WithEvents PanelItemlist As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelButton As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ListBoxID As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents PanelTitle As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelID As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelButtonRight As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelItemlist = New DevExpress.XtraEditors.PanelControl
        Me.PanelID = New DevExpress.XtraEditors.PanelControl
        Me.ListBoxID = New DevExpress.XtraEditors.ListBoxControl
        Me.PanelTitle = New DevExpress.XtraEditors.PanelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelButton = New DevExpress.XtraEditors.PanelControl
        Me.PanelButtonRight = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.btnDelete = New DevExpress.XtraEditors.SimpleButton
        Me.btnAdd = New DevExpress.XtraEditors.SimpleButton
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelItemlist, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelItemlist.SuspendLayout()
        CType(Me.PanelID, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelID.SuspendLayout()
        CType(Me.ListBoxID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitle.SuspendLayout()
        CType(Me.PanelButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButton.SuspendLayout()
        CType(Me.PanelButtonRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelButtonRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelItemlist
        '
        Me.PanelItemlist.Controls.Add(Me.PanelID)
        Me.PanelItemlist.Controls.Add(Me.PanelTitle)
        Me.PanelItemlist.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelItemlist.Location = New System.Drawing.Point(578, 0)
        Me.PanelItemlist.Name = "PanelItemlist"
        Me.PanelItemlist.Size = New System.Drawing.Size(114, 468)
        Me.PanelItemlist.TabIndex = 1
        Me.PanelItemlist.Text = "PanelControl1"
        '
        'PanelID
        '
        Me.PanelID.Controls.Add(Me.ListBoxID)
        Me.PanelID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelID.Location = New System.Drawing.Point(3, 32)
        Me.PanelID.Name = "PanelID"
        Me.PanelID.Size = New System.Drawing.Size(108, 433)
        Me.PanelID.TabIndex = 2
        Me.PanelID.Text = "PanelControl1"
        '
        'ListBoxID
        '
        Me.ListBoxID.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBoxID.Appearance.Options.UseFont = True
        Me.ListBoxID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxID.ItemHeight = 19
        Me.ListBoxID.Location = New System.Drawing.Point(3, 3)
        Me.ListBoxID.Name = "ListBoxID"
        Me.ListBoxID.Size = New System.Drawing.Size(102, 427)
        Me.ListBoxID.TabIndex = 101
        '
        'PanelTitle
        '
        Me.PanelTitle.Controls.Add(Me.Label1)
        Me.PanelTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitle.Location = New System.Drawing.Point(3, 3)
        Me.PanelTitle.Name = "PanelTitle"
        Me.PanelTitle.Size = New System.Drawing.Size(108, 29)
        Me.PanelTitle.TabIndex = 1
        Me.PanelTitle.Text = "PanelControl1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 100
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelButton
        '
        Me.PanelButton.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelButton.Controls.Add(Me.PanelButtonRight)
        Me.PanelButton.Location = New System.Drawing.Point(0, 399)
        Me.PanelButton.Name = "PanelButton"
        Me.PanelButton.Size = New System.Drawing.Size(578, 69)
        Me.PanelButton.TabIndex = 2
        Me.PanelButton.Text = "PanelControl2"
        '
        'PanelButtonRight
        '
        Me.PanelButtonRight.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelButtonRight.Controls.Add(Me.SimpleButton1)
        Me.PanelButtonRight.Controls.Add(Me.btnDelete)
        Me.PanelButtonRight.Controls.Add(Me.btnAdd)
        Me.PanelButtonRight.Controls.Add(Me.btnSave)
        Me.PanelButtonRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelButtonRight.Location = New System.Drawing.Point(101, 0)
        Me.PanelButtonRight.Name = "PanelButtonRight"
        Me.PanelButtonRight.Size = New System.Drawing.Size(477, 69)
        Me.PanelButtonRight.TabIndex = 0
        Me.PanelButtonRight.Text = "PanelControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(143, 8)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(102, 23)
        Me.SimpleButton1.TabIndex = 105
        Me.SimpleButton1.Text = "小班数据导入.."
        Me.SimpleButton1.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(400, 9)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 23)
        Me.btnDelete.TabIndex = 104
        Me.btnDelete.Text = "删除"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(328, 9)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(64, 23)
        Me.btnAdd.TabIndex = 103
        Me.btnAdd.Text = "增加"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(256, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 23)
        Me.btnSave.TabIndex = 102
        Me.btnSave.Text = "保存"
        '
        'UCInputBase
        '
        Me.Controls.Add(Me.PanelButton)
        Me.Controls.Add(Me.PanelItemlist)
        Me.Name = "UCInputBase"
        Me.Size = New System.Drawing.Size(692, 468)
        CType(Me.PanelItemlist, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelItemlist.ResumeLayout(False)
        CType(Me.PanelID, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelID.ResumeLayout(False)
        CType(Me.ListBoxID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTitle.ResumeLayout(False)
        CType(Me.PanelButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButton.ResumeLayout(False)
        CType(Me.PanelButtonRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelButtonRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
