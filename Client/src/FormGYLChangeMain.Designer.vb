Partial Class FormGYLChangeMain
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 dispose 以清理组件列表。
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

    Friend WithEvents PanelQuery As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_NF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents PanelList As System.Windows.Forms.Panel
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelQuery = New DevExpress.XtraEditors.PanelControl
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GYLXBMX_NF = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.PanelList = New System.Windows.Forms.Panel
        CType(Me.PanelQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelQuery.SuspendLayout()
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelQuery
        '
        Me.PanelQuery.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.PanelQuery.Appearance.Options.UseBackColor = True
        Me.PanelQuery.Controls.Add(Me.Label8)
        Me.PanelQuery.Controls.Add(Me.Label7)
        Me.PanelQuery.Controls.Add(Me.Label6)
        Me.PanelQuery.Controls.Add(Me.Label5)
        Me.PanelQuery.Controls.Add(Me.Label4)
        Me.PanelQuery.Controls.Add(Me.GYLXBMX_NF)
        Me.PanelQuery.Controls.Add(Me.GYLXBMX_CUN)
        Me.PanelQuery.Controls.Add(Me.GYLXBMX_XIANG)
        Me.PanelQuery.Controls.Add(Me.GYLXBMX_DWMC)
        Me.PanelQuery.Controls.Add(Me.Label2)
        Me.PanelQuery.Controls.Add(Me.Label3)
        Me.PanelQuery.Controls.Add(Me.Label143)
        Me.PanelQuery.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelQuery.Location = New System.Drawing.Point(0, 0)
        Me.PanelQuery.Name = "PanelQuery"
        Me.PanelQuery.Size = New System.Drawing.Size(586, 34)
        Me.PanelQuery.TabIndex = 2
        Me.PanelQuery.Text = "PanelControl2"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(569, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 18)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(464, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 18)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "*"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(305, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 18)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(122, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 18)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 18)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_NF
        '
        Me.GYLXBMX_NF.EditValue = ""
        Me.GYLXBMX_NF.Location = New System.Drawing.Point(512, 5)
        Me.GYLXBMX_NF.Name = "GYLXBMX_NF"
        Me.GYLXBMX_NF.Properties.Mask.EditMask = "\d{4}"
        Me.GYLXBMX_NF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_NF.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_NF.Size = New System.Drawing.Size(56, 21)
        Me.GYLXBMX_NF.TabIndex = 4
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(384, 5)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(80, 21)
        Me.GYLXBMX_CUN.TabIndex = 3
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(220, 5)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(85, 21)
        Me.GYLXBMX_XIANG.TabIndex = 2
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(30, 5)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(92, 21)
        Me.GYLXBMX_DWMC.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(146, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 18)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "乡 (镇、场)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(328, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 18)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "村(工区)"
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(488, 7)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 18)
        Me.Label143.TabIndex = 20
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelList
        '
        Me.PanelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelList.Location = New System.Drawing.Point(0, 34)
        Me.PanelList.Name = "PanelList"
        Me.PanelList.Size = New System.Drawing.Size(586, 470)
        Me.PanelList.TabIndex = 4
        '
        'FormGYLChangeMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(586, 504)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelList)
        Me.Controls.Add(Me.PanelQuery)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLChangeMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据修改"
        CType(Me.PanelQuery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelQuery.ResumeLayout(False)
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
