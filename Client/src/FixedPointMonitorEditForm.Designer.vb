Partial Class FixedPointMonitorEditForm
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.YearEdit = New DevExpress.XtraEditors.TextEdit
        Me.VillageLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.UnitNameLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SlopeDegreeEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label99 = New System.Windows.Forms.Label
        Me.EcoZoneNameCombo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.UnitNatureLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label82 = New System.Windows.Forms.Label
        Me.ForestRightNumberEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label88 = New System.Windows.Forms.Label
        Me.SubCompartmentAreaEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.EcoLocationDescEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit
        Me.StemCountEdit = New DevExpress.XtraEditors.TextEdit
        Me.PerAreaStemCountEdit = New DevExpress.XtraEditors.TextEdit
        Me.AverageDbhEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.CanopyDensityEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label83 = New System.Windows.Forms.Label
        Me.VegCoverEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.BoundaryDocNumberEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.PerAreaVolumeEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.SubZoneCombo = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.AuxLatLongEdit = New DevExpress.XtraEditors.TextEdit
        Me.AuxLatLongEdit2 = New DevExpress.XtraEditors.TextEdit
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.AverageHeightEdit = New DevExpress.XtraEditors.TextEdit
        Me.Label106 = New System.Windows.Forms.Label
        Me.StandStructureEdit = New DevExpress.XtraEditors.TextEdit
        Me.SlopeAspectLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.SlopePositionLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.LandTypeLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestOwnershipLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.LandOwnershipLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.ForestTypeLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.OriginLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.StandAgeGroupLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.DominantSpeciesLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.ManagementFormLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.EcoLocationLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextEditDongMiao = New DevExpress.XtraEditors.TextEdit
        Me.TextEditDongFen = New DevExpress.XtraEditors.TextEdit
        Me.TextEditDongDu = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextEditBeiMiao = New DevExpress.XtraEditors.TextEdit
        Me.TextEditBeiFen = New DevExpress.XtraEditors.TextEdit
        Me.TextEditBeiDu = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.ForestAgeEdit = New DevExpress.XtraEditors.TextEdit
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlopeDegreeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EcoZoneNameCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNatureLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestRightNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubCompartmentAreaEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EcoLocationDescEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StemCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerAreaStemCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AverageDbhEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CanopyDensityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VegCoverEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BoundaryDocNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PerAreaVolumeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubZoneCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuxLatLongEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuxLatLongEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AverageHeightEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StandStructureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlopeAspectLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlopePositionLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LandTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestOwnershipLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LandOwnershipLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OriginLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StandAgeGroupLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DominantSpeciesLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ManagementFormLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EcoLocationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongMiao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongFen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiMiao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiFen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForestAgeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 485)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(618, 42)
        Me.PanelControl2.TabIndex = 7
        Me.PanelControl2.Text = "PanelControl2"
        '
        'BTNCLOSE
        '
        Me.BTNCLOSE.Location = New System.Drawing.Point(503, 10)
        Me.BTNCLOSE.Name = "BTNCLOSE"
        Me.BTNCLOSE.Size = New System.Drawing.Size(75, 24)
        Me.BTNCLOSE.TabIndex = 1
        Me.BTNCLOSE.Text = "关闭"
        '
        'BTNSAVE
        '
        Me.BTNSAVE.Location = New System.Drawing.Point(416, 10)
        Me.BTNSAVE.Name = "BTNSAVE"
        Me.BTNSAVE.Size = New System.Drawing.Size(75, 24)
        Me.BTNSAVE.TabIndex = 0
        Me.BTNSAVE.Text = "保存"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.YearEdit)
        Me.PanelControl1.Controls.Add(Me.VillageLookUp)
        Me.PanelControl1.Controls.Add(Me.DDJCSJ_XIANG)
        Me.PanelControl1.Controls.Add(Me.UnitNameLookUp)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(618, 45)
        Me.PanelControl1.TabIndex = 8
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(88, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 17)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YearEdit
        '
        Me.YearEdit.EditValue = ""
        Me.YearEdit.Location = New System.Drawing.Point(545, 11)
        Me.YearEdit.Name = "DDJCSJ_NF"
        Me.YearEdit.Properties.Mask.EditMask = "\d{4}"
        Me.YearEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.YearEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.YearEdit.Size = New System.Drawing.Size(56, 23)
        Me.YearEdit.TabIndex = 27
        '
        'VillageLookUp
        '
        Me.VillageLookUp.Location = New System.Drawing.Point(427, 11)
        Me.VillageLookUp.Name = "DDJCSJ_CUN"
        Me.VillageLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookUp.Properties.NullText = ""
        Me.VillageLookUp.Size = New System.Drawing.Size(85, 23)
        Me.VillageLookUp.TabIndex = 26
        '
        'DDJCSJ_XIANG
        '
        Me.DDJCSJ_XIANG.Location = New System.Drawing.Point(279, 11)
        Me.DDJCSJ_XIANG.Name = "DDJCSJ_XIANG"
        Me.DDJCSJ_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_XIANG.Properties.NullText = ""
        Me.DDJCSJ_XIANG.Size = New System.Drawing.Size(85, 23)
        Me.DDJCSJ_XIANG.TabIndex = 25
        '
        'UnitNameLookUp
        '
        Me.UnitNameLookUp.Location = New System.Drawing.Point(112, 11)
        Me.UnitNameLookUp.Name = "DDJCSJ_DWMC"
        Me.UnitNameLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookUp.Properties.NullText = ""
        Me.UnitNameLookUp.Size = New System.Drawing.Size(93, 23)
        Me.UnitNameLookUp.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(206, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 17)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "乡(镇、场)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(368, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 17)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "村(工区)"
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(520, 12)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 17)
        Me.Label143.TabIndex = 30
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 25)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "单位名称："
        '
        'SlopeDegreeEdit
        '
        Me.SlopeDegreeEdit.EditValue = ""
        Me.SlopeDegreeEdit.Location = New System.Drawing.Point(480, 123)
        Me.SlopeDegreeEdit.Name = "DDJCSJ_PD"
        Me.SlopeDegreeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SlopeDegreeEdit.Size = New System.Drawing.Size(80, 23)
        Me.SlopeDegreeEdit.TabIndex = 415
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(416, 126)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 17)
        Me.Label99.TabIndex = 479
        Me.Label99.Text = "坡度"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EcoZoneNameCombo
        '
        Me.EcoZoneNameCombo.EditValue = ""
        Me.EcoZoneNameCombo.Location = New System.Drawing.Point(480, 356)
        Me.EcoZoneNameCombo.Name = "DDJCSJ_STQWMC"
        Me.EcoZoneNameCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EcoZoneNameCombo.Size = New System.Drawing.Size(120, 23)
        Me.EcoZoneNameCombo.TabIndex = 436
        '
        'UnitNatureLookUp
        '
        Me.UnitNatureLookUp.Location = New System.Drawing.Point(280, 90)
        Me.UnitNatureLookUp.Name = "DDJCSJ_DWXZ"
        Me.UnitNatureLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNatureLookUp.Properties.NullText = ""
        Me.UnitNatureLookUp.Size = New System.Drawing.Size(120, 23)
        Me.UnitNatureLookUp.TabIndex = 411
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(416, 192)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 17)
        Me.Label82.TabIndex = 478
        Me.Label82.Text = "起源"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ForestRightNumberEdit
        '
        Me.ForestRightNumberEdit.EditValue = ""
        Me.ForestRightNumberEdit.Location = New System.Drawing.Point(280, 189)
        Me.ForestRightNumberEdit.Name = "DDJCSJ_LQZH"
        Me.ForestRightNumberEdit.Properties.Mask.EditMask = "\d{1,20}"
        Me.ForestRightNumberEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.ForestRightNumberEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ForestRightNumberEdit.Size = New System.Drawing.Size(120, 23)
        Me.ForestRightNumberEdit.TabIndex = 420
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(216, 192)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(64, 17)
        Me.Label88.TabIndex = 476
        Me.Label88.Text = "林权证号"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubCompartmentAreaEdit
        '
        Me.SubCompartmentAreaEdit.EditValue = ""
        Me.SubCompartmentAreaEdit.Location = New System.Drawing.Point(480, 90)
        Me.SubCompartmentAreaEdit.Name = "DDJCSJ_XBMJ"
        Me.SubCompartmentAreaEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SubCompartmentAreaEdit.Size = New System.Drawing.Size(80, 23)
        Me.SubCompartmentAreaEdit.TabIndex = 412
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(416, 93)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 17)
        Me.Label95.TabIndex = 474
        Me.Label95.Text = "小班面积"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(416, 159)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 17)
        Me.Label101.TabIndex = 473
        Me.Label101.Text = "地类"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EcoLocationDescEdit
        '
        Me.EcoLocationDescEdit.EditValue = ""
        Me.EcoLocationDescEdit.Location = New System.Drawing.Point(80, 389)
        Me.EcoLocationDescEdit.Name = "DDJCSJ_STQWMS"
        Me.EcoLocationDescEdit.Size = New System.Drawing.Size(321, 23)
        Me.EcoLocationDescEdit.TabIndex = 437
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(16, 392)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 17)
        Me.Label141.TabIndex = 472
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(416, 359)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(64, 17)
        Me.Label140.TabIndex = 471
        Me.Label140.Text = "区位名称"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 60)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 17)
        Me.Label72.TabIndex = 470
        Me.Label72.Text = "编号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = ""
        Me.CodeEdit.Location = New System.Drawing.Point(80, 57)
        Me.CodeEdit.Name = "DDJCSJ_BIANHAO"
        Me.CodeEdit.Size = New System.Drawing.Size(120, 23)
        Me.CodeEdit.TabIndex = 407
        '
        'StemCountEdit
        '
        Me.StemCountEdit.EditValue = ""
        Me.StemCountEdit.Location = New System.Drawing.Point(280, 323)
        Me.StemCountEdit.Name = "DDJCSJ_ZLZS"
        Me.StemCountEdit.Properties.Mask.EditMask = "\d{1,15}"
        Me.StemCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.StemCountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.StemCountEdit.Size = New System.Drawing.Size(88, 23)
        Me.StemCountEdit.TabIndex = 431
        '
        'PerAreaStemCountEdit
        '
        Me.PerAreaStemCountEdit.EditValue = ""
        Me.PerAreaStemCountEdit.Location = New System.Drawing.Point(480, 290)
        Me.PerAreaStemCountEdit.Name = "DDJCSJ_MMZS"
        Me.PerAreaStemCountEdit.Properties.Mask.EditMask = "\d{1,15}"
        Me.PerAreaStemCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.PerAreaStemCountEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.PerAreaStemCountEdit.Size = New System.Drawing.Size(88, 23)
        Me.PerAreaStemCountEdit.TabIndex = 429
        '
        'AverageDbhEdit
        '
        Me.AverageDbhEdit.EditValue = ""
        Me.AverageDbhEdit.Location = New System.Drawing.Point(80, 257)
        Me.AverageDbhEdit.Name = "DDJCSJ_PJXJ"
        Me.AverageDbhEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AverageDbhEdit.Size = New System.Drawing.Size(80, 23)
        Me.AverageDbhEdit.TabIndex = 424
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(16, 259)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 18)
        Me.Label76.TabIndex = 467
        Me.Label76.Text = "平均胸径"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(416, 225)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 18)
        Me.Label77.TabIndex = 465
        Me.Label77.Text = "龄组"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(416, 260)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(59, 17)
        Me.Label79.TabIndex = 464
        Me.Label79.Text = "优势树种"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(16, 225)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(64, 18)
        Me.Label80.TabIndex = 463
        Me.Label80.Text = "树种组成"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CanopyDensityEdit
        '
        Me.CanopyDensityEdit.EditValue = ""
        Me.CanopyDensityEdit.Location = New System.Drawing.Point(280, 290)
        Me.CanopyDensityEdit.Name = "DDJCSJ_YBD"
        Me.CanopyDensityEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.CanopyDensityEdit.Size = New System.Drawing.Size(120, 23)
        Me.CanopyDensityEdit.TabIndex = 428
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(216, 293)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 17)
        Me.Label83.TabIndex = 461
        Me.Label83.Text = "郁闭度"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VegCoverEdit
        '
        Me.VegCoverEdit.EditValue = ""
        Me.VegCoverEdit.Location = New System.Drawing.Point(80, 290)
        Me.VegCoverEdit.Name = "DDJCSJ_ZBGD"
        Me.VegCoverEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.VegCoverEdit.Size = New System.Drawing.Size(120, 23)
        Me.VegCoverEdit.TabIndex = 427
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(16, 293)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 17)
        Me.Label84.TabIndex = 460
        Me.Label84.Text = "植被盖度"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(216, 126)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(48, 17)
        Me.Label85.TabIndex = 459
        Me.Label85.Text = "坡位"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(16, 126)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(48, 17)
        Me.Label86.TabIndex = 458
        Me.Label86.Text = "坡向"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(416, 326)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 17)
        Me.Label87.TabIndex = 457
        Me.Label87.Text = "管护形式"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(216, 159)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 17)
        Me.Label89.TabIndex = 456
        Me.Label89.Text = "林木权属"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BoundaryDocNumberEdit
        '
        Me.BoundaryDocNumberEdit.EditValue = ""
        Me.BoundaryDocNumberEdit.Location = New System.Drawing.Point(80, 90)
        Me.BoundaryDocNumberEdit.Name = "DDJCSJ_JDSH"
        Me.BoundaryDocNumberEdit.Properties.Mask.EditMask = "\d{1,20}"
        Me.BoundaryDocNumberEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.BoundaryDocNumberEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.BoundaryDocNumberEdit.Size = New System.Drawing.Size(120, 23)
        Me.BoundaryDocNumberEdit.TabIndex = 410
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(16, 93)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 17)
        Me.Label90.TabIndex = 455
        Me.Label90.Text = "界定书号"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label91.Location = New System.Drawing.Point(216, 326)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(72, 17)
        Me.Label91.TabIndex = 454
        Me.Label91.Text = "竹林株数"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PerAreaVolumeEdit
        '
        Me.PerAreaVolumeEdit.EditValue = ""
        Me.PerAreaVolumeEdit.Location = New System.Drawing.Point(80, 323)
        Me.PerAreaVolumeEdit.Name = "DDJCSJ_MMXJ"
        Me.PerAreaVolumeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PerAreaVolumeEdit.Size = New System.Drawing.Size(80, 23)
        Me.PerAreaVolumeEdit.TabIndex = 430
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(16, 326)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 17)
        Me.Label93.TabIndex = 453
        Me.Label93.Text = "每亩蓄积"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(216, 93)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 17)
        Me.Label94.TabIndex = 452
        Me.Label94.Text = "单位性质"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label96.Location = New System.Drawing.Point(416, 293)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(72, 17)
        Me.Label96.TabIndex = 451
        Me.Label96.Text = "每亩株数"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SubZoneCombo
        '
        Me.SubZoneCombo.EditValue = ""
        Me.SubZoneCombo.Location = New System.Drawing.Point(80, 356)
        Me.SubZoneCombo.Name = "DDJCSJ_SSFQ"
        Me.SubZoneCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SubZoneCombo.Size = New System.Drawing.Size(120, 23)
        Me.SubZoneCombo.TabIndex = 438
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(216, 359)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(63, 17)
        Me.Label97.TabIndex = 450
        Me.Label97.Text = "生态区位"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(16, 359)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(64, 17)
        Me.Label98.TabIndex = 449
        Me.Label98.Text = "所属分区"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(16, 159)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 17)
        Me.Label100.TabIndex = 448
        Me.Label100.Text = "林地权属"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(16, 192)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 17)
        Me.Label102.TabIndex = 447
        Me.Label102.Text = "亚林种"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AuxLatLongEdit
        '
        Me.AuxLatLongEdit.EditValue = ""
        Me.AuxLatLongEdit.Location = New System.Drawing.Point(264, 456)
        Me.AuxLatLongEdit.Name = "DDJCSJ_BW"
        Me.AuxLatLongEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AuxLatLongEdit.Size = New System.Drawing.Size(120, 23)
        Me.AuxLatLongEdit.TabIndex = 409
        Me.AuxLatLongEdit.Visible = False
        '
        'AuxLatLongEdit2
        '
        Me.AuxLatLongEdit2.EditValue = ""
        Me.AuxLatLongEdit2.Location = New System.Drawing.Point(64, 456)
        Me.AuxLatLongEdit2.Name = "DDJCSJ_DJ"
        Me.AuxLatLongEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AuxLatLongEdit2.Size = New System.Drawing.Size(120, 23)
        Me.AuxLatLongEdit2.TabIndex = 408
        Me.AuxLatLongEdit2.Visible = False
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(416, 60)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 17)
        Me.Label104.TabIndex = 446
        Me.Label104.Text = "北纬"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(216, 60)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 17)
        Me.Label105.TabIndex = 445
        Me.Label105.Text = "东经"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AverageHeightEdit
        '
        Me.AverageHeightEdit.EditValue = ""
        Me.AverageHeightEdit.Location = New System.Drawing.Point(280, 257)
        Me.AverageHeightEdit.Name = "DDJCSJ_PJSG"
        Me.AverageHeightEdit.Size = New System.Drawing.Size(88, 23)
        Me.AverageHeightEdit.TabIndex = 425
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(216, 260)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 17)
        Me.Label106.TabIndex = 466
        Me.Label106.Text = "平均树高"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StandStructureEdit
        '
        Me.StandStructureEdit.EditValue = ""
        Me.StandStructureEdit.Location = New System.Drawing.Point(80, 223)
        Me.StandStructureEdit.Name = "DDJCSJ_SZJG"
        Me.StandStructureEdit.Size = New System.Drawing.Size(120, 23)
        Me.StandStructureEdit.TabIndex = 422
        '
        'SlopeAspectLookUp
        '
        Me.SlopeAspectLookUp.Location = New System.Drawing.Point(80, 123)
        Me.SlopeAspectLookUp.Name = "DDJCSJ_PX"
        Me.SlopeAspectLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SlopeAspectLookUp.Properties.NullText = ""
        Me.SlopeAspectLookUp.Size = New System.Drawing.Size(120, 23)
        Me.SlopeAspectLookUp.TabIndex = 413
        '
        'SlopePositionLookUp
        '
        Me.SlopePositionLookUp.Location = New System.Drawing.Point(280, 123)
        Me.SlopePositionLookUp.Name = "DDJCSJ_PW"
        Me.SlopePositionLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SlopePositionLookUp.Properties.NullText = ""
        Me.SlopePositionLookUp.Size = New System.Drawing.Size(120, 23)
        Me.SlopePositionLookUp.TabIndex = 414
        '
        'LandTypeLookUp
        '
        Me.LandTypeLookUp.Location = New System.Drawing.Point(480, 156)
        Me.LandTypeLookUp.Name = "DDJCSJ_DL"
        Me.LandTypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LandTypeLookUp.Properties.NullText = ""
        Me.LandTypeLookUp.Size = New System.Drawing.Size(120, 23)
        Me.LandTypeLookUp.TabIndex = 418
        '
        'ForestOwnershipLookUp
        '
        Me.ForestOwnershipLookUp.Location = New System.Drawing.Point(280, 156)
        Me.ForestOwnershipLookUp.Name = "DDJCSJ_LMQS"
        Me.ForestOwnershipLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForestOwnershipLookUp.Properties.NullText = ""
        Me.ForestOwnershipLookUp.Size = New System.Drawing.Size(120, 23)
        Me.ForestOwnershipLookUp.TabIndex = 417
        '
        'LandOwnershipLookUp
        '
        Me.LandOwnershipLookUp.Location = New System.Drawing.Point(80, 156)
        Me.LandOwnershipLookUp.Name = "DDJCSJ_TDQS"
        Me.LandOwnershipLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LandOwnershipLookUp.Properties.NullText = ""
        Me.LandOwnershipLookUp.Size = New System.Drawing.Size(120, 23)
        Me.LandOwnershipLookUp.TabIndex = 416
        '
        'ForestTypeLookUp
        '
        Me.ForestTypeLookUp.Location = New System.Drawing.Point(80, 189)
        Me.ForestTypeLookUp.Name = "DDJCSJ_LZ"
        Me.ForestTypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ForestTypeLookUp.Properties.NullText = ""
        Me.ForestTypeLookUp.Size = New System.Drawing.Size(120, 23)
        Me.ForestTypeLookUp.TabIndex = 419
        '
        'OriginLookUp
        '
        Me.OriginLookUp.Location = New System.Drawing.Point(480, 189)
        Me.OriginLookUp.Name = "DDJCSJ_QY"
        Me.OriginLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OriginLookUp.Properties.NullText = ""
        Me.OriginLookUp.Size = New System.Drawing.Size(120, 23)
        Me.OriginLookUp.TabIndex = 421
        '
        'StandAgeGroupLookUp
        '
        Me.StandAgeGroupLookUp.Location = New System.Drawing.Point(480, 223)
        Me.StandAgeGroupLookUp.Name = "DDJCSJ_LZU"
        Me.StandAgeGroupLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StandAgeGroupLookUp.Properties.NullText = ""
        Me.StandAgeGroupLookUp.Size = New System.Drawing.Size(120, 23)
        Me.StandAgeGroupLookUp.TabIndex = 423
        '
        'DominantSpeciesLookUp
        '
        Me.DominantSpeciesLookUp.Location = New System.Drawing.Point(480, 257)
        Me.DominantSpeciesLookUp.Name = "DDJCSJ_YSSZ"
        Me.DominantSpeciesLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DominantSpeciesLookUp.Properties.NullText = ""
        Me.DominantSpeciesLookUp.Size = New System.Drawing.Size(120, 23)
        Me.DominantSpeciesLookUp.TabIndex = 426
        '
        'ManagementFormLookUp
        '
        Me.ManagementFormLookUp.Location = New System.Drawing.Point(480, 323)
        Me.ManagementFormLookUp.Name = "DDJCSJ_GHXS"
        Me.ManagementFormLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ManagementFormLookUp.Properties.NullText = ""
        Me.ManagementFormLookUp.Size = New System.Drawing.Size(120, 23)
        Me.ManagementFormLookUp.TabIndex = 433
        '
        'EcoLocationLookUp
        '
        Me.EcoLocationLookUp.Location = New System.Drawing.Point(280, 356)
        Me.EcoLocationLookUp.Name = "DDJCSJ_STQW"
        Me.EcoLocationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EcoLocationLookUp.Properties.NullText = ""
        Me.EcoLocationLookUp.Size = New System.Drawing.Size(120, 23)
        Me.EcoLocationLookUp.TabIndex = 435
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(573, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 16)
        Me.Label8.TabIndex = 483
        Me.Label8.Text = "亩"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(573, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 16)
        Me.Label9.TabIndex = 484
        Me.Label9.Text = "度"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(168, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 485
        Me.Label10.Text = "厘米"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(160, 326)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 16)
        Me.Label13.TabIndex = 486
        Me.Label13.Text = "立方米"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(573, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(28, 16)
        Me.Label12.TabIndex = 488
        Me.Label12.Text = "株"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(377, 326)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 16)
        Me.Label15.TabIndex = 490
        Me.Label15.Text = "株"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(377, 260)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 16)
        Me.Label16.TabIndex = 491
        Me.Label16.Text = "米"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(360, 52)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 497
        Me.Label19.Text = "′"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(400, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 16)
        Me.Label17.TabIndex = 496
        Me.Label17.Text = "″"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(312, 52)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 16)
        Me.Label18.TabIndex = 495
        Me.Label18.Text = "°"
        '
        'TextEditDongMiao
        '
        Me.TextEditDongMiao.EditValue = ""
        Me.TextEditDongMiao.Location = New System.Drawing.Point(376, 57)
        Me.TextEditDongMiao.Name = "TextEditDongMiao"
        Me.TextEditDongMiao.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditDongMiao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditDongMiao.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongMiao.Size = New System.Drawing.Size(24, 23)
        Me.TextEditDongMiao.TabIndex = 494
        '
        'TextEditDongFen
        '
        Me.TextEditDongFen.EditValue = ""
        Me.TextEditDongFen.Location = New System.Drawing.Point(328, 57)
        Me.TextEditDongFen.Name = "TextEditDongFen"
        Me.TextEditDongFen.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditDongFen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditDongFen.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongFen.Size = New System.Drawing.Size(24, 23)
        Me.TextEditDongFen.TabIndex = 493
        '
        'TextEditDongDu
        '
        Me.TextEditDongDu.EditValue = ""
        Me.TextEditDongDu.Location = New System.Drawing.Point(280, 57)
        Me.TextEditDongDu.Name = "TextEditDongDu"
        Me.TextEditDongDu.Properties.Mask.EditMask = "\d{3}"
        Me.TextEditDongDu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditDongDu.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongDu.Properties.MaxLength = 3
        Me.TextEditDongDu.Size = New System.Drawing.Size(30, 23)
        Me.TextEditDongDu.TabIndex = 492
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(592, 52)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 16)
        Me.Label20.TabIndex = 503
        Me.Label20.Text = "″"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(552, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(10, 16)
        Me.Label21.TabIndex = 502
        Me.Label21.Text = "′"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(512, 52)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 16)
        Me.Label22.TabIndex = 501
        Me.Label22.Text = "°"
        '
        'TextEditBeiMiao
        '
        Me.TextEditBeiMiao.EditValue = ""
        Me.TextEditBeiMiao.Location = New System.Drawing.Point(568, 57)
        Me.TextEditBeiMiao.Name = "TextEditBeiMiao"
        Me.TextEditBeiMiao.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditBeiMiao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditBeiMiao.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiMiao.Size = New System.Drawing.Size(24, 23)
        Me.TextEditBeiMiao.TabIndex = 500
        '
        'TextEditBeiFen
        '
        Me.TextEditBeiFen.EditValue = ""
        Me.TextEditBeiFen.Location = New System.Drawing.Point(528, 57)
        Me.TextEditBeiFen.Name = "TextEditBeiFen"
        Me.TextEditBeiFen.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditBeiFen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditBeiFen.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiFen.Size = New System.Drawing.Size(24, 23)
        Me.TextEditBeiFen.TabIndex = 499
        '
        'TextEditBeiDu
        '
        Me.TextEditBeiDu.EditValue = ""
        Me.TextEditBeiDu.Location = New System.Drawing.Point(480, 57)
        Me.TextEditBeiDu.Name = "TextEditBeiDu"
        Me.TextEditBeiDu.Properties.Mask.EditMask = "\d{2}"
        Me.TextEditBeiDu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.TextEditBeiDu.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiDu.Size = New System.Drawing.Size(30, 23)
        Me.TextEditBeiDu.TabIndex = 498
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(216, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 18)
        Me.Label5.TabIndex = 504
        Me.Label5.Text = "林龄"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ForestAgeEdit
        '
        Me.ForestAgeEdit.EditValue = ""
        Me.ForestAgeEdit.Location = New System.Drawing.Point(280, 223)
        Me.ForestAgeEdit.Name = "DDJCSJ_LL"
        Me.ForestAgeEdit.Size = New System.Drawing.Size(120, 23)
        Me.ForestAgeEdit.TabIndex = 505
        '
        'FixedPointMonitorEditForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(618, 527)
        Me.Controls.Add(Me.ForestAgeEdit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextEditBeiMiao)
        Me.Controls.Add(Me.TextEditBeiFen)
        Me.Controls.Add(Me.TextEditBeiDu)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextEditDongMiao)
        Me.Controls.Add(Me.TextEditDongFen)
        Me.Controls.Add(Me.TextEditDongDu)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.SlopeDegreeEdit)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.EcoZoneNameCombo)
        Me.Controls.Add(Me.UnitNatureLookUp)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.ForestRightNumberEdit)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.SubCompartmentAreaEdit)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.EcoLocationDescEdit)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.CodeEdit)
        Me.Controls.Add(Me.StemCountEdit)
        Me.Controls.Add(Me.PerAreaStemCountEdit)
        Me.Controls.Add(Me.AverageDbhEdit)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.CanopyDensityEdit)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.VegCoverEdit)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.BoundaryDocNumberEdit)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.Label91)
        Me.Controls.Add(Me.PerAreaVolumeEdit)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.Label96)
        Me.Controls.Add(Me.SubZoneCombo)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.AuxLatLongEdit)
        Me.Controls.Add(Me.AuxLatLongEdit2)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.AverageHeightEdit)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.StandStructureEdit)
        Me.Controls.Add(Me.SlopeAspectLookUp)
        Me.Controls.Add(Me.SlopePositionLookUp)
        Me.Controls.Add(Me.LandTypeLookUp)
        Me.Controls.Add(Me.ForestOwnershipLookUp)
        Me.Controls.Add(Me.LandOwnershipLookUp)
        Me.Controls.Add(Me.ForestTypeLookUp)
        Me.Controls.Add(Me.OriginLookUp)
        Me.Controls.Add(Me.StandAgeGroupLookUp)
        Me.Controls.Add(Me.DominantSpeciesLookUp)
        Me.Controls.Add(Me.ManagementFormLookUp)
        Me.Controls.Add(Me.EcoLocationLookUp)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLDDjc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "定点监测数据修改"
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.YearEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlopeDegreeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EcoZoneNameCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNatureLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestRightNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubCompartmentAreaEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EcoLocationDescEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StemCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerAreaStemCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AverageDbhEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CanopyDensityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VegCoverEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BoundaryDocNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PerAreaVolumeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubZoneCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuxLatLongEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuxLatLongEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AverageHeightEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StandStructureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlopeAspectLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlopePositionLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestOwnershipLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LandOwnershipLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestTypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OriginLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StandAgeGroupLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DominantSpeciesLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ManagementFormLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EcoLocationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongMiao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongFen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiMiao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiFen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForestAgeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SlopeDegreeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents EcoZoneNameCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents ForestRightNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents SubCompartmentAreaEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents EcoLocationDescEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StemCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PerAreaStemCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AverageDbhEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents CanopyDensityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents VegCoverEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents BoundaryDocNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents PerAreaVolumeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents SubZoneCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents AuxLatLongEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuxLatLongEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents AverageHeightEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents StandStructureEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SlopeAspectLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SlopePositionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LandTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ForestOwnershipLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LandOwnershipLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ForestTypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents OriginLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents StandAgeGroupLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DominantSpeciesLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ManagementFormLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EcoLocationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents YearEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents VillageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents UnitNameLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextEditDongMiao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditDongFen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditDongDu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextEditBeiMiao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditBeiFen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditBeiDu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents UnitNatureLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ForestAgeEdit As DevExpress.XtraEditors.TextEdit
End Class
