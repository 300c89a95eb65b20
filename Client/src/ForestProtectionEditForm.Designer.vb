<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ForestProtectionEditForm
    Inherits FormDataEdit

    'Form 重写 Dispose，以清理组件列表。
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

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BenefitForestArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ChangeReason As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DisasterType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ForestCaseCount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents DisasterArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChangeArea As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RecordId As System.Windows.Forms.Label
    Friend WithEvents UnitName As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Year As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label143 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.RecordId = New System.Windows.Forms.Label
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.BenefitForestArea = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.ChangeReason = New DevExpress.XtraEditors.LookUpEdit
        Me.DisasterType = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestCaseCount = New DevExpress.XtraEditors.TextEdit
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label74 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.DisasterArea = New DevExpress.XtraEditors.TextEdit
        Me.ChangeArea = New DevExpress.XtraEditors.TextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.UnitName = New DevExpress.XtraEditors.LookUpEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Year = New DevExpress.XtraEditors.TextEdit
        Me.Label143 = New System.Windows.Forms.Label
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.BenefitForestArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeReason.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisasterType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestCaseCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DisasterArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeArea.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.Year)
        Me.PanelControl1.Controls.Add(Me.UnitName)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(610, 42)
        Me.PanelControl1.TabIndex = 4
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(14, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "单位名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.RecordId)
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 167)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(610, 40)
        Me.PanelControl2.TabIndex = 5
        Me.PanelControl2.Text = "PanelControl2"
        '
        'RecordId
        '
        Me.RecordId.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RecordId.Location = New System.Drawing.Point(200, 8)
        Me.RecordId.Name = "BHGLQK_ID"
        Me.RecordId.TabIndex = 2
        Me.RecordId.Visible = False
        '
        'BTNCLOSE
        '
        Me.BTNCLOSE.Location = New System.Drawing.Point(503, 9)
        Me.BTNCLOSE.Name = "BTNCLOSE"
        Me.BTNCLOSE.TabIndex = 1
        Me.BTNCLOSE.Text = "关闭"
        '
        'BTNSAVE
        '
        Me.BTNSAVE.Location = New System.Drawing.Point(416, 9)
        Me.BTNSAVE.Name = "BTNSAVE"
        Me.BTNSAVE.TabIndex = 0
        Me.BTNSAVE.Text = "保存"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(368, 56)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 16)
        Me.Label5.TabIndex = 418
        Me.Label5.Text = "亩"
        '
        'BenefitForestArea
        '
        Me.BenefitForestArea.EditValue = ""
        Me.BenefitForestArea.Location = New System.Drawing.Point(272, 56)
        Me.BenefitForestArea.Name = "BHGLQK_BZZMJ"
        Me.BenefitForestArea.Properties.Mask.EditMask = "n"
        Me.BenefitForestArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BenefitForestArea.Size = New System.Drawing.Size(92, 23)
        Me.BenefitForestArea.TabIndex = 417
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(16, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(240, 16)
        Me.Label6.TabIndex = 416
        Me.Label6.Text = "纳入生态效益补助的重点公益林总面积"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(176, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 16)
        Me.Label17.TabIndex = 415
        Me.Label17.Text = "次"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(568, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 16)
        Me.Label11.TabIndex = 414
        Me.Label11.Text = "亩"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(176, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 16)
        Me.Label10.TabIndex = 413
        Me.Label10.Text = "亩"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 412
        Me.Label7.Text = "灾害面积"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChangeReason
        '
        Me.ChangeReason.Location = New System.Drawing.Point(272, 88)
        Me.ChangeReason.Name = "BHGLQK_BGYY"
        Me.ChangeReason.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChangeReason.Properties.NullText = ""
        Me.ChangeReason.Size = New System.Drawing.Size(120, 23)
        Me.ChangeReason.TabIndex = 405
        '
        'DisasterType
        '
        Me.DisasterType.Location = New System.Drawing.Point(472, 56)
        Me.DisasterType.Name = "BHGLQK_ZH"
        Me.DisasterType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DisasterType.Properties.NullText = ""
        Me.DisasterType.Size = New System.Drawing.Size(120, 23)
        Me.DisasterType.TabIndex = 403
        '
        'ForestCaseCount
        '
        Me.ForestCaseCount.EditValue = ""
        Me.ForestCaseCount.Location = New System.Drawing.Point(128, 120)
        Me.ForestCaseCount.Name = "BHGLQK_AJCS"
        Me.ForestCaseCount.Properties.Mask.EditMask = "\d{1,10}"
        Me.ForestCaseCount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ForestCaseCount.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ForestCaseCount.Size = New System.Drawing.Size(41, 23)
        Me.ForestCaseCount.TabIndex = 407
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label73.Location = New System.Drawing.Point(16, 120)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 16)
        Me.Label73.TabIndex = 411
        Me.Label73.Text = "发生林政案件次数"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(208, 88)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(64, 16)
        Me.Label74.TabIndex = 410
        Me.Label74.Text = "变更原因"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label75.Location = New System.Drawing.Point(408, 56)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 16)
        Me.Label75.TabIndex = 408
        Me.Label75.Text = "灾害"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DisasterArea
        '
        Me.DisasterArea.EditValue = ""
        Me.DisasterArea.Location = New System.Drawing.Point(80, 88)
        Me.DisasterArea.Name = "BHGLQK_ZHMJ"
        Me.DisasterArea.Properties.Mask.EditMask = "n"
        Me.DisasterArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DisasterArea.Size = New System.Drawing.Size(91, 23)
        Me.DisasterArea.TabIndex = 404
        '
        'ChangeArea
        '
        Me.ChangeArea.EditValue = ""
        Me.ChangeArea.Location = New System.Drawing.Point(472, 88)
        Me.ChangeArea.Name = "BHGLQK_BGMJ"
        Me.ChangeArea.Properties.Mask.EditMask = "n"
        Me.ChangeArea.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ChangeArea.Size = New System.Drawing.Size(91, 23)
        Me.ChangeArea.TabIndex = 406
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label8.Location = New System.Drawing.Point(408, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 409
        Me.Label8.Text = "变更面积"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UnitName
        '
        Me.UnitName.Location = New System.Drawing.Point(112, 12)
        Me.UnitName.Name = "BHGLQK_DWMC"
        Me.UnitName.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitName.Properties.NullText = ""
        Me.UnitName.Size = New System.Drawing.Size(98, 23)
        Me.UnitName.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(88, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Year
        '
        Me.Year.EditValue = ""
        Me.Year.Location = New System.Drawing.Point(540, 12)
        Me.Year.Name = "BHGLQK_NF"
        Me.Year.Properties.Mask.EditMask = "\d{4}"
        Me.Year.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.Year.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.Year.Size = New System.Drawing.Size(56, 23)
        Me.Year.TabIndex = 27
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(516, 15)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 16)
        Me.Label143.TabIndex = 30
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ForestProtectionEditForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(610, 207)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BenefitForestArea)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ChangeReason)
        Me.Controls.Add(Me.DisasterType)
        Me.Controls.Add(Me.ForestCaseCount)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.DisasterArea)
        Me.Controls.Add(Me.ChangeArea)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLBHGLqk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "保护管理情况数据修改"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.BenefitForestArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeReason.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisasterType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestCaseCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DisasterArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeArea.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
