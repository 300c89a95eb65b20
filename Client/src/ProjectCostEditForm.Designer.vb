<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProjectCostEditForm
    Inherits FormDataEdit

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
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProjectLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProjectCategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ActualExpenseEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualInvestmentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FundBudgetEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SpecificationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CompletedCheck As DevExpress.XtraEditors.CheckEdit

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitNameLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton()
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton()
        Me.ProjectLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProjectCategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ActualExpenseEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActualInvestmentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.UnitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FundBudgetEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SpecificationEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CompletedCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.ProjectLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectCategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualExpenseEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualInvestmentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FundBudgetEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpecificationEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompletedCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.YearEdit)
        Me.PanelControl1.Controls.Add(Me.UnitNameLookup)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(610, 42)
        Me.PanelControl1.TabIndex = 5
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(94, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YearEdit
        '
        Me.YearEdit.EditValue = ""
        Me.YearEdit.Location = New System.Drawing.Point(538, 8)
        Me.YearEdit.Name = "GGGLZCXM_NF"
        Me.YearEdit.Properties.Mask.EditMask = "\d{4}"
        Me.YearEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.YearEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.YearEdit.Size = New System.Drawing.Size(56, 23)
        Me.YearEdit.TabIndex = 27
        '
        'UnitNameLookup
        '
        Me.UnitNameLookup.Location = New System.Drawing.Point(118, 10)
        Me.UnitNameLookup.Name = "GGGLZCXM_DWMC"
        Me.UnitNameLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookup.Properties.NullText = ""
        Me.UnitNameLookup.Size = New System.Drawing.Size(120, 23)
        Me.UnitNameLookup.TabIndex = 24
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label143.Location = New System.Drawing.Point(514, 11)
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
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "单位名称："
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 159)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(610, 40)
        Me.PanelControl2.TabIndex = 6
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
        'ProjectLookup
        '
        Me.ProjectLookup.Location = New System.Drawing.Point(277, 56)
        Me.ProjectLookup.Name = "GGGLZCXM_gcdm"
        Me.ProjectLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProjectLookup.Properties.NullText = ""
        Me.ProjectLookup.Size = New System.Drawing.Size(120, 23)
        Me.ProjectLookup.TabIndex = 59
        '
        'ProjectCategoryLookup
        '
        Me.ProjectCategoryLookup.Location = New System.Drawing.Point(85, 56)
        Me.ProjectCategoryLookup.Name = "GGGLZCXM_xmlb"
        Me.ProjectCategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProjectCategoryLookup.Properties.NullText = ""
        Me.ProjectCategoryLookup.Size = New System.Drawing.Size(120, 23)
        Me.ProjectCategoryLookup.TabIndex = 58
        '
        'ActualExpenseEdit
        '
        Me.ActualExpenseEdit.EditValue = ""
        Me.ActualExpenseEdit.Location = New System.Drawing.Point(416, 121)
        Me.ActualExpenseEdit.Name = "GGGLZCXM_sjzc"
        Me.ActualExpenseEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ActualExpenseEdit.Size = New System.Drawing.Size(67, 23)
        Me.ActualExpenseEdit.TabIndex = 65
        '
        'ActualInvestmentEdit
        '
        Me.ActualInvestmentEdit.EditValue = ""
        Me.ActualInvestmentEdit.Location = New System.Drawing.Point(248, 121)
        Me.ActualInvestmentEdit.Name = "GGGLZCXM_sjtz"
        Me.ActualInvestmentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ActualInvestmentEdit.Size = New System.Drawing.Size(67, 23)
        Me.ActualInvestmentEdit.TabIndex = 64
        '
        'UnitEdit
        '
        Me.UnitEdit.EditValue = ""
        Me.UnitEdit.Location = New System.Drawing.Point(469, 56)
        Me.UnitEdit.Name = "GGGLZCXM_dw"
        Me.UnitEdit.Size = New System.Drawing.Size(123, 23)
        Me.UnitEdit.TabIndex = 60
        '
        'FundBudgetEdit
        '
        Me.FundBudgetEdit.EditValue = ""
        Me.FundBudgetEdit.Location = New System.Drawing.Point(85, 121)
        Me.FundBudgetEdit.Name = "GGGLZCXM_zjys"
        Me.FundBudgetEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.FundBudgetEdit.Size = New System.Drawing.Size(67, 23)
        Me.FundBudgetEdit.TabIndex = 63
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = ""
        Me.QuantityEdit.Location = New System.Drawing.Point(541, 88)
        Me.QuantityEdit.Name = "GGGLZCXM_sl"
        Me.QuantityEdit.Properties.Mask.EditMask = "\d{1,10}"
        Me.QuantityEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.QuantityEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.QuantityEdit.Size = New System.Drawing.Size(51, 23)
        Me.QuantityEdit.TabIndex = 62
        '
        'SpecificationEdit
        '
        Me.SpecificationEdit.EditValue = ""
        Me.SpecificationEdit.Location = New System.Drawing.Point(85, 88)
        Me.SpecificationEdit.Name = "GGGLZCXM_ggzb"
        Me.SpecificationEdit.Size = New System.Drawing.Size(376, 23)
        Me.SpecificationEdit.TabIndex = 61
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(352, 120)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(64, 25)
        Me.Label132.TabIndex = 57
        Me.Label132.Text = "实际支出"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(184, 120)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(64, 25)
        Me.Label133.TabIndex = 56
        Me.Label133.Text = "实际投资"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(21, 120)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(64, 24)
        Me.Label134.TabIndex = 55
        Me.Label134.Text = "资金预算"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(213, 56)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(64, 25)
        Me.Label135.TabIndex = 54
        Me.Label135.Text = "工程名称"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(21, 88)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(64, 25)
        Me.Label136.TabIndex = 53
        Me.Label136.Text = "规格指标"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(493, 88)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 25)
        Me.Label137.TabIndex = 52
        Me.Label137.Text = "数量"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(405, 56)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(40, 24)
        Me.Label138.TabIndex = 51
        Me.Label138.Text = "单位"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(21, 56)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(64, 25)
        Me.Label139.TabIndex = 50
        Me.Label139.Text = "项目类别"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(152, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 24)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "元"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(320, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 24)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "元"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(488, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 24)
        Me.Label5.TabIndex = 68
        Me.Label5.Text = "元"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompletedCheck
        '
        Me.CompletedCheck.Location = New System.Drawing.Point(520, 123)
        Me.CompletedCheck.Name = "Chckeywc"
        Me.CompletedCheck.Properties.Caption = "已完成项目"
        Me.CompletedCheck.Size = New System.Drawing.Size(88, 19)
        Me.CompletedCheck.TabIndex = 69
        '
        'ProjectCostEditForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(610, 199)
        Me.Controls.Add(Me.CompletedCheck)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ProjectLookup)
        Me.Controls.Add(Me.ProjectCategoryLookup)
        Me.Controls.Add(Me.ActualExpenseEdit)
        Me.Controls.Add(Me.ActualInvestmentEdit)
        Me.Controls.Add(Me.UnitEdit)
        Me.Controls.Add(Me.FundBudgetEdit)
        Me.Controls.Add(Me.QuantityEdit)
        Me.Controls.Add(Me.SpecificationEdit)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProjectCostEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公共管理支出项目修改"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.ProjectLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectCategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualExpenseEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualInvestmentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FundBudgetEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpecificationEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompletedCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
