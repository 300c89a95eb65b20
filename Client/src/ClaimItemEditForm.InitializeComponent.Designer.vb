Partial Class ClaimItemEditForm
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.VillageLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.TownLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.SlfhOtherGroup = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.GYLBCJJ_CheckSLFHqita_je = New DevExpress.XtraEditors.TextEdit
        Me.GYLBCJJ_CheckSLFHqita_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.SlfhOtherUnit = New DevExpress.XtraEditors.TextEdit
        Me.PhqcGroup = New System.Windows.Forms.GroupBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.PhqcQuantity = New DevExpress.XtraEditors.TextEdit
        Me.GYLBCJJ_Checkphqc_je = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PhqcUnit = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SlfhOtherCheck = New DevExpress.XtraEditors.CheckEdit
        Me.PhqcCheck = New DevExpress.XtraEditors.CheckEdit
        Me.FhldCheck = New DevExpress.XtraEditors.CheckEdit
        Me.FhgldCheck = New DevExpress.XtraEditors.CheckEdit
        Me.FhgldGroup = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkfhgld_je = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkfhgld_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.FhgldUnit = New DevExpress.XtraEditors.TextEdit
        Me.FhldGroup = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkfhld_je = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkfhld_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkfhld_dw = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.FzOtherGroup = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.AuxiliaryOtherAmount = New DevExpress.XtraEditors.TextEdit
        Me.AuxiliaryOtherQuantity = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.AuxiliaryOtherUnit = New DevExpress.XtraEditors.TextEdit
        Me.ChclGroup = New System.Windows.Forms.GroupBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkchcl_sl = New DevExpress.XtraEditors.TextEdit
        Me.GYLBCJJ_Checkchcl_je = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkchcl_dw = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.YjGroup = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkyj_je = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkyj_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.PrimaryUnit = New DevExpress.XtraEditors.TextEdit
        Me.YxGroup = New System.Windows.Forms.GroupBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkyx_je = New DevExpress.XtraEditors.TextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkyx_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkyx_dw = New DevExpress.XtraEditors.TextEdit
        Me.FzOtherCheck = New DevExpress.XtraEditors.CheckEdit
        Me.GYLBCJJ_Checkchcl = New DevExpress.XtraEditors.CheckEdit
        Me.GYLBCJJ_Checkyx = New DevExpress.XtraEditors.CheckEdit
        Me.YjCheck = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.JcOtherGroup = New System.Windows.Forms.GroupBox
        Me.BasicOtherRemark = New DevExpress.XtraEditors.TextEdit
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.GYLBCJJ_CheckJCqita_je = New DevExpress.XtraEditors.TextEdit
        Me.GYLBCJJ_CheckJCqita_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.BasicOtherUnit = New DevExpress.XtraEditors.TextEdit
        Me.ZydasbGroup = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.MainItemQuantity = New DevExpress.XtraEditors.TextEdit
        Me.MainItemAmount = New DevExpress.XtraEditors.TextEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.MainItemUnit = New DevExpress.XtraEditors.TextEdit
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.ZlfGroup = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkzlf_je = New DevExpress.XtraEditors.TextEdit
        Me.Label33 = New System.Windows.Forms.Label
        Me.ManufactureQuantity = New DevExpress.XtraEditors.TextEdit
        Me.Label42 = New System.Windows.Forms.Label
        Me.ManufactureUnit = New DevExpress.XtraEditors.TextEdit
        Me.RgfGroup = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkrgf_je = New DevExpress.XtraEditors.TextEdit
        Me.Label44 = New System.Windows.Forms.Label
        Me.GYLBCJJ_Checkrgf_sl = New DevExpress.XtraEditors.TextEdit
        Me.Label45 = New System.Windows.Forms.Label
        Me.LabourUnit = New DevExpress.XtraEditors.TextEdit
        Me.JcOtherCheck = New DevExpress.XtraEditors.CheckEdit
        Me.ZydasbCheck = New DevExpress.XtraEditors.CheckEdit
        Me.RgfCheck = New DevExpress.XtraEditors.CheckEdit
        Me.ZlfCheck = New DevExpress.XtraEditors.CheckEdit
        Me.btnList = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TownLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.SlfhOtherGroup.SuspendLayout()
        CType(Me.GYLBCJJ_CheckSLFHqita_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_CheckSLFHqita_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlfhOtherUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PhqcGroup.SuspendLayout()
        CType(Me.PhqcQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkphqc_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhqcUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlfhOtherCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhqcCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FhldCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FhgldCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FhgldGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkfhgld_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkfhgld_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FhgldUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FhldGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkfhld_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkfhld_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkfhld_dw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.FzOtherGroup.SuspendLayout()
        CType(Me.AuxiliaryOtherAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuxiliaryOtherQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuxiliaryOtherUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChclGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkchcl_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkchcl_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkchcl_dw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YjGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkyj_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkyj_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.YxGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkyx_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkyx_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkyx_dw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FzOtherCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkchcl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkyx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YjCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.JcOtherGroup.SuspendLayout()
        CType(Me.BasicOtherRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_CheckJCqita_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_CheckJCqita_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BasicOtherUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZydasbGroup.SuspendLayout()
        CType(Me.MainItemQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainItemAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainItemUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ZlfGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkzlf_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufactureQuantity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManufactureUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RgfGroup.SuspendLayout()
        CType(Me.GYLBCJJ_Checkrgf_je.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLBCJJ_Checkrgf_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabourUnit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JcOtherCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZydasbCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgfCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZlfCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'VillageLookUp
        '
        Me.VillageLookUp.Location = New System.Drawing.Point(456, 9)
        Me.VillageLookUp.Name = "GYLXBMX_CUN"
        Me.VillageLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookUp.Properties.NullText = ""
        Me.VillageLookUp.Size = New System.Drawing.Size(128, 25)
        Me.VillageLookUp.TabIndex = 7
        '
        'TownLookUp
        '
        Me.TownLookUp.Location = New System.Drawing.Point(280, 9)
        Me.TownLookUp.Name = "GYLXBMX_XIANG"
        Me.TownLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TownLookUp.Properties.NullText = ""
        Me.TownLookUp.Size = New System.Drawing.Size(128, 25)
        Me.TownLookUp.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(424, 17)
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
        'UnitLookUp
        '
        Me.UnitLookUp.Location = New System.Drawing.Point(72, 9)
        Me.UnitLookUp.Name = "GYLXBMX_DWMC"
        Me.UnitLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitLookUp.Properties.NullText = ""
        Me.UnitLookUp.Size = New System.Drawing.Size(160, 25)
        Me.UnitLookUp.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "单位名称"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(533, 194)
        Me.XtraTabPage1.Text = "森林防火"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.SlfhOtherGroup)
        Me.GroupControl1.Controls.Add(Me.PhqcGroup)
        Me.GroupControl1.Controls.Add(Me.Label6)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.SlfhOtherCheck)
        Me.GroupControl1.Controls.Add(Me.PhqcCheck)
        Me.GroupControl1.Controls.Add(Me.FhldCheck)
        Me.GroupControl1.Controls.Add(Me.FhgldCheck)
        Me.GroupControl1.Controls.Add(Me.FhgldGroup)
        Me.GroupControl1.Controls.Add(Me.FhldGroup)
        Me.GroupControl1.Location = New System.Drawing.Point(-8, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(576, 208)
        Me.GroupControl1.TabIndex = 0
        '
        'SlfhOtherGroup
        '
        Me.SlfhOtherGroup.Controls.Add(Me.Label37)
        Me.SlfhOtherGroup.Controls.Add(Me.GYLBCJJ_CheckSLFHqita_je)
        Me.SlfhOtherGroup.Controls.Add(Me.GYLBCJJ_CheckSLFHqita_sl)
        Me.SlfhOtherGroup.Controls.Add(Me.Label15)
        Me.SlfhOtherGroup.Controls.Add(Me.Label16)
        Me.SlfhOtherGroup.Controls.Add(Me.SlfhOtherUnit)
        Me.SlfhOtherGroup.Location = New System.Drawing.Point(154, 141)
        Me.SlfhOtherGroup.Name = "GYLBCJJ_GBSLFHqita"
        Me.SlfhOtherGroup.Size = New System.Drawing.Size(393, 38)
        Me.SlfhOtherGroup.TabIndex = 26
        Me.SlfhOtherGroup.TabStop = False
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(348, 15)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(43, 17)
        Me.Label37.TabIndex = 27
        Me.Label37.Text = "(万元)"
        '
        'GYLBCJJ_CheckSLFHqita_je
        '
        Me.GYLBCJJ_CheckSLFHqita_je.EditValue = ""
        Me.GYLBCJJ_CheckSLFHqita_je.Location = New System.Drawing.Point(267, 11)
        Me.GYLBCJJ_CheckSLFHqita_je.Name = "GYLBCJJ_CheckSLFHqita_je"
        Me.GYLBCJJ_CheckSLFHqita_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_CheckSLFHqita_je.TabIndex = 26
        '
        'GYLBCJJ_CheckSLFHqita_sl
        '
        Me.GYLBCJJ_CheckSLFHqita_sl.EditValue = ""
        Me.GYLBCJJ_CheckSLFHqita_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_CheckSLFHqita_sl.Name = "GYLBCJJ_CheckSLFHqita_sl"
        Me.GYLBCJJ_CheckSLFHqita_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_CheckSLFHqita_sl.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(230, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 17)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "金额"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(104, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 17)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "数量"
        '
        'SlfhOtherUnit
        '
        Me.SlfhOtherUnit.EditValue = ""
        Me.SlfhOtherUnit.Location = New System.Drawing.Point(7, 11)
        Me.SlfhOtherUnit.Name = "GYLBCJJ_CheckSLFHqita_dw"
        Me.SlfhOtherUnit.Size = New System.Drawing.Size(80, 21)
        Me.SlfhOtherUnit.TabIndex = 11
        '
        'PhqcGroup
        '
        Me.PhqcGroup.Controls.Add(Me.Label36)
        Me.PhqcGroup.Controls.Add(Me.PhqcQuantity)
        Me.PhqcGroup.Controls.Add(Me.GYLBCJJ_Checkphqc_je)
        Me.PhqcGroup.Controls.Add(Me.Label11)
        Me.PhqcGroup.Controls.Add(Me.Label12)
        Me.PhqcGroup.Controls.Add(Me.PhqcUnit)
        Me.PhqcGroup.Location = New System.Drawing.Point(154, 104)
        Me.PhqcGroup.Name = "GYLBCJJ_GBphqc"
        Me.PhqcGroup.Size = New System.Drawing.Size(393, 38)
        Me.PhqcGroup.TabIndex = 25
        Me.PhqcGroup.TabStop = False
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(348, 15)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(43, 17)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "(万元)"
        '
        'PhqcQuantity
        '
        Me.PhqcQuantity.EditValue = ""
        Me.PhqcQuantity.Location = New System.Drawing.Point(142, 11)
        Me.PhqcQuantity.Name = "GYLBCJJ_Checkphqc_sl"
        Me.PhqcQuantity.Size = New System.Drawing.Size(80, 21)
        Me.PhqcQuantity.TabIndex = 25
        '
        'GYLBCJJ_Checkphqc_je
        '
        Me.GYLBCJJ_Checkphqc_je.EditValue = ""
        Me.GYLBCJJ_Checkphqc_je.Location = New System.Drawing.Point(267, 11)
        Me.GYLBCJJ_Checkphqc_je.Name = "GYLBCJJ_Checkphqc_je"
        Me.GYLBCJJ_Checkphqc_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkphqc_je.TabIndex = 24
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(230, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 17)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "金额"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(104, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 17)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "数量"
        '
        'PhqcUnit
        '
        Me.PhqcUnit.EditValue = ""
        Me.PhqcUnit.Location = New System.Drawing.Point(7, 11)
        Me.PhqcUnit.Name = "GYLBCJJ_Checkphqc_dw"
        Me.PhqcUnit.Size = New System.Drawing.Size(80, 21)
        Me.PhqcUnit.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(364, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "本年度计划"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(170, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 18)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "计量单位"
        '
        'SlfhOtherCheck
        '
        Me.SlfhOtherCheck.Location = New System.Drawing.Point(17, 150)
        Me.SlfhOtherCheck.Name = "GYLBCJJ_CheckSLFHqita"
        Me.SlfhOtherCheck.Properties.Caption = "其他"
        Me.SlfhOtherCheck.Size = New System.Drawing.Size(120, 19)
        Me.SlfhOtherCheck.TabIndex = 7
        '
        'PhqcCheck
        '
        Me.PhqcCheck.Location = New System.Drawing.Point(17, 115)
        Me.PhqcCheck.Name = "GYLBCJJ_Checkphqc"
        Me.PhqcCheck.Properties.Caption = "购置扑火器材"
        Me.PhqcCheck.Size = New System.Drawing.Size(120, 19)
        Me.PhqcCheck.TabIndex = 6
        '
        'FhldCheck
        '
        Me.FhldCheck.Location = New System.Drawing.Point(17, 79)
        Me.FhldCheck.Name = "GYLBCJJ_Checkfhld"
        Me.FhldCheck.Properties.Caption = "营造生物防火林带"
        Me.FhldCheck.Size = New System.Drawing.Size(120, 19)
        Me.FhldCheck.TabIndex = 5
        '
        'FhgldCheck
        '
        Me.FhgldCheck.Location = New System.Drawing.Point(17, 44)
        Me.FhgldCheck.Name = "GYLBCJJ_Checkfhgld"
        Me.FhgldCheck.Properties.Caption = "开设防火隔离带"
        Me.FhgldCheck.Size = New System.Drawing.Size(120, 19)
        Me.FhgldCheck.TabIndex = 4
        '
        'FhgldGroup
        '
        Me.FhgldGroup.Controls.Add(Me.Label34)
        Me.FhgldGroup.Controls.Add(Me.GYLBCJJ_Checkfhgld_je)
        Me.FhgldGroup.Controls.Add(Me.Label19)
        Me.FhgldGroup.Controls.Add(Me.GYLBCJJ_Checkfhgld_sl)
        Me.FhgldGroup.Controls.Add(Me.Label20)
        Me.FhgldGroup.Controls.Add(Me.FhgldUnit)
        Me.FhgldGroup.Location = New System.Drawing.Point(154, 30)
        Me.FhgldGroup.Name = "GYLBCJJ_GBfhgld"
        Me.FhgldGroup.Size = New System.Drawing.Size(393, 38)
        Me.FhgldGroup.TabIndex = 23
        Me.FhgldGroup.TabStop = False
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(348, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(43, 17)
        Me.Label34.TabIndex = 23
        Me.Label34.Text = "(万元)"
        '
        'GYLBCJJ_Checkfhgld_je
        '
        Me.GYLBCJJ_Checkfhgld_je.EditValue = ""
        Me.GYLBCJJ_Checkfhgld_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkfhgld_je.Name = "GYLBCJJ_Checkfhgld_je"
        Me.GYLBCJJ_Checkfhgld_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkfhgld_je.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(230, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 17)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "金额"
        '
        'GYLBCJJ_Checkfhgld_sl
        '
        Me.GYLBCJJ_Checkfhgld_sl.EditValue = ""
        Me.GYLBCJJ_Checkfhgld_sl.Location = New System.Drawing.Point(142, 12)
        Me.GYLBCJJ_Checkfhgld_sl.Name = "GYLBCJJ_Checkfhgld_sl"
        Me.GYLBCJJ_Checkfhgld_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkfhgld_sl.TabIndex = 20
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(104, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 17)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = "数量"
        '
        'FhgldUnit
        '
        Me.FhgldUnit.EditValue = ""
        Me.FhgldUnit.Location = New System.Drawing.Point(7, 11)
        Me.FhgldUnit.Name = "GYLBCJJ_Checkfhgld_dw"
        Me.FhgldUnit.Size = New System.Drawing.Size(80, 21)
        Me.FhgldUnit.TabIndex = 11
        '
        'FhldGroup
        '
        Me.FhldGroup.Controls.Add(Me.Label35)
        Me.FhldGroup.Controls.Add(Me.GYLBCJJ_Checkfhld_je)
        Me.FhldGroup.Controls.Add(Me.Label7)
        Me.FhldGroup.Controls.Add(Me.GYLBCJJ_Checkfhld_sl)
        Me.FhldGroup.Controls.Add(Me.Label8)
        Me.FhldGroup.Controls.Add(Me.GYLBCJJ_Checkfhld_dw)
        Me.FhldGroup.Location = New System.Drawing.Point(154, 67)
        Me.FhldGroup.Name = "GYLBCJJ_GBfhld"
        Me.FhldGroup.Size = New System.Drawing.Size(393, 38)
        Me.FhldGroup.TabIndex = 24
        Me.FhldGroup.TabStop = False
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(348, 15)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 17)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "(万元)"
        '
        'GYLBCJJ_Checkfhld_je
        '
        Me.GYLBCJJ_Checkfhld_je.EditValue = ""
        Me.GYLBCJJ_Checkfhld_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkfhld_je.Name = "GYLBCJJ_Checkfhld_je"
        Me.GYLBCJJ_Checkfhld_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkfhld_je.TabIndex = 22
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(230, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 17)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "金额"
        '
        'GYLBCJJ_Checkfhld_sl
        '
        Me.GYLBCJJ_Checkfhld_sl.EditValue = ""
        Me.GYLBCJJ_Checkfhld_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_Checkfhld_sl.Name = "GYLBCJJ_Checkfhld_sl"
        Me.GYLBCJJ_Checkfhld_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkfhld_sl.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(104, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 17)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "数量"
        '
        'GYLBCJJ_Checkfhld_dw
        '
        Me.GYLBCJJ_Checkfhld_dw.EditValue = ""
        Me.GYLBCJJ_Checkfhld_dw.Location = New System.Drawing.Point(7, 11)
        Me.GYLBCJJ_Checkfhld_dw.Name = "GYLBCJJ_Checkfhld_dw"
        Me.GYLBCJJ_Checkfhld_dw.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkfhld_dw.TabIndex = 11
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage3)
        Me.XtraTabControl1.Location = New System.Drawing.Point(16, 48)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(568, 232)
        Me.XtraTabControl1.TabIndex = 11
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(533, 194)
        Me.XtraTabPage2.Text = "林业病虫害防治"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.FzOtherGroup)
        Me.GroupControl2.Controls.Add(Me.ChclGroup)
        Me.GroupControl2.Controls.Add(Me.Label14)
        Me.GroupControl2.Controls.Add(Me.Label17)
        Me.GroupControl2.Controls.Add(Me.YjGroup)
        Me.GroupControl2.Controls.Add(Me.YxGroup)
        Me.GroupControl2.Controls.Add(Me.FzOtherCheck)
        Me.GroupControl2.Controls.Add(Me.GYLBCJJ_Checkchcl)
        Me.GroupControl2.Controls.Add(Me.GYLBCJJ_Checkyx)
        Me.GroupControl2.Controls.Add(Me.YjCheck)
        Me.GroupControl2.Location = New System.Drawing.Point(-8, 0)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(576, 208)
        Me.GroupControl2.TabIndex = 1
        '
        'FzOtherGroup
        '
        Me.FzOtherGroup.Controls.Add(Me.Label41)
        Me.FzOtherGroup.Controls.Add(Me.AuxiliaryOtherAmount)
        Me.FzOtherGroup.Controls.Add(Me.AuxiliaryOtherQuantity)
        Me.FzOtherGroup.Controls.Add(Me.Label5)
        Me.FzOtherGroup.Controls.Add(Me.Label9)
        Me.FzOtherGroup.Controls.Add(Me.AuxiliaryOtherUnit)
        Me.FzOtherGroup.Location = New System.Drawing.Point(154, 141)
        Me.FzOtherGroup.Name = "GYLBCJJ_GBFZqita"
        Me.FzOtherGroup.Size = New System.Drawing.Size(393, 38)
        Me.FzOtherGroup.TabIndex = 32
        Me.FzOtherGroup.TabStop = False
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(348, 15)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 17)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "(万元)"
        '
        'AuxiliaryOtherAmount
        '
        Me.AuxiliaryOtherAmount.EditValue = ""
        Me.AuxiliaryOtherAmount.Location = New System.Drawing.Point(267, 11)
        Me.AuxiliaryOtherAmount.Name = "GYLBCJJ_CheckFZqita_je"
        Me.AuxiliaryOtherAmount.Size = New System.Drawing.Size(80, 21)
        Me.AuxiliaryOtherAmount.TabIndex = 26
        '
        'AuxiliaryOtherQuantity
        '
        Me.AuxiliaryOtherQuantity.EditValue = ""
        Me.AuxiliaryOtherQuantity.Location = New System.Drawing.Point(142, 11)
        Me.AuxiliaryOtherQuantity.Name = "GYLBCJJ_CheckFZqita_sl"
        Me.AuxiliaryOtherQuantity.Size = New System.Drawing.Size(80, 21)
        Me.AuxiliaryOtherQuantity.TabIndex = 25
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(230, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 17)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "金额"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(104, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 17)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "数量"
        '
        'AuxiliaryOtherUnit
        '
        Me.AuxiliaryOtherUnit.EditValue = ""
        Me.AuxiliaryOtherUnit.Location = New System.Drawing.Point(7, 11)
        Me.AuxiliaryOtherUnit.Name = "GYLBCJJ_CheckFZqita_dw"
        Me.AuxiliaryOtherUnit.Size = New System.Drawing.Size(80, 21)
        Me.AuxiliaryOtherUnit.TabIndex = 11
        '
        'ChclGroup
        '
        Me.ChclGroup.Controls.Add(Me.Label40)
        Me.ChclGroup.Controls.Add(Me.GYLBCJJ_Checkchcl_sl)
        Me.ChclGroup.Controls.Add(Me.GYLBCJJ_Checkchcl_je)
        Me.ChclGroup.Controls.Add(Me.Label10)
        Me.ChclGroup.Controls.Add(Me.Label13)
        Me.ChclGroup.Controls.Add(Me.GYLBCJJ_Checkchcl_dw)
        Me.ChclGroup.Location = New System.Drawing.Point(154, 104)
        Me.ChclGroup.Name = "GYLBCJJ_GBchcl"
        Me.ChclGroup.Size = New System.Drawing.Size(393, 38)
        Me.ChclGroup.TabIndex = 31
        Me.ChclGroup.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(348, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(43, 17)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "(万元)"
        '
        'GYLBCJJ_Checkchcl_sl
        '
        Me.GYLBCJJ_Checkchcl_sl.EditValue = ""
        Me.GYLBCJJ_Checkchcl_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_Checkchcl_sl.Name = "GYLBCJJ_Checkchcl_sl"
        Me.GYLBCJJ_Checkchcl_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkchcl_sl.TabIndex = 25
        '
        'GYLBCJJ_Checkchcl_je
        '
        Me.GYLBCJJ_Checkchcl_je.EditValue = ""
        Me.GYLBCJJ_Checkchcl_je.Location = New System.Drawing.Point(267, 11)
        Me.GYLBCJJ_Checkchcl_je.Name = "GYLBCJJ_Checkchcl_je"
        Me.GYLBCJJ_Checkchcl_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkchcl_je.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(230, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 17)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "金额"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(104, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 17)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "数量"
        '
        'GYLBCJJ_Checkchcl_dw
        '
        Me.GYLBCJJ_Checkchcl_dw.EditValue = ""
        Me.GYLBCJJ_Checkchcl_dw.Location = New System.Drawing.Point(7, 11)
        Me.GYLBCJJ_Checkchcl_dw.Name = "GYLBCJJ_Checkchcl_dw"
        Me.GYLBCJJ_Checkchcl_dw.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkchcl_dw.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(364, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 17)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "本年度计划"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(170, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 18)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "计量单位"
        '
        'YjGroup
        '
        Me.YjGroup.Controls.Add(Me.Label38)
        Me.YjGroup.Controls.Add(Me.GYLBCJJ_Checkyj_je)
        Me.YjGroup.Controls.Add(Me.Label18)
        Me.YjGroup.Controls.Add(Me.GYLBCJJ_Checkyj_sl)
        Me.YjGroup.Controls.Add(Me.Label21)
        Me.YjGroup.Controls.Add(Me.PrimaryUnit)
        Me.YjGroup.Location = New System.Drawing.Point(154, 30)
        Me.YjGroup.Name = "GYLBCJJ_GByj"
        Me.YjGroup.Size = New System.Drawing.Size(393, 38)
        Me.YjGroup.TabIndex = 29
        Me.YjGroup.TabStop = False
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(348, 15)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 17)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "(万元)"
        '
        'GYLBCJJ_Checkyj_je
        '
        Me.GYLBCJJ_Checkyj_je.EditValue = ""
        Me.GYLBCJJ_Checkyj_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkyj_je.Name = "GYLBCJJ_Checkyj_je"
        Me.GYLBCJJ_Checkyj_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkyj_je.TabIndex = 22
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(230, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 17)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "金额"
        '
        'GYLBCJJ_Checkyj_sl
        '
        Me.GYLBCJJ_Checkyj_sl.EditValue = ""
        Me.GYLBCJJ_Checkyj_sl.Location = New System.Drawing.Point(142, 12)
        Me.GYLBCJJ_Checkyj_sl.Name = "GYLBCJJ_Checkyj_sl"
        Me.GYLBCJJ_Checkyj_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkyj_sl.TabIndex = 20
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(104, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 17)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "数量"
        '
        'PrimaryUnit
        '
        Me.PrimaryUnit.EditValue = ""
        Me.PrimaryUnit.Location = New System.Drawing.Point(7, 11)
        Me.PrimaryUnit.Name = "GYLBCJJ_Checkyj_dw"
        Me.PrimaryUnit.Size = New System.Drawing.Size(80, 21)
        Me.PrimaryUnit.TabIndex = 11
        '
        'YxGroup
        '
        Me.YxGroup.Controls.Add(Me.Label39)
        Me.YxGroup.Controls.Add(Me.GYLBCJJ_Checkyx_je)
        Me.YxGroup.Controls.Add(Me.Label22)
        Me.YxGroup.Controls.Add(Me.GYLBCJJ_Checkyx_sl)
        Me.YxGroup.Controls.Add(Me.Label23)
        Me.YxGroup.Controls.Add(Me.GYLBCJJ_Checkyx_dw)
        Me.YxGroup.Location = New System.Drawing.Point(154, 67)
        Me.YxGroup.Name = "GYLBCJJ_GByx"
        Me.YxGroup.Size = New System.Drawing.Size(393, 38)
        Me.YxGroup.TabIndex = 30
        Me.YxGroup.TabStop = False
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(348, 15)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(43, 17)
        Me.Label39.TabIndex = 24
        Me.Label39.Text = "(万元)"
        '
        'GYLBCJJ_Checkyx_je
        '
        Me.GYLBCJJ_Checkyx_je.EditValue = ""
        Me.GYLBCJJ_Checkyx_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkyx_je.Name = "GYLBCJJ_Checkyx_je"
        Me.GYLBCJJ_Checkyx_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkyx_je.TabIndex = 22
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(230, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(36, 17)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "金额"
        '
        'GYLBCJJ_Checkyx_sl
        '
        Me.GYLBCJJ_Checkyx_sl.EditValue = ""
        Me.GYLBCJJ_Checkyx_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_Checkyx_sl.Name = "GYLBCJJ_Checkyx_sl"
        Me.GYLBCJJ_Checkyx_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkyx_sl.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(104, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(36, 17)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "数量"
        '
        'GYLBCJJ_Checkyx_dw
        '
        Me.GYLBCJJ_Checkyx_dw.EditValue = ""
        Me.GYLBCJJ_Checkyx_dw.Location = New System.Drawing.Point(7, 11)
        Me.GYLBCJJ_Checkyx_dw.Name = "GYLBCJJ_Checkyx_dw"
        Me.GYLBCJJ_Checkyx_dw.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkyx_dw.TabIndex = 11
        '
        'FzOtherCheck
        '
        Me.FzOtherCheck.Location = New System.Drawing.Point(17, 150)
        Me.FzOtherCheck.Name = "GYLBCJJ_CheckFZqita"
        Me.FzOtherCheck.Properties.Caption = "其他"
        Me.FzOtherCheck.Size = New System.Drawing.Size(120, 19)
        Me.FzOtherCheck.TabIndex = 7
        '
        'GYLBCJJ_Checkchcl
        '
        Me.GYLBCJJ_Checkchcl.Location = New System.Drawing.Point(17, 115)
        Me.GYLBCJJ_Checkchcl.Name = "GYLBCJJ_Checkchcl"
        Me.GYLBCJJ_Checkchcl.Properties.Caption = "除害处理"
        Me.GYLBCJJ_Checkchcl.Size = New System.Drawing.Size(120, 19)
        Me.GYLBCJJ_Checkchcl.TabIndex = 6
        '
        'GYLBCJJ_Checkyx
        '
        Me.GYLBCJJ_Checkyx.Location = New System.Drawing.Point(17, 79)
        Me.GYLBCJJ_Checkyx.Name = "GYLBCJJ_Checkyx"
        Me.GYLBCJJ_Checkyx.Properties.Caption = "购置药械"
        Me.GYLBCJJ_Checkyx.Size = New System.Drawing.Size(111, 19)
        Me.GYLBCJJ_Checkyx.TabIndex = 5
        '
        'YjCheck
        '
        Me.YjCheck.Location = New System.Drawing.Point(17, 44)
        Me.YjCheck.Name = "GYLBCJJ_Checkyj"
        Me.YjCheck.Properties.Caption = "购置药剂"
        Me.YjCheck.Size = New System.Drawing.Size(120, 19)
        Me.YjCheck.TabIndex = 4
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupControl3)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(533, 194)
        Me.XtraTabPage3.Text = "森林资源监测"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.JcOtherGroup)
        Me.GroupControl3.Controls.Add(Me.ZydasbGroup)
        Me.GroupControl3.Controls.Add(Me.Label30)
        Me.GroupControl3.Controls.Add(Me.Label31)
        Me.GroupControl3.Controls.Add(Me.ZlfGroup)
        Me.GroupControl3.Controls.Add(Me.RgfGroup)
        Me.GroupControl3.Controls.Add(Me.JcOtherCheck)
        Me.GroupControl3.Controls.Add(Me.ZydasbCheck)
        Me.GroupControl3.Controls.Add(Me.RgfCheck)
        Me.GroupControl3.Controls.Add(Me.ZlfCheck)
        Me.GroupControl3.Location = New System.Drawing.Point(-8, 0)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(576, 208)
        Me.GroupControl3.TabIndex = 1
        '
        'JcOtherGroup
        '
        Me.JcOtherGroup.Controls.Add(Me.BasicOtherRemark)
        Me.JcOtherGroup.Controls.Add(Me.Label46)
        Me.JcOtherGroup.Controls.Add(Me.Label24)
        Me.JcOtherGroup.Controls.Add(Me.GYLBCJJ_CheckJCqita_je)
        Me.JcOtherGroup.Controls.Add(Me.GYLBCJJ_CheckJCqita_sl)
        Me.JcOtherGroup.Controls.Add(Me.Label25)
        Me.JcOtherGroup.Controls.Add(Me.Label26)
        Me.JcOtherGroup.Controls.Add(Me.BasicOtherUnit)
        Me.JcOtherGroup.Location = New System.Drawing.Point(154, 141)
        Me.JcOtherGroup.Name = "GYLBCJJ_GBJCqita"
        Me.JcOtherGroup.Size = New System.Drawing.Size(393, 63)
        Me.JcOtherGroup.TabIndex = 38
        Me.JcOtherGroup.TabStop = False
        '
        'BasicOtherRemark
        '
        Me.BasicOtherRemark.EditValue = ""
        Me.BasicOtherRemark.Location = New System.Drawing.Point(141, 35)
        Me.BasicOtherRemark.Name = "GYLBCJJ_CheckJCqita_bz"
        Me.BasicOtherRemark.Size = New System.Drawing.Size(206, 21)
        Me.BasicOtherRemark.TabIndex = 29
        '
        'Label46
        '
        Me.Label46.Location = New System.Drawing.Point(104, 39)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(35, 17)
        Me.Label46.TabIndex = 28
        Me.Label46.Text = "备注"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(348, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 17)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "(万元)"
        '
        'GYLBCJJ_CheckJCqita_je
        '
        Me.GYLBCJJ_CheckJCqita_je.EditValue = ""
        Me.GYLBCJJ_CheckJCqita_je.Location = New System.Drawing.Point(267, 11)
        Me.GYLBCJJ_CheckJCqita_je.Name = "GYLBCJJ_CheckJCqita_je"
        Me.GYLBCJJ_CheckJCqita_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_CheckJCqita_je.TabIndex = 26
        '
        'GYLBCJJ_CheckJCqita_sl
        '
        Me.GYLBCJJ_CheckJCqita_sl.EditValue = ""
        Me.GYLBCJJ_CheckJCqita_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_CheckJCqita_sl.Name = "GYLBCJJ_CheckJCqita_sl"
        Me.GYLBCJJ_CheckJCqita_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_CheckJCqita_sl.TabIndex = 25
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(230, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 17)
        Me.Label25.TabIndex = 21
        Me.Label25.Text = "金额"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(104, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 17)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "数量"
        '
        'BasicOtherUnit
        '
        Me.BasicOtherUnit.EditValue = ""
        Me.BasicOtherUnit.Location = New System.Drawing.Point(7, 11)
        Me.BasicOtherUnit.Name = "GYLBCJJ_CheckJCqita_dw"
        Me.BasicOtherUnit.Size = New System.Drawing.Size(80, 21)
        Me.BasicOtherUnit.TabIndex = 11
        '
        'ZydasbGroup
        '
        Me.ZydasbGroup.Controls.Add(Me.Label27)
        Me.ZydasbGroup.Controls.Add(Me.MainItemQuantity)
        Me.ZydasbGroup.Controls.Add(Me.MainItemAmount)
        Me.ZydasbGroup.Controls.Add(Me.Label28)
        Me.ZydasbGroup.Controls.Add(Me.Label29)
        Me.ZydasbGroup.Controls.Add(Me.MainItemUnit)
        Me.ZydasbGroup.Location = New System.Drawing.Point(154, 104)
        Me.ZydasbGroup.Name = "GYLBCJJ_GBzydasb"
        Me.ZydasbGroup.Size = New System.Drawing.Size(393, 38)
        Me.ZydasbGroup.TabIndex = 37
        Me.ZydasbGroup.TabStop = False
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(348, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(43, 17)
        Me.Label27.TabIndex = 26
        Me.Label27.Text = "(万元)"
        '
        'MainItemQuantity
        '
        Me.MainItemQuantity.EditValue = ""
        Me.MainItemQuantity.Location = New System.Drawing.Point(142, 11)
        Me.MainItemQuantity.Name = "GYLBCJJ_Checkzydasb_sl"
        Me.MainItemQuantity.Size = New System.Drawing.Size(80, 21)
        Me.MainItemQuantity.TabIndex = 25
        '
        'MainItemAmount
        '
        Me.MainItemAmount.EditValue = ""
        Me.MainItemAmount.Location = New System.Drawing.Point(267, 11)
        Me.MainItemAmount.Name = "GYLBCJJ_Checkzydasb_je"
        Me.MainItemAmount.Size = New System.Drawing.Size(80, 21)
        Me.MainItemAmount.TabIndex = 24
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(230, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(36, 17)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "金额"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(104, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 17)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "数量"
        '
        'MainItemUnit
        '
        Me.MainItemUnit.EditValue = ""
        Me.MainItemUnit.Location = New System.Drawing.Point(7, 11)
        Me.MainItemUnit.Name = "GYLBCJJ_Checkzydasb_dw"
        Me.MainItemUnit.Size = New System.Drawing.Size(80, 21)
        Me.MainItemUnit.TabIndex = 11
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(364, 19)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(80, 17)
        Me.Label30.TabIndex = 34
        Me.Label30.Text = "本年度计划"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(170, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 18)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "计量单位"
        '
        'ZlfGroup
        '
        Me.ZlfGroup.Controls.Add(Me.Label32)
        Me.ZlfGroup.Controls.Add(Me.GYLBCJJ_Checkzlf_je)
        Me.ZlfGroup.Controls.Add(Me.Label33)
        Me.ZlfGroup.Controls.Add(Me.ManufactureQuantity)
        Me.ZlfGroup.Controls.Add(Me.Label42)
        Me.ZlfGroup.Controls.Add(Me.ManufactureUnit)
        Me.ZlfGroup.Location = New System.Drawing.Point(154, 30)
        Me.ZlfGroup.Name = "GYLBCJJ_GBzlf"
        Me.ZlfGroup.Size = New System.Drawing.Size(393, 38)
        Me.ZlfGroup.TabIndex = 35
        Me.ZlfGroup.TabStop = False
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(348, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(43, 17)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "(万元)"
        '
        'GYLBCJJ_Checkzlf_je
        '
        Me.GYLBCJJ_Checkzlf_je.EditValue = ""
        Me.GYLBCJJ_Checkzlf_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkzlf_je.Name = "GYLBCJJ_Checkzlf_je"
        Me.GYLBCJJ_Checkzlf_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkzlf_je.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(230, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 17)
        Me.Label33.TabIndex = 21
        Me.Label33.Text = "金额"
        '
        'ManufactureQuantity
        '
        Me.ManufactureQuantity.EditValue = ""
        Me.ManufactureQuantity.Location = New System.Drawing.Point(142, 12)
        Me.ManufactureQuantity.Name = "GYLBCJJ_Checkzlf_sl"
        Me.ManufactureQuantity.Size = New System.Drawing.Size(80, 21)
        Me.ManufactureQuantity.TabIndex = 20
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(104, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(40, 17)
        Me.Label42.TabIndex = 19
        Me.Label42.Text = "数量"
        '
        'ManufactureUnit
        '
        Me.ManufactureUnit.EditValue = ""
        Me.ManufactureUnit.Location = New System.Drawing.Point(7, 11)
        Me.ManufactureUnit.Name = "GYLBCJJ_Checkzlf_dw"
        Me.ManufactureUnit.Size = New System.Drawing.Size(80, 21)
        Me.ManufactureUnit.TabIndex = 11
        '
        'RgfGroup
        '
        Me.RgfGroup.Controls.Add(Me.Label43)
        Me.RgfGroup.Controls.Add(Me.GYLBCJJ_Checkrgf_je)
        Me.RgfGroup.Controls.Add(Me.Label44)
        Me.RgfGroup.Controls.Add(Me.GYLBCJJ_Checkrgf_sl)
        Me.RgfGroup.Controls.Add(Me.Label45)
        Me.RgfGroup.Controls.Add(Me.LabourUnit)
        Me.RgfGroup.Location = New System.Drawing.Point(154, 67)
        Me.RgfGroup.Name = "GYLBCJJ_GBrgf"
        Me.RgfGroup.Size = New System.Drawing.Size(393, 38)
        Me.RgfGroup.TabIndex = 36
        Me.RgfGroup.TabStop = False
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(348, 15)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(43, 17)
        Me.Label43.TabIndex = 24
        Me.Label43.Text = "(万元)"
        '
        'GYLBCJJ_Checkrgf_je
        '
        Me.GYLBCJJ_Checkrgf_je.EditValue = ""
        Me.GYLBCJJ_Checkrgf_je.Location = New System.Drawing.Point(267, 12)
        Me.GYLBCJJ_Checkrgf_je.Name = "GYLBCJJ_Checkrgf_je"
        Me.GYLBCJJ_Checkrgf_je.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkrgf_je.TabIndex = 22
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(230, 16)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(36, 17)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "金额"
        '
        'GYLBCJJ_Checkrgf_sl
        '
        Me.GYLBCJJ_Checkrgf_sl.EditValue = ""
        Me.GYLBCJJ_Checkrgf_sl.Location = New System.Drawing.Point(142, 11)
        Me.GYLBCJJ_Checkrgf_sl.Name = "GYLBCJJ_Checkrgf_sl"
        Me.GYLBCJJ_Checkrgf_sl.Size = New System.Drawing.Size(80, 21)
        Me.GYLBCJJ_Checkrgf_sl.TabIndex = 20
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(104, 16)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(36, 17)
        Me.Label45.TabIndex = 19
        Me.Label45.Text = "数量"
        '
        'LabourUnit
        '
        Me.LabourUnit.EditValue = ""
        Me.LabourUnit.Location = New System.Drawing.Point(7, 11)
        Me.LabourUnit.Name = "GYLBCJJ_Checkrgf_dw"
        Me.LabourUnit.Size = New System.Drawing.Size(80, 21)
        Me.LabourUnit.TabIndex = 11
        '
        'JcOtherCheck
        '
        Me.JcOtherCheck.Location = New System.Drawing.Point(17, 150)
        Me.JcOtherCheck.Name = "GYLBCJJ_CheckJCqita"
        Me.JcOtherCheck.Properties.Caption = "其他"
        Me.JcOtherCheck.Size = New System.Drawing.Size(98, 19)
        Me.JcOtherCheck.TabIndex = 7
        '
        'ZydasbCheck
        '
        Me.ZydasbCheck.Location = New System.Drawing.Point(17, 115)
        Me.ZydasbCheck.Name = "GYLBCJJ_Checkzydasb"
        Me.ZydasbCheck.Properties.Caption = "资源档案设备"
        Me.ZydasbCheck.Size = New System.Drawing.Size(120, 19)
        Me.ZydasbCheck.TabIndex = 6
        '
        'RgfCheck
        '
        Me.RgfCheck.Location = New System.Drawing.Point(17, 79)
        Me.RgfCheck.Name = "GYLBCJJ_Checkrgf"
        Me.RgfCheck.Properties.Caption = "数据采集等人工费"
        Me.RgfCheck.Size = New System.Drawing.Size(136, 19)
        Me.RgfCheck.TabIndex = 5
        '
        'ZlfCheck
        '
        Me.ZlfCheck.Location = New System.Drawing.Point(17, 44)
        Me.ZlfCheck.Name = "GYLBCJJ_Checkzlf"
        Me.ZlfCheck.Properties.Caption = "数据采集等资料费"
        Me.ZlfCheck.Size = New System.Drawing.Size(133, 19)
        Me.ZlfCheck.TabIndex = 4
        '
        'btnList
        '
        Me.btnList.Location = New System.Drawing.Point(312, 296)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(72, 24)
        Me.btnList.TabIndex = 43
        Me.btnList.Text = "列表"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(488, 296)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButton2.TabIndex = 45
        Me.SimpleButton2.Text = "关闭"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(400, 296)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 24)
        Me.SimpleButton1.TabIndex = 44
        Me.SimpleButton1.Text = "保存"
        '
        'ClaimItemEditForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(594, 332)
        Me.Controls.Add(Me.btnList)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.VillageLookUp)
        Me.Controls.Add(Me.TownLookUp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UnitLookUp)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLJJghzcjh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "补偿基金公共管护支出计划录入"
        Me.TopMost = True
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TownLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.SlfhOtherGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_CheckSLFHqita_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_CheckSLFHqita_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlfhOtherUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PhqcGroup.ResumeLayout(False)
        CType(Me.PhqcQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkphqc_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhqcUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlfhOtherCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhqcCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FhldCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FhgldCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FhgldGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkfhgld_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkfhgld_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FhgldUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FhldGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkfhld_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkfhld_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkfhld_dw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.FzOtherGroup.ResumeLayout(False)
        CType(Me.AuxiliaryOtherAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuxiliaryOtherQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuxiliaryOtherUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChclGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkchcl_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkchcl_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkchcl_dw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YjGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkyj_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkyj_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.YxGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkyx_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkyx_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkyx_dw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FzOtherCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkchcl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkyx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YjCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.JcOtherGroup.ResumeLayout(False)
        CType(Me.BasicOtherRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_CheckJCqita_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_CheckJCqita_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BasicOtherUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZydasbGroup.ResumeLayout(False)
        CType(Me.MainItemQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainItemAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainItemUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ZlfGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkzlf_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufactureQuantity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManufactureUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RgfGroup.ResumeLayout(False)
        CType(Me.GYLBCJJ_Checkrgf_je.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLBCJJ_Checkrgf_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabourUnit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JcOtherCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZydasbCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgfCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZlfCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
