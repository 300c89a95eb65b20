<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInoputFYBZjf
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
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents AreaEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AllocatedAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BudgetAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ManagementLevelLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AreaEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AllocatedAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActualAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BudgetAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ManagementLevelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.AreaEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BudgetAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManagementLevelLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AreaEdit
        '
        Me.AreaEdit.EditValue = ""
        Me.AreaEdit.EnterMoveNextControl = True
        Me.AreaEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AreaEdit.Location = New System.Drawing.Point(88, 71)
        Me.AreaEdit.Name = "FYBZJF_mj"
        Me.AreaEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.AreaEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AreaEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.AreaEdit.Size = New System.Drawing.Size(112, 23)
        Me.AreaEdit.TabIndex = 41
        '
        'AllocatedAmountEdit
        '
        Me.AllocatedAmountEdit.EditValue = ""
        Me.AllocatedAmountEdit.EnterMoveNextControl = True
        Me.AllocatedAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AllocatedAmountEdit.Location = New System.Drawing.Point(88, 135)
        Me.AllocatedAmountEdit.Name = "FYBZJF_bfje"
        Me.AllocatedAmountEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.AllocatedAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AllocatedAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.AllocatedAmountEdit.Size = New System.Drawing.Size(112, 23)
        Me.AllocatedAmountEdit.TabIndex = 43
        '
        'ActualAmountEdit
        '
        Me.ActualAmountEdit.EditValue = ""
        Me.ActualAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ActualAmountEdit.Location = New System.Drawing.Point(88, 166)
        Me.ActualAmountEdit.Name = "FYBZJF_sfje"
        Me.ActualAmountEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.ActualAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ActualAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ActualAmountEdit.Size = New System.Drawing.Size(112, 23)
        Me.ActualAmountEdit.TabIndex = 44
        '
        'BudgetAmountEdit
        '
        Me.BudgetAmountEdit.EditValue = ""
        Me.BudgetAmountEdit.EnterMoveNextControl = True
        Me.BudgetAmountEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BudgetAmountEdit.Location = New System.Drawing.Point(88, 103)
        Me.BudgetAmountEdit.Name = "FYBZJF_ysje"
        Me.BudgetAmountEdit.Properties.Mask.EditMask = "#,###,###.00"
        Me.BudgetAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BudgetAmountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BudgetAmountEdit.Size = New System.Drawing.Size(112, 23)
        Me.BudgetAmountEdit.TabIndex = 42
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(16, 134)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(64, 24)
        Me.Label125.TabIndex = 36
        Me.Label125.Text = "拨付金额"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(16, 165)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(64, 25)
        Me.Label126.TabIndex = 34
        Me.Label126.Text = "实发金额"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(16, 102)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(72, 25)
        Me.Label127.TabIndex = 31
        Me.Label127.Text = "预算金额"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(16, 70)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(32, 25)
        Me.Label129.TabIndex = 28
        Me.Label129.Text = "面积"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(16, 38)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(40, 25)
        Me.Label131.TabIndex = 24
        Me.Label131.Text = "类型"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TypeLookUp
        '
        Me.TypeLookUp.EnterMoveNextControl = True
        Me.TypeLookUp.Location = New System.Drawing.Point(88, 39)
        Me.TypeLookUp.Name = "FYBZJF_lx"
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.NullText = ""
        Me.TypeLookUp.Size = New System.Drawing.Size(128, 23)
        Me.TypeLookUp.TabIndex = 40
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(208, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 25)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "亩"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(208, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 25)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "元"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(208, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 25)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "元"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(208, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 25)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "元"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(224, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(10, 24)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "*"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(224, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(10, 24)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "*"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(224, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 24)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(224, 134)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 24)
        Me.Label9.TabIndex = 64
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(224, 165)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 24)
        Me.Label10.TabIndex = 65
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(224, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 409
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ManagementLevelLookUp
        '
        Me.ManagementLevelLookUp.EnterMoveNextControl = True
        Me.ManagementLevelLookUp.Location = New System.Drawing.Point(88, 8)
        Me.ManagementLevelLookUp.Name = "FYBZJF_gljb"
        Me.ManagementLevelLookUp.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ManagementLevelLookUp.Properties.Appearance.Options.UseForeColor = True
        Me.ManagementLevelLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManagementLevelLookUp.Properties.NullText = ""
        Me.ManagementLevelLookUp.Size = New System.Drawing.Size(131, 23)
        Me.ManagementLevelLookUp.TabIndex = 39
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 23)
        Me.Label16.TabIndex = 408
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(409, 48)
        Me.Label14.TabIndex = 439
        Me.Label14.Text = "说明：抚育补植经费是构成补偿性支出的一部分，其中的预算、拨付和实发分别汇总到统计表4（中央补偿基金支出情况总结表）中的各相应项"
        '
        'UCInoputFYBZjf
        '
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.ManagementLevelLookUp)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TypeLookUp)
        Me.Controls.Add(Me.AreaEdit)
        Me.Controls.Add(Me.AllocatedAmountEdit)
        Me.Controls.Add(Me.ActualAmountEdit)
        Me.Controls.Add(Me.BudgetAmountEdit)
        Me.Controls.Add(Me.Label125)
        Me.Controls.Add(Me.Label126)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.Label131)
        Me.Name = "UCInoputFYBZjf"
        Me.Controls.SetChildIndex(Me.Label131, 0)
        Me.Controls.SetChildIndex(Me.Label129, 0)
        Me.Controls.SetChildIndex(Me.Label127, 0)
        Me.Controls.SetChildIndex(Me.Label126, 0)
        Me.Controls.SetChildIndex(Me.Label125, 0)
        Me.Controls.SetChildIndex(Me.BudgetAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.ActualAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.AllocatedAmountEdit, 0)
        Me.Controls.SetChildIndex(Me.AreaEdit, 0)
        Me.Controls.SetChildIndex(Me.TypeLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.ManagementLevelLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        CType(Me.AreaEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllocatedAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BudgetAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManagementLevelLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
