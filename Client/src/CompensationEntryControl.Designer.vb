<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CompensationEntryControl
    Inherits UCInputBase

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents PaidAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllocatedAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BudgetAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HouseholdAreaEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OwnerIdLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents OwnerNameComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CompensationStandardEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ManagementLevelLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PaidAmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label107 = New System.Windows.Forms.Label
        Me.AllocatedAmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label108 = New System.Windows.Forms.Label
        Me.BudgetAmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label109 = New System.Windows.Forms.Label
        Me.HouseholdAreaEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label110 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.OwnerIdLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.OwnerNameComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.CompensationStandardEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.ManagementLevelLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.PaidAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BudgetAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseholdAreaEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerNameComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompensationStandardEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManagementLevelLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PaidAmountEdit
        '
        Me.PaidAmountEdit.EditValue = ""
        Me.PaidAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PaidAmountEdit.Location = New System.Drawing.Point(99, 212)
        Me.PaidAmountEdit.Name = "NHBCZJ_sfje"
        Me.PaidAmountEdit.Properties.Mask.EditMask = "##,###,###.00"
        Me.PaidAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaidAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.PaidAmountEdit.Size = New System.Drawing.Size(93, 23)
        Me.PaidAmountEdit.TabIndex = 175
        '
        'Label107
        '
        Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label107.Location = New System.Drawing.Point(13, 215)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(88, 17)
        Me.Label107.TabIndex = 157
        Me.Label107.Text = "实发金额"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AllocatedAmountEdit
        '
        Me.AllocatedAmountEdit.EditValue = ""
        Me.AllocatedAmountEdit.EnterMoveNextControl = True
        Me.AllocatedAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AllocatedAmountEdit.Location = New System.Drawing.Point(99, 180)
        Me.AllocatedAmountEdit.Name = "NHBCZJ_bfje"
        Me.AllocatedAmountEdit.Properties.Mask.EditMask = "##,###,###.00"
        Me.AllocatedAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AllocatedAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.AllocatedAmountEdit.Size = New System.Drawing.Size(93, 23)
        Me.AllocatedAmountEdit.TabIndex = 174
        '
        'Label108
        '
        Me.Label108.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label108.Location = New System.Drawing.Point(13, 183)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(67, 17)
        Me.Label108.TabIndex = 155
        Me.Label108.Text = "拨付金额"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BudgetAmountEdit
        '
        Me.BudgetAmountEdit.EditValue = ""
        Me.BudgetAmountEdit.EnterMoveNextControl = True
        Me.BudgetAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BudgetAmountEdit.Location = New System.Drawing.Point(99, 148)
        Me.BudgetAmountEdit.Name = "NHBCZJ_ysje"
        Me.BudgetAmountEdit.Properties.Mask.EditMask = "##,###,###.00"
        Me.BudgetAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BudgetAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BudgetAmountEdit.Properties.ReadOnly = True
        Me.BudgetAmountEdit.Size = New System.Drawing.Size(93, 23)
        Me.BudgetAmountEdit.TabIndex = 173
        '
        'Label109
        '
        Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label109.Location = New System.Drawing.Point(13, 151)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(65, 17)
        Me.Label109.TabIndex = 153
        Me.Label109.Text = "预算金额"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HouseholdAreaEdit
        '
        Me.HouseholdAreaEdit.EditValue = ""
        Me.HouseholdAreaEdit.EnterMoveNextControl = True
        Me.HouseholdAreaEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HouseholdAreaEdit.Location = New System.Drawing.Point(99, 78)
        Me.HouseholdAreaEdit.Name = "NHBCZJ_fhmj"
        Me.HouseholdAreaEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.HouseholdAreaEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HouseholdAreaEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HouseholdAreaEdit.Properties.ReadOnly = True
        Me.HouseholdAreaEdit.Size = New System.Drawing.Size(93, 23)
        Me.HouseholdAreaEdit.TabIndex = 171
        '
        'Label110
        '
        Me.Label110.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label110.Location = New System.Drawing.Point(13, 81)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(64, 17)
        Me.Label110.TabIndex = 151
        Me.Label110.Text = "分户面积"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label113.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label113.Location = New System.Drawing.Point(13, 49)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(76, 17)
        Me.Label113.TabIndex = 145
        Me.Label113.Text = "权属者名称"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OwnerIdLabel
        '
        Me.OwnerIdLabel.Location = New System.Drawing.Point(376, 184)
        Me.OwnerIdLabel.Name = "NHBCZJ_nhid"
        Me.OwnerIdLabel.TabIndex = 161
        Me.OwnerIdLabel.Visible = False
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(198, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 24)
        Me.Label2.TabIndex = 163
        Me.Label2.Text = "元"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(198, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 24)
        Me.Label3.TabIndex = 164
        Me.Label3.Text = "元"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(198, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 24)
        Me.Label4.TabIndex = 165
        Me.Label4.Text = "元"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(198, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 24)
        Me.Label5.TabIndex = 166
        Me.Label5.Text = "亩"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OwnerNameComboBox
        '
        Me.OwnerNameComboBox.EditValue = ""
        Me.OwnerNameComboBox.EnterMoveNextControl = True
        Me.OwnerNameComboBox.Location = New System.Drawing.Point(99, 46)
        Me.OwnerNameComboBox.Name = "NHBCZJ_NHXM"
        Me.OwnerNameComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerNameComboBox.Properties.MaxLength = 20
        Me.OwnerNameComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.OwnerNameComboBox.Size = New System.Drawing.Size(131, 23)
        Me.OwnerNameComboBox.TabIndex = 170
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(13, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 23)
        Me.Label6.TabIndex = 168
        Me.Label6.Text = "补偿标准"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompensationStandardEdit
        '
        Me.CompensationStandardEdit.EditValue = ""
        Me.CompensationStandardEdit.EnterMoveNextControl = True
        Me.CompensationStandardEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.CompensationStandardEdit.Location = New System.Drawing.Point(99, 113)
        Me.CompensationStandardEdit.Name = "NHBCZJ_bcbz"
        Me.CompensationStandardEdit.Properties.Mask.EditMask = "#0.00"
        Me.CompensationStandardEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CompensationStandardEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CompensationStandardEdit.Properties.MaxLength = 3
        Me.CompensationStandardEdit.Size = New System.Drawing.Size(91, 23)
        Me.CompensationStandardEdit.TabIndex = 172
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(199, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 23)
        Me.Label7.TabIndex = 170
        Me.Label7.Text = "元/亩"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(233, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 24)
        Me.Label8.TabIndex = 171
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(219, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 24)
        Me.Label9.TabIndex = 172
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(240, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(12, 24)
        Me.Label10.TabIndex = 173
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(219, 147)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(12, 24)
        Me.Label11.TabIndex = 174
        Me.Label11.Text = "*"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(219, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(12, 24)
        Me.Label12.TabIndex = 175
        Me.Label12.Text = "*"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(219, 211)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(12, 24)
        Me.Label13.TabIndex = 176
        Me.Label13.Text = "*"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(233, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 406
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ManagementLevelLookup
        '
        Me.ManagementLevelLookup.EnterMoveNextControl = True
        Me.ManagementLevelLookup.Location = New System.Drawing.Point(99, 11)
        Me.ManagementLevelLookup.Name = "NHBCZJ_gljb"
        Me.ManagementLevelLookup.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManagementLevelLookup.Properties.Appearance.Options.UseForeColor = True
        Me.ManagementLevelLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManagementLevelLookup.Properties.NullText = ""
        Me.ManagementLevelLookup.Size = New System.Drawing.Size(131, 23)
        Me.ManagementLevelLookup.TabIndex = 169
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(13, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 23)
        Me.Label16.TabIndex = 405
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(13, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(409, 47)
        Me.Label14.TabIndex = 407
        Me.Label14.Text = "说明：补偿资金是构成补偿性支出的一部分，是指补偿给农户的资金，而不是所有补偿性支出的总合，其中的预算、拨付和实发分别汇总到统计表4（中央补偿基金支出情况总结表）中的各相应项"
        '
        'CompensationEntryControl
        '
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ManagementLevelLookup)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CompensationStandardEdit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.OwnerNameComboBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OwnerIdLabel)
        Me.Controls.Add(Me.PaidAmountEdit)
        Me.Controls.Add(Me.Label107)
        Me.Controls.Add(Me.AllocatedAmountEdit)
        Me.Controls.Add(Me.Label108)
        Me.Controls.Add(Me.BudgetAmountEdit)
        Me.Controls.Add(Me.Label109)
        Me.Controls.Add(Me.HouseholdAreaEdit)
        Me.Controls.Add(Me.Label110)
        Me.Controls.Add(Me.Label113)
        Me.Name = "UCInputNhbczj"
        Me.Size = New System.Drawing.Size(692, 467)
        Me.Controls.SetChildIndex(Me.Label113, 0)
        Me.Controls.SetChildIndex(Me.Label110, 0)
        Me.Controls.SetChildIndex(Me.HouseholdAreaEdit, 0)
        Me.Controls.SetChildIndex(Me.Label109, 0)
        Me.Controls.SetChildIndex(Me.BudgetAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.Label108, 0)
        Me.Controls.SetChildIndex(Me.AllocatedAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.Label107, 0)
        Me.Controls.SetChildIndex(Me.PaidAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.OwnerIdLabel, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.OwnerNameComboBox, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.CompensationStandardEdit, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.ManagementLevelLookup, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        CType(Me.PaidAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BudgetAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseholdAreaEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerNameComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompensationStandardEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManagementLevelLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
