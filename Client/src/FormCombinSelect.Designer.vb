Partial Class FormCombinSelect
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.RadioGroupSelect = New DevExpress.XtraEditors.RadioGroup()
        Me.SimpleButtonOK = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit()
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit()
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.RadioGroupSelect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadioGroupSelect
        '
        Me.RadioGroupSelect.EditValue = 1
        Me.RadioGroupSelect.Location = New System.Drawing.Point(25, 48)
        Me.RadioGroupSelect.Name = "RadioGroupSelect"
        Me.RadioGroupSelect.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "导入选定范围内所有小班数据"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "只导入选定范围内经过手工录入或修改过的小班数据")})
        Me.RadioGroupSelect.Size = New System.Drawing.Size(312, 56)
        Me.RadioGroupSelect.TabIndex = 0
        '
        'SimpleButtonOK
        '
        Me.SimpleButtonOK.Location = New System.Drawing.Point(93, 116)
        Me.SimpleButtonOK.Name = "SimpleButtonOK"
        Me.SimpleButtonOK.Size = New System.Drawing.Size(80, 24)
        Me.SimpleButtonOK.TabIndex = 1
        Me.SimpleButtonOK.Text = "确定"
        '
        'SimpleButtonCancel
        '
        Me.SimpleButtonCancel.Location = New System.Drawing.Point(195, 116)
        Me.SimpleButtonCancel.Name = "SimpleButtonCancel"
        Me.SimpleButtonCancel.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButtonCancel.TabIndex = 2
        Me.SimpleButtonCancel.Text = "取消"
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(29, 13)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(88, 23)
        Me.GYLXBMX_DWMC.TabIndex = 5
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(145, 13)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(88, 23)
        Me.GYLXBMX_XIANG.TabIndex = 7
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(261, 13)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(88, 23)
        Me.GYLXBMX_CUN.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(19, 17)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "县"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(239, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 17)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "村"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(125, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 17)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "乡"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormCombinSelect
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(362, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GYLXBMX_CUN)
        Me.Controls.Add(Me.GYLXBMX_XIANG)
        Me.Controls.Add(Me.GYLXBMX_DWMC)
        Me.Controls.Add(Me.SimpleButtonCancel)
        Me.Controls.Add(Me.SimpleButtonOK)
        Me.Controls.Add(Me.RadioGroupSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "FormCombinSelect"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "请选择导入数据范围"
        CType(Me.RadioGroupSelect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents RadioGroupSelect As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents SimpleButtonOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
