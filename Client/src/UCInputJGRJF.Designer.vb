<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInputJGRJF
    Inherits UCInputBase

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents ManagementLevelLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RecordIdLabel As System.Windows.Forms.Label
    Friend WithEvents AllocatedAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualSalaryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SupervisorNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BudgetSalaryEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label19 = New System.Windows.Forms.Label
        Me.ManagementLevelLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.RecordIdLabel = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.AllocatedAmountEdit = New DevExpress.XtraEditors.TextEdit
        Me.ActualSalaryEdit = New DevExpress.XtraEditors.TextEdit
        Me.SupervisorNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.BudgetSalaryEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.ManagementLevelLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualSalaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupervisorNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BudgetSalaryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(240, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 437
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ManagementLevelLookUp
        '
        Me.ManagementLevelLookUp.EnterMoveNextControl = True
        Me.ManagementLevelLookUp.Location = New System.Drawing.Point(104, 8)
        Me.ManagementLevelLookUp.Name = "JGRJF_gljb"
        Me.ManagementLevelLookUp.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManagementLevelLookUp.Properties.Appearance.Options.UseForeColor = True
        Me.ManagementLevelLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManagementLevelLookUp.Properties.NullText = ""
        Me.ManagementLevelLookUp.Size = New System.Drawing.Size(129, 23)
        Me.ManagementLevelLookUp.TabIndex = 428
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 23)
        Me.Label16.TabIndex = 436
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(232, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 24)
        Me.Label11.TabIndex = 427
        Me.Label11.Text = "*"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(232, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 24)
        Me.Label10.TabIndex = 426
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(232, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 24)
        Me.Label9.TabIndex = 425
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(200, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 24)
        Me.Label4.TabIndex = 423
        Me.Label4.Text = "*"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RecordIdLabel
        '
        Me.RecordIdLabel.Location = New System.Drawing.Point(376, 200)
        Me.RecordIdLabel.Name = "JGRJF_id"
        Me.RecordIdLabel.TabIndex = 422
        Me.RecordIdLabel.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(208, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 24)
        Me.Label7.TabIndex = 420
        Me.Label7.Text = "元"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(208, 113)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 24)
        Me.Label6.TabIndex = 419
        Me.Label6.Text = "元"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(208, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 24)
        Me.Label3.TabIndex = 418
        Me.Label3.Text = "元"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AllocatedAmountEdit
        '
        Me.AllocatedAmountEdit.EditValue = ""
        Me.AllocatedAmountEdit.EnterMoveNextControl = True
        Me.AllocatedAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AllocatedAmountEdit.Location = New System.Drawing.Point(104, 114)
        Me.AllocatedAmountEdit.Name = "JGRJF_bfje"
        Me.AllocatedAmountEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.AllocatedAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AllocatedAmountEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.AllocatedAmountEdit.Size = New System.Drawing.Size(95, 23)
        Me.AllocatedAmountEdit.TabIndex = 434
        '
        'ActualSalaryEdit
        '
        Me.ActualSalaryEdit.EditValue = ""
        Me.ActualSalaryEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ActualSalaryEdit.Location = New System.Drawing.Point(104, 150)
        Me.ActualSalaryEdit.Name = "JGRJF_sfgz"
        Me.ActualSalaryEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.ActualSalaryEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ActualSalaryEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.ActualSalaryEdit.Size = New System.Drawing.Size(95, 23)
        Me.ActualSalaryEdit.TabIndex = 435
        '
        'SupervisorNameEdit
        '
        Me.SupervisorNameEdit.EditValue = ""
        Me.SupervisorNameEdit.EnterMoveNextControl = True
        Me.SupervisorNameEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.SupervisorNameEdit.Location = New System.Drawing.Point(104, 41)
        Me.SupervisorNameEdit.Name = "JGRJF_jgrxm"
        Me.SupervisorNameEdit.Properties.MaxLength = 10
        Me.SupervisorNameEdit.Size = New System.Drawing.Size(90, 23)
        Me.SupervisorNameEdit.TabIndex = 429
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(8, 149)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(64, 25)
        Me.Label121.TabIndex = 412
        Me.Label121.Text = "实发金额"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(8, 113)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(64, 25)
        Me.Label122.TabIndex = 411
        Me.Label122.Text = "拨付金额"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(8, 40)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(75, 30)
        Me.Label123.TabIndex = 410
        Me.Label123.Text = "监管单位或监管人名称"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BudgetSalaryEdit
        '
        Me.BudgetSalaryEdit.EditValue = ""
        Me.BudgetSalaryEdit.EnterMoveNextControl = True
        Me.BudgetSalaryEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BudgetSalaryEdit.Location = New System.Drawing.Point(104, 79)
        Me.BudgetSalaryEdit.Name = "JGRJF_ysgz"
        Me.BudgetSalaryEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.BudgetSalaryEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BudgetSalaryEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.BudgetSalaryEdit.Size = New System.Drawing.Size(95, 23)
        Me.BudgetSalaryEdit.TabIndex = 433
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(8, 78)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(72, 24)
        Me.Label124.TabIndex = 417
        Me.Label124.Text = "预算金额"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(409, 48)
        Me.Label14.TabIndex = 438
        Me.Label14.Text = "说明：护林员监管经费是构成补偿性支出的一部分，其中的预算、拨付和实发分别汇总到统计表4（中央补偿基金支出情况总结表）中" & _
            "的各相应项"
        '
        'UCInputJGRJF
        '
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ManagementLevelLookUp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.RecordIdLabel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.AllocatedAmountEdit)
        Me.Controls.Add(Me.ActualSalaryEdit)
        Me.Controls.Add(Me.SupervisorNameEdit)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.BudgetSalaryEdit)
        Me.Controls.Add(Me.Label124)
        Me.Name = "UCInputJGRJF"
        Me.Controls.SetChildIndex(Me.Label124, 0)
        Me.Controls.SetChildIndex(Me.BudgetSalaryEdit, 0)
        Me.Controls.SetChildIndex(Me.Label123, 0)
        Me.Controls.SetChildIndex(Me.Label122, 0)
        Me.Controls.SetChildIndex(Me.Label121, 0)
        Me.Controls.SetChildIndex(Me.SupervisorNameEdit, 0)
        Me.Controls.SetChildIndex(Me.ActualSalaryEdit, 0)
        Me.Controls.SetChildIndex(Me.AllocatedAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.RecordIdLabel, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.ManagementLevelLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        CType(Me.ManagementLevelLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualSalaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupervisorNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BudgetSalaryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
