Partial Class LandDetailInputControl
    Inherits Client.UCInputBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label72 = New System.Windows.Forms.Label
        Me.GYLXBMX_LB = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_PJXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.GYLXBMX_YBD = New DevExpress.XtraEditors.TextEdit
        Me.Label83 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZBGD = New DevExpress.XtraEditors.TextEdit
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.GYLXBMX_JDSH = New DevExpress.XtraEditors.TextEdit
        Me.Label90 = New System.Windows.Forms.Label
        Me.GYLXBMX_MMXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.GYLXBMX_XBMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.GYLXBMX_XB = New DevExpress.XtraEditors.TextEdit
        Me.XdmEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.GYLXBMX_PJSG = New DevExpress.XtraEditors.TextEdit
        Me.Label106 = New System.Windows.Forms.Label
        Me.AccountNumberEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label88 = New System.Windows.Forms.Label
        Me.LandOwnershipLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.UnitTypeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestOwnershipLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.PlanningTypeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.ItemCategoryLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.HouseholdUnitLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label104 = New System.Windows.Forms.Label
        Me.ParcelDescriptionEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label99 = New System.Windows.Forms.Label
        Me.BuildingLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.RoadLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.DistrictLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.SubdivisionLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestTypeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestTypeDescriptionEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.AreaComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.XBimg = New DevExpress.XtraEditors.TextEdit
        Me.BTNimg = New DevExpress.XtraEditors.SimpleButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.ProtectionGradeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.OwnershipCertificateEdit = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.AreaEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContractNumberEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.QuantityGradeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.QljgLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.HouseholdCodeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.SubHouseholdCodeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label17 = New System.Windows.Forms.Label
        Me.ForestGradeLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.SimpleButtonXBDMLR = New DevExpress.XtraEditors.SimpleButton
        Me.Label26 = New System.Windows.Forms.Label
        Me.LandUseRightsLookup = New DevExpress.XtraEditors.LookUpEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.UseYearLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.StqwmcComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label30 = New System.Windows.Forms.Label
        Me.ProtectionLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelDanWei = New System.Windows.Forms.Label
        Me.XEdit = New DevExpress.XtraEditors.TextEdit
        Me.YEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.ZuComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.SzjgComboBox = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.LabelHLY = New System.Windows.Forms.Label
        Me.HlyEdit = New DevExpress.XtraEditors.TextEdit
        Me.CmzAddButton = New DevExpress.XtraEditors.SimpleButton
        Me.BtnAzzcAdd = New DevExpress.XtraEditors.SimpleButton
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.BcqsndEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.GYLXBMX_EDITFLAG = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XdmEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LandOwnershipLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestOwnershipLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlanningTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemCategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseholdUnitLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParcelDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BuildingLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RoadLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DistrictLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubdivisionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestTypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestTypeDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AreaComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XBimg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtectionGradeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnershipCertificateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AreaEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContractNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityGradeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QljgLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseholdCodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubHouseholdCodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestGradeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LandUseRightsLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UseYearLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StqwmcComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProtectionLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZuComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SzjgComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HlyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BcqsndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(6, 13)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 16)
        Me.Label72.TabIndex = 309
        Me.Label72.Text = "林班号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_LB
        '
        Me.GYLXBMX_LB.EditValue = ""
        Me.GYLXBMX_LB.EnterMoveNextControl = True
        Me.GYLXBMX_LB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_LB.Location = New System.Drawing.Point(69, 10)
        Me.GYLXBMX_LB.Name = "GYLXBMX_LB"
        Me.GYLXBMX_LB.Properties.Mask.EditMask = "[A-Za-z0-9]"
        Me.GYLXBMX_LB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_LB.Properties.MaxLength = 4
        Me.GYLXBMX_LB.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LB.TabIndex = 401
        '
        'GYLXBMX_PJXJ
        '
        Me.GYLXBMX_PJXJ.EditValue = ""
        Me.GYLXBMX_PJXJ.EnterMoveNextControl = True
        Me.GYLXBMX_PJXJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_PJXJ.Location = New System.Drawing.Point(261, 218)
        Me.GYLXBMX_PJXJ.Name = "GYLXBMX_PJXJ"
        Me.GYLXBMX_PJXJ.Properties.Mask.EditMask = "#,#0.0"
        Me.GYLXBMX_PJXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_PJXJ.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_PJXJ.Size = New System.Drawing.Size(77, 21)
        Me.GYLXBMX_PJXJ.TabIndex = 424
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(201, 221)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 16)
        Me.Label76.TabIndex = 304
        Me.Label76.Text = "平均胸径"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(6, 221)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 16)
        Me.Label77.TabIndex = 302
        Me.Label77.Text = "龄组"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(391, 247)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(64, 16)
        Me.Label79.TabIndex = 301
        Me.Label79.Text = "优势树种"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_YBD
        '
        Me.GYLXBMX_YBD.EditValue = ""
        Me.GYLXBMX_YBD.EnterMoveNextControl = True
        Me.GYLXBMX_YBD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_YBD.Location = New System.Drawing.Point(451, 218)
        Me.GYLXBMX_YBD.Name = "GYLXBMX_YBD"
        Me.GYLXBMX_YBD.Properties.Mask.EditMask = "0\.[0-9]{0,2}"
        Me.GYLXBMX_YBD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_YBD.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_YBD.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_YBD.TabIndex = 425
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(391, 221)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 16)
        Me.Label83.TabIndex = 297
        Me.Label83.Text = "郁闭度"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_ZBGD
        '
        Me.GYLXBMX_ZBGD.EditValue = ""
        Me.GYLXBMX_ZBGD.EnterMoveNextControl = True
        Me.GYLXBMX_ZBGD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_ZBGD.Location = New System.Drawing.Point(69, 270)
        Me.GYLXBMX_ZBGD.Name = "GYLXBMX_ZBGD"
        Me.GYLXBMX_ZBGD.Properties.Mask.EditMask = "0\.[0-9]{0,2}"
        Me.GYLXBMX_ZBGD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_ZBGD.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_ZBGD.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_ZBGD.TabIndex = 429
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(6, 273)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 16)
        Me.Label84.TabIndex = 296
        Me.Label84.Text = "植被盖度"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(391, 351)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 16)
        Me.Label87.TabIndex = 293
        Me.Label87.Text = "管护形式"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(6, 143)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 16)
        Me.Label89.TabIndex = 291
        Me.Label89.Text = "林木权属"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_JDSH
        '
        Me.GYLXBMX_JDSH.EditValue = ""
        Me.GYLXBMX_JDSH.EnterMoveNextControl = True
        Me.GYLXBMX_JDSH.ImeMode = System.Windows.Forms.ImeMode.On
        Me.GYLXBMX_JDSH.Location = New System.Drawing.Point(69, 88)
        Me.GYLXBMX_JDSH.Name = "GYLXBMX_JDSH"
        Me.GYLXBMX_JDSH.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_JDSH.Properties.MaxLength = 15
        Me.GYLXBMX_JDSH.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_JDSH.TabIndex = 408
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(6, 91)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 288
        Me.Label90.Text = "界定书号"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_MMXJ
        '
        Me.GYLXBMX_MMXJ.EditValue = ""
        Me.GYLXBMX_MMXJ.EnterMoveNextControl = True
        Me.GYLXBMX_MMXJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_MMXJ.Location = New System.Drawing.Point(261, 270)
        Me.GYLXBMX_MMXJ.Name = "GYLXBMX_MMXJ"
        Me.GYLXBMX_MMXJ.Properties.Mask.EditMask = "##0.00"
        Me.GYLXBMX_MMXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_MMXJ.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_MMXJ.Size = New System.Drawing.Size(77, 21)
        Me.GYLXBMX_MMXJ.TabIndex = 430
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(201, 273)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 281
        Me.Label93.Text = "每亩蓄积"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(6, 65)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 16)
        Me.Label94.TabIndex = 278
        Me.Label94.Text = "单位性质"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XBMJ
        '
        Me.GYLXBMX_XBMJ.EditValue = ""
        Me.GYLXBMX_XBMJ.EnterMoveNextControl = True
        Me.GYLXBMX_XBMJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_XBMJ.Location = New System.Drawing.Point(261, 88)
        Me.GYLXBMX_XBMJ.Name = "GYLXBMX_XBMJ"
        Me.GYLXBMX_XBMJ.Properties.Mask.EditMask = "##,#0.0"
        Me.GYLXBMX_XBMJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_XBMJ.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_XBMJ.Size = New System.Drawing.Size(77, 21)
        Me.GYLXBMX_XBMJ.TabIndex = 409
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(201, 91)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 16)
        Me.Label95.TabIndex = 275
        Me.Label95.Text = "小班面积"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(201, 117)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 16)
        Me.Label100.TabIndex = 253
        Me.Label100.Text = "林地权属"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XB
        '
        Me.GYLXBMX_XB.EditValue = ""
        Me.GYLXBMX_XB.EnterMoveNextControl = True
        Me.GYLXBMX_XB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_XB.Location = New System.Drawing.Point(261, 10)
        Me.GYLXBMX_XB.Name = "GYLXBMX_XB"
        Me.GYLXBMX_XB.Properties.Mask.EditMask = "\d?\d?\d?\d?\d?\d?"
        Me.GYLXBMX_XB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_XB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_XB.Size = New System.Drawing.Size(118, 21)
        Me.GYLXBMX_XB.TabIndex = 402
        '
        'XdmEdit
        '
        Me.XdmEdit.EditValue = ""
        Me.XdmEdit.EnterMoveNextControl = True
        Me.XdmEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.XdmEdit.Location = New System.Drawing.Point(451, 62)
        Me.XdmEdit.Name = "GYLXBMX_XDM"
        Me.XdmEdit.Properties.MaxLength = 10
        Me.XdmEdit.Size = New System.Drawing.Size(120, 21)
        Me.XdmEdit.TabIndex = 403
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(201, 13)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 16)
        Me.Label103.TabIndex = 245
        Me.Label103.Text = "小班号"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(391, 13)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 16)
        Me.Label105.TabIndex = 243
        Me.Label105.Text = "村民组"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_PJSG
        '
        Me.GYLXBMX_PJSG.EditValue = ""
        Me.GYLXBMX_PJSG.EnterMoveNextControl = True
        Me.GYLXBMX_PJSG.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_PJSG.Location = New System.Drawing.Point(451, 192)
        Me.GYLXBMX_PJSG.Name = "GYLXBMX_PJSG"
        Me.GYLXBMX_PJSG.Properties.Mask.EditMask = "##0.0"
        Me.GYLXBMX_PJSG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_PJSG.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_PJSG.Size = New System.Drawing.Size(91, 21)
        Me.GYLXBMX_PJSG.TabIndex = 422
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(391, 195)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 16)
        Me.Label106.TabIndex = 303
        Me.Label106.Text = "平均树高"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AccountNumberEdit
        '
        Me.AccountNumberEdit.EditValue = ""
        Me.AccountNumberEdit.EnterMoveNextControl = True
        Me.AccountNumberEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.AccountNumberEdit.Location = New System.Drawing.Point(451, 140)
        Me.AccountNumberEdit.Name = "GYLXBMX_LQZH"
        Me.AccountNumberEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.AccountNumberEdit.Properties.MaxLength = 48
        Me.AccountNumberEdit.Size = New System.Drawing.Size(120, 21)
        Me.AccountNumberEdit.TabIndex = 416
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(391, 143)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(64, 16)
        Me.Label88.TabIndex = 322
        Me.Label88.Text = "林权证号"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LandOwnershipLookup
        '
        Me.LandOwnershipLookup.EnterMoveNextControl = True
        Me.LandOwnershipLookup.Location = New System.Drawing.Point(261, 114)
        Me.LandOwnershipLookup.Name = "GYLXBMX_TDQS"
        Me.LandOwnershipLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LandOwnershipLookup.Properties.NullText = ""
        Me.LandOwnershipLookup.Size = New System.Drawing.Size(120, 21)
        Me.LandOwnershipLookup.TabIndex = 412
        '
        'UnitTypeLookup
        '
        Me.UnitTypeLookup.EnterMoveNextControl = True
        Me.UnitTypeLookup.Location = New System.Drawing.Point(69, 62)
        Me.UnitTypeLookup.Name = "GYLXBMX_DWXZ"
        Me.UnitTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitTypeLookup.Properties.NullText = ""
        Me.UnitTypeLookup.Size = New System.Drawing.Size(120, 21)
        Me.UnitTypeLookup.TabIndex = 406
        '
        'ForestOwnershipLookup
        '
        Me.ForestOwnershipLookup.EnterMoveNextControl = True
        Me.ForestOwnershipLookup.Location = New System.Drawing.Point(69, 140)
        Me.ForestOwnershipLookup.Name = "GYLXBMX_LMQS"
        Me.ForestOwnershipLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForestOwnershipLookup.Properties.NullText = ""
        Me.ForestOwnershipLookup.Size = New System.Drawing.Size(120, 21)
        Me.ForestOwnershipLookup.TabIndex = 414
        '
        'PlanningTypeLookup
        '
        Me.PlanningTypeLookup.EnterMoveNextControl = True
        Me.PlanningTypeLookup.Location = New System.Drawing.Point(451, 348)
        Me.PlanningTypeLookup.Name = "GYLXBMX_GHXS"
        Me.PlanningTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PlanningTypeLookup.Properties.NullText = ""
        Me.PlanningTypeLookup.Size = New System.Drawing.Size(120, 21)
        Me.PlanningTypeLookup.TabIndex = 438
        '
        'ItemCategoryLookup
        '
        Me.ItemCategoryLookup.EnterMoveNextControl = True
        Me.ItemCategoryLookup.Location = New System.Drawing.Point(451, 244)
        Me.ItemCategoryLookup.Name = "GYLXBMX_YSSZ"
        Me.ItemCategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemCategoryLookup.Properties.NullText = ""
        Me.ItemCategoryLookup.Size = New System.Drawing.Size(120, 21)
        Me.ItemCategoryLookup.TabIndex = 428
        '
        'HouseholdUnitLookup
        '
        Me.HouseholdUnitLookup.EnterMoveNextControl = True
        Me.HouseholdUnitLookup.Location = New System.Drawing.Point(69, 218)
        Me.HouseholdUnitLookup.Name = "GYLXBMX_LZU"
        Me.HouseholdUnitLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HouseholdUnitLookup.Properties.NullText = ""
        Me.HouseholdUnitLookup.Size = New System.Drawing.Size(120, 21)
        Me.HouseholdUnitLookup.TabIndex = 423
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(391, 65)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 16)
        Me.Label104.TabIndex = 340
        Me.Label104.Text = "小地名"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ParcelDescriptionEdit
        '
        Me.ParcelDescriptionEdit.EditValue = ""
        Me.ParcelDescriptionEdit.EnterMoveNextControl = True
        Me.ParcelDescriptionEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ParcelDescriptionEdit.Location = New System.Drawing.Point(451, 88)
        Me.ParcelDescriptionEdit.Name = "GYLXBMX_PD"
        Me.ParcelDescriptionEdit.Properties.Mask.EditMask = "##"
        Me.ParcelDescriptionEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ParcelDescriptionEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ParcelDescriptionEdit.Size = New System.Drawing.Size(77, 21)
        Me.ParcelDescriptionEdit.TabIndex = 410
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(391, 91)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 16)
        Me.Label99.TabIndex = 348
        Me.Label99.Text = "坡度"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BuildingLookup
        '
        Me.BuildingLookup.EnterMoveNextControl = True
        Me.BuildingLookup.Location = New System.Drawing.Point(261, 166)
        Me.BuildingLookup.Name = "GYLXBMX_LZ"
        Me.BuildingLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BuildingLookup.Properties.NullText = ""
        Me.BuildingLookup.Size = New System.Drawing.Size(120, 21)
        Me.BuildingLookup.TabIndex = 418
        '
        'RoadLookup
        '
        Me.RoadLookup.EnterMoveNextControl = True
        Me.RoadLookup.Location = New System.Drawing.Point(69, 166)
        Me.RoadLookup.Name = "GYLXBMX_DL"
        Me.RoadLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RoadLookup.Properties.NullText = ""
        Me.RoadLookup.Size = New System.Drawing.Size(120, 21)
        Me.RoadLookup.TabIndex = 417
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(6, 169)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 16)
        Me.Label101.TabIndex = 353
        Me.Label101.Text = "地类"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(201, 169)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 352
        Me.Label102.Text = "亚林种"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DistrictLookup
        '
        Me.DistrictLookup.EnterMoveNextControl = True
        Me.DistrictLookup.Location = New System.Drawing.Point(69, 192)
        Me.DistrictLookup.Name = "GYLXBMX_QY"
        Me.DistrictLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DistrictLookup.Properties.NullText = ""
        Me.DistrictLookup.Size = New System.Drawing.Size(120, 21)
        Me.DistrictLookup.TabIndex = 420
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(6, 195)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 16)
        Me.Label82.TabIndex = 356
        Me.Label82.Text = "起源"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(201, 195)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 16)
        Me.Label80.TabIndex = 359
        Me.Label80.Text = "树种组成"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubdivisionLookup
        '
        Me.SubdivisionLookup.EnterMoveNextControl = True
        Me.SubdivisionLookup.Location = New System.Drawing.Point(261, 322)
        Me.SubdivisionLookup.Name = "GYLXBMX_SSFQ"
        Me.SubdivisionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SubdivisionLookup.Properties.NullText = ""
        Me.SubdivisionLookup.Size = New System.Drawing.Size(119, 21)
        Me.SubdivisionLookup.TabIndex = 434
        '
        'ForestTypeLookup
        '
        Me.ForestTypeLookup.EnterMoveNextControl = True
        Me.ForestTypeLookup.Location = New System.Drawing.Point(451, 270)
        Me.ForestTypeLookup.Name = "GYLXBMX_STQW"
        Me.ForestTypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForestTypeLookup.Properties.NullText = ""
        Me.ForestTypeLookup.Size = New System.Drawing.Size(120, 21)
        Me.ForestTypeLookup.TabIndex = 431
        '
        'ForestTypeDescriptionEdit
        '
        Me.ForestTypeDescriptionEdit.EditValue = ""
        Me.ForestTypeDescriptionEdit.EnterMoveNextControl = True
        Me.ForestTypeDescriptionEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.ForestTypeDescriptionEdit.Location = New System.Drawing.Point(69, 322)
        Me.ForestTypeDescriptionEdit.Name = "GYLXBMX_STQWMS"
        Me.ForestTypeDescriptionEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ForestTypeDescriptionEdit.Properties.MaxLength = 100
        Me.ForestTypeDescriptionEdit.Properties.ReadOnly = True
        Me.ForestTypeDescriptionEdit.Size = New System.Drawing.Size(73, 21)
        Me.ForestTypeDescriptionEdit.TabIndex = 433
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(6, 325)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 16)
        Me.Label141.TabIndex = 363
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(6, 299)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(64, 16)
        Me.Label140.TabIndex = 362
        Me.Label140.Text = "所属区位"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(391, 273)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(62, 16)
        Me.Label97.TabIndex = 361
        Me.Label97.Text = "生态区位"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(205, 325)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(53, 16)
        Me.Label98.TabIndex = 360
        Me.Label98.Text = "工程区"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(168, 8)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 88)
        Me.ListBox1.TabIndex = 1
        '
        'AreaComboBox
        '
        Me.AreaComboBox.EditValue = ""
        Me.AreaComboBox.EnterMoveNextControl = True
        Me.AreaComboBox.Location = New System.Drawing.Point(69, 296)
        Me.AreaComboBox.Name = "GYLXBMX_SSQW"
        Me.AreaComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AreaComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.AreaComboBox.Size = New System.Drawing.Size(120, 21)
        Me.AreaComboBox.TabIndex = 432
        '
        'XBimg
        '
        Me.XBimg.EditValue = ""
        Me.XBimg.Location = New System.Drawing.Point(434, 375)
        Me.XBimg.Name = "XBimg"
        Me.XBimg.Properties.ReadOnly = True
        Me.XBimg.Size = New System.Drawing.Size(82, 21)
        Me.XBimg.TabIndex = 500
        '
        'BTNimg
        '
        Me.BTNimg.Location = New System.Drawing.Point(521, 375)
        Me.BTNimg.Name = "BTNimg"
        Me.BTNimg.Size = New System.Drawing.Size(50, 23)
        Me.BTNimg.TabIndex = 450
        Me.BTNimg.Text = "浏览.."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(383, 379)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 370
        Me.Label3.Text = "小班图"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.jpg)|*.jpg"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(342, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 16)
        Me.Label4.TabIndex = 371
        Me.Label4.Text = "亩"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(340, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 16)
        Me.Label7.TabIndex = 372
        Me.Label7.Text = "立方米"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(532, 91)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 377
        Me.Label12.Text = "度"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(341, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 378
        Me.Label13.Text = "厘米"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(549, 195)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 16)
        Me.Label14.TabIndex = 379
        Me.Label14.Text = "米"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(201, 39)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 380
        Me.Label15.Text = "权属者名称"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 16)
        Me.Label16.TabIndex = 382
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProtectionGradeLookup
        '
        Me.ProtectionGradeLookup.EnterMoveNextControl = True
        Me.ProtectionGradeLookup.Location = New System.Drawing.Point(69, 36)
        Me.ProtectionGradeLookup.Name = "GYLXBMX_BHDJ"
        Me.ProtectionGradeLookup.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProtectionGradeLookup.Properties.Appearance.Options.UseForeColor = True
        Me.ProtectionGradeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProtectionGradeLookup.Properties.NullText = ""
        Me.ProtectionGradeLookup.Size = New System.Drawing.Size(120, 21)
        Me.ProtectionGradeLookup.TabIndex = 404
        '
        'OwnershipCertificateEdit
        '
        Me.OwnershipCertificateEdit.EditValue = "多个权属者时，请用""，""号隔开！"
        Me.OwnershipCertificateEdit.EnterMoveNextControl = True
        Me.OwnershipCertificateEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.OwnershipCertificateEdit.Location = New System.Drawing.Point(288, 36)
        Me.OwnershipCertificateEdit.Name = "GYLXBMX_QSZMC"
        Me.OwnershipCertificateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnershipCertificateEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.OwnershipCertificateEdit.Properties.MaxLength = 20
        Me.OwnershipCertificateEdit.Size = New System.Drawing.Size(273, 21)
        Me.OwnershipCertificateEdit.TabIndex = 405
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(391, 169)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 386
        Me.Label2.Text = "林龄"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AreaEdit
        '
        Me.AreaEdit.EditValue = ""
        Me.AreaEdit.EnterMoveNextControl = True
        Me.AreaEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.AreaEdit.Location = New System.Drawing.Point(451, 166)
        Me.AreaEdit.Name = "GYLXBMX_LL"
        Me.AreaEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.AreaEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.AreaEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.AreaEdit.Size = New System.Drawing.Size(120, 21)
        Me.AreaEdit.TabIndex = 419
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 387
        Me.Label5.Text = "海拔"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContractNumberEdit
        '
        Me.ContractNumberEdit.EditValue = ""
        Me.ContractNumberEdit.EnterMoveNextControl = True
        Me.ContractNumberEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ContractNumberEdit.Location = New System.Drawing.Point(69, 114)
        Me.ContractNumberEdit.Name = "GYLXBMX_HB"
        Me.ContractNumberEdit.Properties.Mask.EditMask = "########"
        Me.ContractNumberEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ContractNumberEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ContractNumberEdit.Size = New System.Drawing.Size(77, 21)
        Me.ContractNumberEdit.TabIndex = 411
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(153, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 23)
        Me.Label6.TabIndex = 389
        Me.Label6.Text = "米"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(6, 247)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 16)
        Me.Label8.TabIndex = 390
        Me.Label8.Text = "森林健康等级"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'QuantityGradeLookup
        '
        Me.QuantityGradeLookup.EnterMoveNextControl = True
        Me.QuantityGradeLookup.Location = New System.Drawing.Point(93, 244)
        Me.QuantityGradeLookup.Name = "GYLXBMX_SLJKDJ"
        Me.QuantityGradeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantityGradeLookup.Properties.NullText = ""
        Me.QuantityGradeLookup.Size = New System.Drawing.Size(98, 21)
        Me.QuantityGradeLookup.TabIndex = 426
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(201, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 16)
        Me.Label9.TabIndex = 392
        Me.Label9.Text = "群落结构"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'QljgLookUp
        '
        Me.QljgLookUp.EnterMoveNextControl = True
        Me.QljgLookUp.Location = New System.Drawing.Point(261, 244)
        Me.QljgLookUp.Name = "GYLXBMX_QLJG"
        Me.QljgLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QljgLookUp.Properties.NullText = ""
        Me.QljgLookUp.Size = New System.Drawing.Size(120, 21)
        Me.QljgLookUp.TabIndex = 427
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(391, 325)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(121, 16)
        Me.Label10.TabIndex = 394
        Me.Label10.Text = "荒漠化和沙化程度"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HouseholdCodeLookup
        '
        Me.HouseholdCodeLookup.EnterMoveNextControl = True
        Me.HouseholdCodeLookup.Location = New System.Drawing.Point(497, 322)
        Me.HouseholdCodeLookup.Name = "GYLXBMX_HMHCD"
        Me.HouseholdCodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HouseholdCodeLookup.Properties.NullText = ""
        Me.HouseholdCodeLookup.Size = New System.Drawing.Size(74, 21)
        Me.HouseholdCodeLookup.TabIndex = 435
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 351)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 396
        Me.Label11.Text = "石漠化程度"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubHouseholdCodeLookup
        '
        Me.SubHouseholdCodeLookup.EnterMoveNextControl = True
        Me.SubHouseholdCodeLookup.Location = New System.Drawing.Point(73, 348)
        Me.SubHouseholdCodeLookup.Name = "GYLXBMX_SMHCD"
        Me.SubHouseholdCodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SubHouseholdCodeLookup.Properties.NullText = ""
        Me.SubHouseholdCodeLookup.Size = New System.Drawing.Size(117, 21)
        Me.SubHouseholdCodeLookup.TabIndex = 436
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(201, 351)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 16)
        Me.Label17.TabIndex = 398
        Me.Label17.Text = "生态功能等级"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ForestGradeLookup
        '
        Me.ForestGradeLookup.EnterMoveNextControl = True
        Me.ForestGradeLookup.Location = New System.Drawing.Point(284, 348)
        Me.ForestGradeLookup.Name = "GYLXBMX_STGNDJ"
        Me.ForestGradeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForestGradeLookup.Properties.NullText = ""
        Me.ForestGradeLookup.Size = New System.Drawing.Size(96, 21)
        Me.ForestGradeLookup.TabIndex = 437
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(379, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 16)
        Me.Label18.TabIndex = 400
        Me.Label18.Text = "*"
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(189, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 401
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(381, 117)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(8, 16)
        Me.Label20.TabIndex = 402
        Me.Label20.Text = "*"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(189, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 16)
        Me.Label21.TabIndex = 403
        Me.Label21.Text = "*"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(189, 169)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 16)
        Me.Label22.TabIndex = 404
        Me.Label22.Text = "*"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(381, 169)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(7, 16)
        Me.Label23.TabIndex = 405
        Me.Label23.Text = "*"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(362, 93)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 12)
        Me.Label24.TabIndex = 406
        Me.Label24.Text = "*"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(561, 39)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(10, 16)
        Me.Label25.TabIndex = 407
        Me.Label25.Text = "*"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SimpleButtonXBDMLR
        '
        Me.SimpleButtonXBDMLR.Location = New System.Drawing.Point(234, 408)
        Me.SimpleButtonXBDMLR.Name = "SimpleButtonXBDMLR"
        Me.SimpleButtonXBDMLR.Size = New System.Drawing.Size(109, 23)
        Me.SimpleButtonXBDMLR.TabIndex = 600
        Me.SimpleButtonXBDMLR.Text = "切换到代码录入"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(391, 117)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 16)
        Me.Label26.TabIndex = 501
        Me.Label26.Text = "林地使用权属"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LandUseRightsLookup
        '
        Me.LandUseRightsLookup.EnterMoveNextControl = True
        Me.LandUseRightsLookup.Location = New System.Drawing.Point(478, 114)
        Me.LandUseRightsLookup.Name = "GYLXBMX_TDSYQS"
        Me.LandUseRightsLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LandUseRightsLookup.Properties.NullText = ""
        Me.LandUseRightsLookup.Size = New System.Drawing.Size(93, 21)
        Me.LandUseRightsLookup.TabIndex = 413
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(201, 143)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 16)
        Me.Label27.TabIndex = 501
        Me.Label27.Text = "林木使用权属"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UseYearLookUp
        '
        Me.UseYearLookUp.EnterMoveNextControl = True
        Me.UseYearLookUp.Location = New System.Drawing.Point(288, 140)
        Me.UseYearLookUp.Name = "GYLXBMX_LMSYQS"
        Me.UseYearLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UseYearLookUp.Properties.NullText = ""
        Me.UseYearLookUp.Size = New System.Drawing.Size(93, 21)
        Me.UseYearLookUp.TabIndex = 415
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(381, 327)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(8, 12)
        Me.Label28.TabIndex = 502
        Me.Label28.Text = "*"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(201, 299)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(87, 16)
        Me.Label29.TabIndex = 363
        Me.Label29.Text = "具体区位名称"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StqwmcComboBox
        '
        Me.StqwmcComboBox.EditValue = ""
        Me.StqwmcComboBox.EnterMoveNextControl = True
        Me.StqwmcComboBox.Location = New System.Drawing.Point(288, 296)
        Me.StqwmcComboBox.Name = "GYLXBMX_STQWMC"
        Me.StqwmcComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StqwmcComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.StqwmcComboBox.Size = New System.Drawing.Size(283, 21)
        Me.StqwmcComboBox.TabIndex = 432
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(201, 65)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 16)
        Me.Label30.TabIndex = 275
        Me.Label30.Text = "保护等级"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProtectionLookUp
        '
        Me.ProtectionLookUp.EnterMoveNextControl = True
        Me.ProtectionLookUp.Location = New System.Drawing.Point(261, 62)
        Me.ProtectionLookUp.Name = "GYLXBMX_BAOHUDJ"
        Me.ProtectionLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProtectionLookUp.Properties.NullText = ""
        Me.ProtectionLookUp.Size = New System.Drawing.Size(120, 21)
        Me.ProtectionLookUp.TabIndex = 406
        '
        'LabelDanWei
        '
        Me.LabelDanWei.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabelDanWei.Location = New System.Drawing.Point(142, 326)
        Me.LabelDanWei.Name = "LabelDanWei"
        Me.LabelDanWei.Size = New System.Drawing.Size(61, 16)
        Me.LabelDanWei.TabIndex = 372
        Me.LabelDanWei.Text = "平方公里"
        '
        'XEdit
        '
        Me.XEdit.EditValue = ""
        Me.XEdit.EnterMoveNextControl = True
        Me.XEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.XEdit.Location = New System.Drawing.Point(106, 375)
        Me.XEdit.Name = "GYLXBMX_X"
        Me.XEdit.Properties.Mask.EditMask = "########"
        Me.XEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.XEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.XEdit.Size = New System.Drawing.Size(62, 21)
        Me.XEdit.TabIndex = 439
        '
        'YEdit
        '
        Me.YEdit.EditValue = ""
        Me.YEdit.EnterMoveNextControl = True
        Me.YEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.YEdit.Location = New System.Drawing.Point(180, 376)
        Me.YEdit.Name = "GYLXBMX_Y"
        Me.YEdit.Properties.Mask.EditMask = "########"
        Me.YEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.YEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.YEdit.Size = New System.Drawing.Size(61, 21)
        Me.YEdit.TabIndex = 440
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(2, 378)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(106, 16)
        Me.Label31.TabIndex = 370
        Me.Label31.Text = "公里网格坐标 X"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(87, 380)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 16)
        Me.Label32.TabIndex = 370
        Me.Label32.Text = "X"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(171, 378)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 16)
        Me.Label33.TabIndex = 370
        Me.Label33.Text = "Y"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZuComboBox
        '
        Me.ZuComboBox.EditValue = ""
        Me.ZuComboBox.EnterMoveNextControl = True
        Me.ZuComboBox.Location = New System.Drawing.Point(451, 10)
        Me.ZuComboBox.Name = "GYLXBMX_ZU"
        Me.ZuComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ZuComboBox.Properties.MaxLength = 16
        Me.ZuComboBox.Size = New System.Drawing.Size(85, 21)
        Me.ZuComboBox.TabIndex = 432
        '
        'SzjgComboBox
        '
        Me.SzjgComboBox.EditValue = ""
        Me.SzjgComboBox.EnterMoveNextControl = True
        Me.SzjgComboBox.Location = New System.Drawing.Point(261, 193)
        Me.SzjgComboBox.Name = "GYLXBMX_SZJG"
        Me.SzjgComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SzjgComboBox.Properties.MaxLength = 30
        Me.SzjgComboBox.Size = New System.Drawing.Size(91, 21)
        Me.SzjgComboBox.TabIndex = 432
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(571, 117)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(8, 16)
        Me.Label34.TabIndex = 601
        Me.Label34.Text = "*"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(381, 143)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(8, 16)
        Me.Label35.TabIndex = 602
        Me.Label35.Text = "*"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelHLY
        '
        Me.LabelHLY.Location = New System.Drawing.Point(9, 406)
        Me.LabelHLY.Name = "LabelHLY"
        Me.LabelHLY.Size = New System.Drawing.Size(80, 16)
        Me.LabelHLY.TabIndex = 603
        Me.LabelHLY.Text = "护林员姓名"
        Me.LabelHLY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelHLY.Visible = False
        '
        'HlyEdit
        '
        Me.HlyEdit.EditValue = ""
        Me.HlyEdit.EnterMoveNextControl = True
        Me.HlyEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HlyEdit.Location = New System.Drawing.Point(99, 402)
        Me.HlyEdit.Name = "hlyxm"
        Me.HlyEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HlyEdit.Properties.ReadOnly = True
        Me.HlyEdit.Size = New System.Drawing.Size(142, 21)
        Me.HlyEdit.TabIndex = 604
        Me.HlyEdit.Visible = False
        '
        'CmzAddButton
        '
        Me.CmzAddButton.Location = New System.Drawing.Point(536, 9)
        Me.CmzAddButton.Name = "BtnCmzAdd"
        Me.CmzAddButton.Size = New System.Drawing.Size(35, 23)
        Me.CmzAddButton.TabIndex = 605
        Me.CmzAddButton.Text = "保存"
        '
        'BtnAzzcAdd
        '
        Me.BtnAzzcAdd.Location = New System.Drawing.Point(352, 193)
        Me.BtnAzzcAdd.Name = "BtnAzzcAdd"
        Me.BtnAzzcAdd.Size = New System.Drawing.Size(35, 23)
        Me.BtnAzzcAdd.TabIndex = 606
        Me.BtnAzzcAdd.Text = "保存"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(189, 65)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(10, 16)
        Me.Label36.TabIndex = 607
        Me.Label36.Text = "*"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(245, 379)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(87, 16)
        Me.Label37.TabIndex = 608
        Me.Label37.Text = "补偿起始年度"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BcqsndEdit
        '
        Me.BcqsndEdit.EditValue = ""
        Me.BcqsndEdit.EnterMoveNextControl = True
        Me.BcqsndEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BcqsndEdit.Location = New System.Drawing.Point(335, 375)
        Me.BcqsndEdit.Name = "GYLXBMX_BCQSND"
        Me.BcqsndEdit.Properties.Mask.EditMask = "####"
        Me.BcqsndEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BcqsndEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BcqsndEdit.Size = New System.Drawing.Size(44, 21)
        Me.BcqsndEdit.TabIndex = 609
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(571, 275)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(10, 16)
        Me.Label38.TabIndex = 610
        Me.Label38.Text = "*"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(191, 300)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(10, 16)
        Me.Label39.TabIndex = 611
        Me.Label39.Text = "*"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(571, 301)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(10, 16)
        Me.Label40.TabIndex = 612
        Me.Label40.Text = "*"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_EDITFLAG
        '
        Me.GYLXBMX_EDITFLAG.Location = New System.Drawing.Point(174, 115)
        Me.GYLXBMX_EDITFLAG.Name = "GYLXBMX_EDITFLAG"
        Me.GYLXBMX_EDITFLAG.Size = New System.Drawing.Size(15, 21)
        Me.GYLXBMX_EDITFLAG.TabIndex = 613
        Me.GYLXBMX_EDITFLAG.Text = "1"
        Me.GYLXBMX_EDITFLAG.Visible = False
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(382, 66)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(10, 16)
        Me.Label41.TabIndex = 614
        Me.Label41.Text = "*"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LandDetailInputControl
        '
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.GYLXBMX_EDITFLAG)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.BcqsndEdit)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.BtnAzzcAdd)
        Me.Controls.Add(Me.CmzAddButton)
        Me.Controls.Add(Me.HlyEdit)
        Me.Controls.Add(Me.LabelHLY)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.SimpleButtonXBDMLR)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ForestGradeLookup)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.SubHouseholdCodeLookup)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.HouseholdCodeLookup)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.QljgLookUp)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.QuantityGradeLookup)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ContractNumberEdit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OwnershipCertificateEdit)
        Me.Controls.Add(Me.ProtectionGradeLookup)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.BTNimg)
        Me.Controls.Add(Me.XBimg)
        Me.Controls.Add(Me.AreaComboBox)
        Me.Controls.Add(Me.SubdivisionLookup)
        Me.Controls.Add(Me.ForestTypeLookup)
        Me.Controls.Add(Me.ForestTypeDescriptionEdit)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.DistrictLookup)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.BuildingLookup)
        Me.Controls.Add(Me.RoadLookup)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.ParcelDescriptionEdit)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.HouseholdUnitLookup)
        Me.Controls.Add(Me.ItemCategoryLookup)
        Me.Controls.Add(Me.PlanningTypeLookup)
        Me.Controls.Add(Me.ForestOwnershipLookup)
        Me.Controls.Add(Me.UnitTypeLookup)
        Me.Controls.Add(Me.LandOwnershipLookup)
        Me.Controls.Add(Me.AccountNumberEdit)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.GYLXBMX_LB)
        Me.Controls.Add(Me.GYLXBMX_PJXJ)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.GYLXBMX_YBD)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.GYLXBMX_ZBGD)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.GYLXBMX_JDSH)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.GYLXBMX_MMXJ)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.GYLXBMX_XBMJ)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.GYLXBMX_XB)
        Me.Controls.Add(Me.XdmEdit)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.GYLXBMX_PJSG)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.AreaEdit)
        Me.Controls.Add(Me.LandUseRightsLookup)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.UseYearLookUp)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.StqwmcComboBox)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ProtectionLookUp)
        Me.Controls.Add(Me.LabelDanWei)
        Me.Controls.Add(Me.XEdit)
        Me.Controls.Add(Me.YEdit)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ZuComboBox)
        Me.Controls.Add(Me.SzjgComboBox)
        Me.Name = "UCInputxiaobanmx"
        Me.Size = New System.Drawing.Size(695, 467)
        Me.Controls.SetChildIndex(Me.SzjgComboBox, 0)
        Me.Controls.SetChildIndex(Me.ZuComboBox, 0)
        Me.Controls.SetChildIndex(Me.Label33, 0)
        Me.Controls.SetChildIndex(Me.Label32, 0)
        Me.Controls.SetChildIndex(Me.Label31, 0)
        Me.Controls.SetChildIndex(Me.YEdit, 0)
        Me.Controls.SetChildIndex(Me.XEdit, 0)
        Me.Controls.SetChildIndex(Me.LabelDanWei, 0)
        Me.Controls.SetChildIndex(Me.ProtectionLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label30, 0)
        Me.Controls.SetChildIndex(Me.StqwmcComboBox, 0)
        Me.Controls.SetChildIndex(Me.Label29, 0)
        Me.Controls.SetChildIndex(Me.UseYearLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label27, 0)
        Me.Controls.SetChildIndex(Me.LandUseRightsLookup, 0)
        Me.Controls.SetChildIndex(Me.AreaEdit, 0)
        Me.Controls.SetChildIndex(Me.Label106, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_PJSG, 0)
        Me.Controls.SetChildIndex(Me.Label105, 0)
        Me.Controls.SetChildIndex(Me.Label103, 0)
        Me.Controls.SetChildIndex(Me.XdmEdit, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_XB, 0)
        Me.Controls.SetChildIndex(Me.Label100, 0)
        Me.Controls.SetChildIndex(Me.Label95, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_XBMJ, 0)
        Me.Controls.SetChildIndex(Me.Label94, 0)
        Me.Controls.SetChildIndex(Me.Label93, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_MMXJ, 0)
        Me.Controls.SetChildIndex(Me.Label90, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_JDSH, 0)
        Me.Controls.SetChildIndex(Me.Label89, 0)
        Me.Controls.SetChildIndex(Me.Label87, 0)
        Me.Controls.SetChildIndex(Me.Label84, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_ZBGD, 0)
        Me.Controls.SetChildIndex(Me.Label83, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_YBD, 0)
        Me.Controls.SetChildIndex(Me.Label79, 0)
        Me.Controls.SetChildIndex(Me.Label77, 0)
        Me.Controls.SetChildIndex(Me.Label76, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_PJXJ, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_LB, 0)
        Me.Controls.SetChildIndex(Me.Label72, 0)
        Me.Controls.SetChildIndex(Me.Label88, 0)
        Me.Controls.SetChildIndex(Me.AccountNumberEdit, 0)
        Me.Controls.SetChildIndex(Me.LandOwnershipLookup, 0)
        Me.Controls.SetChildIndex(Me.UnitTypeLookup, 0)
        Me.Controls.SetChildIndex(Me.ForestOwnershipLookup, 0)
        Me.Controls.SetChildIndex(Me.PlanningTypeLookup, 0)
        Me.Controls.SetChildIndex(Me.ItemCategoryLookup, 0)
        Me.Controls.SetChildIndex(Me.HouseholdUnitLookup, 0)
        Me.Controls.SetChildIndex(Me.Label104, 0)
        Me.Controls.SetChildIndex(Me.Label99, 0)
        Me.Controls.SetChildIndex(Me.ParcelDescriptionEdit, 0)
        Me.Controls.SetChildIndex(Me.Label102, 0)
        Me.Controls.SetChildIndex(Me.Label101, 0)
        Me.Controls.SetChildIndex(Me.RoadLookup, 0)
        Me.Controls.SetChildIndex(Me.BuildingLookup, 0)
        Me.Controls.SetChildIndex(Me.Label82, 0)
        Me.Controls.SetChildIndex(Me.DistrictLookup, 0)
        Me.Controls.SetChildIndex(Me.Label80, 0)
        Me.Controls.SetChildIndex(Me.Label98, 0)
        Me.Controls.SetChildIndex(Me.Label97, 0)
        Me.Controls.SetChildIndex(Me.Label140, 0)
        Me.Controls.SetChildIndex(Me.Label141, 0)
        Me.Controls.SetChildIndex(Me.ForestTypeDescriptionEdit, 0)
        Me.Controls.SetChildIndex(Me.ForestTypeLookup, 0)
        Me.Controls.SetChildIndex(Me.SubdivisionLookup, 0)
        Me.Controls.SetChildIndex(Me.AreaComboBox, 0)
        Me.Controls.SetChildIndex(Me.XBimg, 0)
        Me.Controls.SetChildIndex(Me.BTNimg, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        Me.Controls.SetChildIndex(Me.Label15, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.ProtectionGradeLookup, 0)
        Me.Controls.SetChildIndex(Me.OwnershipCertificateEdit, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.ContractNumberEdit, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.QuantityGradeLookup, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.QljgLookUp, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.HouseholdCodeLookup, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.SubHouseholdCodeLookup, 0)
        Me.Controls.SetChildIndex(Me.Label17, 0)
        Me.Controls.SetChildIndex(Me.ForestGradeLookup, 0)
        Me.Controls.SetChildIndex(Me.Label18, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label20, 0)
        Me.Controls.SetChildIndex(Me.Label21, 0)
        Me.Controls.SetChildIndex(Me.Label22, 0)
        Me.Controls.SetChildIndex(Me.Label23, 0)
        Me.Controls.SetChildIndex(Me.Label24, 0)
        Me.Controls.SetChildIndex(Me.Label25, 0)
        Me.Controls.SetChildIndex(Me.SimpleButtonXBDMLR, 0)
        Me.Controls.SetChildIndex(Me.Label26, 0)
        Me.Controls.SetChildIndex(Me.Label28, 0)
        Me.Controls.SetChildIndex(Me.Label34, 0)
        Me.Controls.SetChildIndex(Me.Label35, 0)
        Me.Controls.SetChildIndex(Me.LabelHLY, 0)
        Me.Controls.SetChildIndex(Me.HlyEdit, 0)
        Me.Controls.SetChildIndex(Me.CmzAddButton, 0)
        Me.Controls.SetChildIndex(Me.BtnAzzcAdd, 0)
        Me.Controls.SetChildIndex(Me.Label36, 0)
        Me.Controls.SetChildIndex(Me.Label37, 0)
        Me.Controls.SetChildIndex(Me.BcqsndEdit, 0)
        Me.Controls.SetChildIndex(Me.Label38, 0)
        Me.Controls.SetChildIndex(Me.Label39, 0)
        Me.Controls.SetChildIndex(Me.Label40, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_EDITFLAG, 0)
        Me.Controls.SetChildIndex(Me.Label41, 0)
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XdmEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandOwnershipLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestOwnershipLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlanningTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemCategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseholdUnitLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParcelDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BuildingLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RoadLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DistrictLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubdivisionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestTypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestTypeDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AreaComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XBimg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtectionGradeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnershipCertificateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AreaEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContractNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityGradeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QljgLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseholdCodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubHouseholdCodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestGradeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandUseRightsLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UseYearLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StqwmcComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProtectionLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZuComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SzjgComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HlyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BcqsndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
