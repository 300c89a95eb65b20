<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReplantingFundEditForm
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents YearInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FYBZJF_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UnitNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AreaInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubcompartmentInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitPriceInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllocatedAmountInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaidAmountInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BudgetAmountInput As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents VillageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.YearInput = New DevExpress.XtraEditors.TextEdit
        Me.VillageLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.FYBZJF_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.UnitNameLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.AreaInput = New DevExpress.XtraEditors.TextEdit
        Me.SubcompartmentInput = New DevExpress.XtraEditors.TextEdit
        Me.UnitPriceInput = New DevExpress.XtraEditors.TextEdit
        Me.AllocatedAmountInput = New DevExpress.XtraEditors.TextEdit
        Me.PaidAmountInput = New DevExpress.XtraEditors.TextEdit
        Me.BudgetAmountInput = New DevExpress.XtraEditors.TextEdit
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.YearInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FYBZJF_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AreaInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubcompartmentInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitPriceInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllocatedAmountInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaidAmountInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BudgetAmountInput.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 158)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(618, 40)
        Me.PanelControl2.TabIndex = 3
        Me.PanelControl2.Text = "PanelControl2"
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
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.YearInput)
        Me.PanelControl1.Controls.Add(Me.VillageLookup)
        Me.PanelControl1.Controls.Add(Me.FYBZJF_XIANG)
        Me.PanelControl1.Controls.Add(Me.UnitNameLookup)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(618, 42)
        Me.PanelControl1.TabIndex = 4
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(88, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YearInput
        '
        Me.YearInput.EditValue = ""
        Me.YearInput.Location = New System.Drawing.Point(552, 13)
        Me.YearInput.Name = "FYBZJF_NF"
        Me.YearInput.Properties.Mask.EditMask = "\d{4}"
        Me.YearInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.YearInput.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.YearInput.Size = New System.Drawing.Size(56, 23)
        Me.YearInput.TabIndex = 27
        '
        'VillageLookup
        '
        Me.VillageLookup.Location = New System.Drawing.Point(440, 13)
        Me.VillageLookup.Name = "FYBZJF_CUN"
        Me.VillageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookup.Properties.NullText = ""
        Me.VillageLookup.Size = New System.Drawing.Size(80, 23)
        Me.VillageLookup.TabIndex = 26
        '
        'FYBZJF_XIANG
        '
        Me.FYBZJF_XIANG.Location = New System.Drawing.Point(296, 13)
        Me.FYBZJF_XIANG.Name = "FYBZJF_XIANG"
        Me.FYBZJF_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FYBZJF_XIANG.Properties.NullText = ""
        Me.FYBZJF_XIANG.Size = New System.Drawing.Size(80, 23)
        Me.FYBZJF_XIANG.TabIndex = 25
        '
        'UnitNameLookup
        '
        Me.UnitNameLookup.Location = New System.Drawing.Point(112, 13)
        Me.UnitNameLookup.Name = "FYBZJF_DWMC"
        Me.UnitNameLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookup.Properties.NullText = ""
        Me.UnitNameLookup.Size = New System.Drawing.Size(104, 23)
        Me.UnitNameLookup.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(224, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "乡(镇、场)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(384, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 16)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "村(工区)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(528, 16)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 16)
        Me.Label143.TabIndex = 30
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(16, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "单位名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(109, 54)
        Me.TypeLookup.Name = "FYBZJF_lx"
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.NullText = ""
        Me.TypeLookup.Size = New System.Drawing.Size(112, 23)
        Me.TypeLookup.TabIndex = 51
        '
        'AreaInput
        '
        Me.AreaInput.EditValue = ""
        Me.AreaInput.Location = New System.Drawing.Point(293, 55)
        Me.AreaInput.Name = "FYBZJF_mj"
        Me.AreaInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AreaInput.Size = New System.Drawing.Size(77, 23)
        Me.AreaInput.TabIndex = 38
        '
        'SubcompartmentInput
        '
        Me.SubcompartmentInput.EditValue = "多个小班号时请用"",""号隔开"
        Me.SubcompartmentInput.Location = New System.Drawing.Point(109, 87)
        Me.SubcompartmentInput.Name = "FYBZJF_xbbm"
        Me.SubcompartmentInput.Size = New System.Drawing.Size(480, 23)
        Me.SubcompartmentInput.TabIndex = 40
        '
        'UnitPriceInput
        '
        Me.UnitPriceInput.EditValue = ""
        Me.UnitPriceInput.Location = New System.Drawing.Point(477, 55)
        Me.UnitPriceInput.Name = "FYBZJF_dj"
        Me.UnitPriceInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.UnitPriceInput.Size = New System.Drawing.Size(81, 23)
        Me.UnitPriceInput.TabIndex = 39
        '
        'AllocatedAmountInput
        '
        Me.AllocatedAmountInput.EditValue = ""
        Me.AllocatedAmountInput.Location = New System.Drawing.Point(109, 119)
        Me.AllocatedAmountInput.Name = "FYBZJF_bfje"
        Me.AllocatedAmountInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AllocatedAmountInput.Size = New System.Drawing.Size(86, 23)
        Me.AllocatedAmountInput.TabIndex = 41
        '
        'PaidAmountInput
        '
        Me.PaidAmountInput.EditValue = ""
        Me.PaidAmountInput.Location = New System.Drawing.Point(477, 119)
        Me.PaidAmountInput.Name = "FYBZJF_sfje"
        Me.PaidAmountInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaidAmountInput.Size = New System.Drawing.Size(82, 23)
        Me.PaidAmountInput.TabIndex = 43
        '
        'BudgetAmountInput
        '
        Me.BudgetAmountInput.EditValue = ""
        Me.BudgetAmountInput.Location = New System.Drawing.Point(293, 119)
        Me.BudgetAmountInput.Name = "FYBZJF_ysje"
        Me.BudgetAmountInput.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BudgetAmountInput.Size = New System.Drawing.Size(77, 23)
        Me.BudgetAmountInput.TabIndex = 42
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(21, 118)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(64, 24)
        Me.Label125.TabIndex = 50
        Me.Label125.Text = "拨付金额"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(413, 118)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(64, 25)
        Me.Label126.TabIndex = 49
        Me.Label126.Text = "实发金额"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(229, 118)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(72, 25)
        Me.Label127.TabIndex = 48
        Me.Label127.Text = "预算金额"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(21, 86)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(88, 25)
        Me.Label128.TabIndex = 47
        Me.Label128.Text = "公益林小班号"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(229, 54)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(40, 25)
        Me.Label129.TabIndex = 46
        Me.Label129.Text = "面积"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(413, 54)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(48, 24)
        Me.Label130.TabIndex = 45
        Me.Label130.Text = "单价"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(21, 54)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(72, 25)
        Me.Label131.TabIndex = 44
        Me.Label131.Text = "类型"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(372, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 25)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "亩"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(561, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 25)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "元"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(561, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 25)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "元"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(374, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 25)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "元"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(199, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 25)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "元"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ReplantingFundEditForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(618, 198)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TypeLookup)
        Me.Controls.Add(Me.AreaInput)
        Me.Controls.Add(Me.SubcompartmentInput)
        Me.Controls.Add(Me.UnitPriceInput)
        Me.Controls.Add(Me.AllocatedAmountInput)
        Me.Controls.Add(Me.PaidAmountInput)
        Me.Controls.Add(Me.BudgetAmountInput)
        Me.Controls.Add(Me.Label125)
        Me.Controls.Add(Me.Label126)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label128)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.Label130)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLFYBZ_JFLR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "抚育补植经费修改"
        Me.TopMost = True
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.YearInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FYBZJF_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AreaInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubcompartmentInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitPriceInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllocatedAmountInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaidAmountInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BudgetAmountInput.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
