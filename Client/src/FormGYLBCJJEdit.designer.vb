<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGYLBCJJEdit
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
    Friend WithEvents VillageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TownshipLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UnitNameLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ActualDisbursementCompensationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActualDisbursementPublicEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BudgetPublicEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BudgetCompensationEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualExpensePublicEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualExpenseCompensationEdit As DevExpress.XtraEditors.TextEdit

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.VillageLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.TownshipLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnitNameLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.BudgetPublicEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.BudgetCompensationEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ActualDisbursementPublicEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.ActualDisbursementCompensationEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ActualExpensePublicEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.ActualExpenseCompensationEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnList = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TownshipLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.BudgetPublicEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BudgetCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ActualDisbursementPublicEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualDisbursementCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ActualExpensePublicEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualExpenseCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VillageLookup
        '
        Me.VillageLookup.Location = New System.Drawing.Point(448, 9)
        Me.VillageLookup.Name = "GYLXBMX_CUN"
        Me.VillageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookup.Properties.NullText = ""
        Me.VillageLookup.Size = New System.Drawing.Size(128, 25)
        Me.VillageLookup.TabIndex = 7
        '
        'TownshipLookup
        '
        Me.TownshipLookup.Location = New System.Drawing.Point(280, 9)
        Me.TownshipLookup.Name = "GYLXBMX_XIANG"
        Me.TownshipLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TownshipLookup.Properties.NullText = ""
        Me.TownshipLookup.Size = New System.Drawing.Size(128, 25)
        Me.TownshipLookup.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(416, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "村"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "乡"
        '
        'UnitNameLookup
        '
        Me.UnitNameLookup.Location = New System.Drawing.Point(80, 9)
        Me.UnitNameLookup.Name = "GYLXBMX_DWMC"
        Me.UnitNameLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookup.Properties.NullText = ""
        Me.UnitNameLookup.Size = New System.Drawing.Size(160, 25)
        Me.UnitNameLookup.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "单位名称"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.BudgetPublicEdit)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.BudgetCompensationEdit)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 51)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "资金预算"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(228, 20)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(43, 25)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "(万元)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(500, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 25)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "(万元)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BudgetPublicEdit
        '
        Me.BudgetPublicEdit.EditValue = ""
        Me.BudgetPublicEdit.Location = New System.Drawing.Point(380, 20)
        Me.BudgetPublicEdit.Name = "GYLBCJJ_ZJYSggzc"
        Me.BudgetPublicEdit.Size = New System.Drawing.Size(117, 21)
        Me.BudgetPublicEdit.TabIndex = 6
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(292, 20)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(83, 25)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = "公共支出"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BudgetCompensationEdit
        '
        Me.BudgetCompensationEdit.EditValue = ""
        Me.BudgetCompensationEdit.Location = New System.Drawing.Point(108, 20)
        Me.BudgetCompensationEdit.Name = "GYLBCJJ_ZJYSbczc"
        Me.BudgetCompensationEdit.Size = New System.Drawing.Size(117, 21)
        Me.BudgetCompensationEdit.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(20, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(83, 25)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "补偿支出"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.ActualDisbursementPublicEdit)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ActualDisbursementCompensationEdit)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 52)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "实际拨付"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(228, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 25)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "(万元)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(500, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 25)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "(万元)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActualDisbursementPublicEdit
        '
        Me.ActualDisbursementPublicEdit.EditValue = ""
        Me.ActualDisbursementPublicEdit.Location = New System.Drawing.Point(380, 20)
        Me.ActualDisbursementPublicEdit.Name = "GYLBCJJ_SJBFggzc"
        Me.ActualDisbursementPublicEdit.Size = New System.Drawing.Size(117, 21)
        Me.ActualDisbursementPublicEdit.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(292, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 25)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "公共支出"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActualDisbursementCompensationEdit
        '
        Me.ActualDisbursementCompensationEdit.EditValue = ""
        Me.ActualDisbursementCompensationEdit.Location = New System.Drawing.Point(108, 20)
        Me.ActualDisbursementCompensationEdit.Name = "GYLBCJJ_SJBFbczc"
        Me.ActualDisbursementCompensationEdit.Size = New System.Drawing.Size(117, 21)
        Me.ActualDisbursementCompensationEdit.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 25)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "补偿支出"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.ActualExpensePublicEdit)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.ActualExpenseCompensationEdit)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 146)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(560, 51)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "实际支出"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(228, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 25)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "(万元)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(500, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 25)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "(万元)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActualExpensePublicEdit
        '
        Me.ActualExpensePublicEdit.EditValue = ""
        Me.ActualExpensePublicEdit.Location = New System.Drawing.Point(380, 20)
        Me.ActualExpensePublicEdit.Name = "GYLBCJJ_SJZCggzc"
        Me.ActualExpensePublicEdit.Size = New System.Drawing.Size(117, 21)
        Me.ActualExpensePublicEdit.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(292, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 25)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "公共支出"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ActualExpenseCompensationEdit
        '
        Me.ActualExpenseCompensationEdit.EditValue = ""
        Me.ActualExpenseCompensationEdit.Location = New System.Drawing.Point(108, 20)
        Me.ActualExpenseCompensationEdit.Name = "GYLBCJJ_SJZCbczc"
        Me.ActualExpenseCompensationEdit.Size = New System.Drawing.Size(117, 21)
        Me.ActualExpenseCompensationEdit.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 25)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "补偿支出"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnList
        '
        Me.btnList.Location = New System.Drawing.Point(296, 216)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(72, 24)
        Me.btnList.TabIndex = 43
        Me.btnList.Text = "列表"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(472, 216)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButton2.TabIndex = 45
        Me.SimpleButton2.Text = "关闭"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(384, 216)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButton1.TabIndex = 44
        Me.SimpleButton1.Text = "保存"
        '
        'FormGYLBCJJEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(586, 252)
        Me.Controls.Add(Me.btnList)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.VillageLookup)
        Me.Controls.Add(Me.TownshipLookup)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UnitNameLookup)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLBCJJEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "中央补偿基金支出情况录入"
        Me.TopMost = True
        CType(Me.VillageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TownshipLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.BudgetPublicEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BudgetCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.ActualDisbursementPublicEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualDisbursementCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.ActualExpensePublicEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualExpenseCompensationEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
