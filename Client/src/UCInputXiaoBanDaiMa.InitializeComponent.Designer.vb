Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GYLXBMX_HB = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BTNimg = New DevExpress.XtraEditors.SimpleButton()
        Me.XBimg = New DevExpress.XtraEditors.TextEdit()
        Me.GYLXBMX_STQWMC = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GYLXBMX_STQWMS = New DevExpress.XtraEditors.TextEdit()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.PdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.XdmEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.LqzhEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.LbEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PjxjEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.YbdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.ZbgdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.JdshEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.MmxjEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.XbmjEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.XbEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.PjsgEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.LlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BhdjEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DwxzEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TdqsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LmqsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DlEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LzEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.LzuEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SljkdjEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GYLXBMX_QLJG = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StqwEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HmhcdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FourthCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FifthCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SixthCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GYLXBMX_QSZMC = New DevExpress.XtraEditors.TextEdit()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GYLXBMX_TDSYQS = New DevExpress.XtraEditors.TextEdit()
        Me.GYLXBMX_LMSYQS = New DevExpress.XtraEditors.TextEdit()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GYLXBMX_BAOHUDJ = New DevExpress.XtraEditors.TextEdit()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GYLXBMX_SSQW = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelDanWei = New System.Windows.Forms.Label()
        Me.GYLXBMX_X = New DevExpress.XtraEditors.TextEdit()
        Me.GYLXBMX_Y = New DevExpress.XtraEditors.TextEdit()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GYLXBMX_ZU = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GYLXBMX_SZJG = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.BtnCmzAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.BtnAzzcAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.GYLXBMX_BCQSND = New DevExpress.XtraEditors.TextEdit()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GYLXBMX_EDITFLAG = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        CType(Me.GYLXBMX_HB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XBimg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQWMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XdmEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LqzhEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LbEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PjxjEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YbdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZbgdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JdshEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MmxjEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XbmjEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XbEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PjsgEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BhdjEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DwxzEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TdqsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LmqsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DlEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LzEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QyEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LzuEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SljkdjEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_QLJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StqwEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HmhcdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_QSZMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_TDSYQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LMSYQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_BAOHUDJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SSQW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_X.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_Y.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_BCQSND.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(377, 294)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(10, 16)
        Me.Label25.TabIndex = 496
        Me.Label25.Text = "*"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(566, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(10, 12)
        Me.Label24.TabIndex = 494
        Me.Label24.Text = "*"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(377, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(7, 16)
        Me.Label23.TabIndex = 491
        Me.Label23.Text = "*"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(189, 112)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(8, 16)
        Me.Label22.TabIndex = 490
        Me.Label22.Text = "*"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(568, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(10, 16)
        Me.Label20.TabIndex = 485
        Me.Label20.Text = "*"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(378, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(7, 16)
        Me.Label18.TabIndex = 482
        Me.Label18.Text = "*"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(390, 242)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(86, 16)
        Me.Label17.TabIndex = 481
        Me.Label17.Text = "生态功能等级"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(198, 242)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 16)
        Me.Label11.TabIndex = 480
        Me.Label11.Text = "石漠化程度"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(7, 242)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 16)
        Me.Label10.TabIndex = 479
        Me.Label10.Text = "荒漠化和沙化程度"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(7, 190)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 16)
        Me.Label9.TabIndex = 478
        Me.Label9.Text = "群落结构"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(390, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 16)
        Me.Label8.TabIndex = 477
        Me.Label8.Text = "森林健康等级"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(342, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 23)
        Me.Label6.TabIndex = 476
        Me.Label6.Text = "米"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GYLXBMX_HB
        '
        Me.GYLXBMX_HB.EditValue = ""
        Me.GYLXBMX_HB.EnterMoveNextControl = True
        Me.GYLXBMX_HB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_HB.Location = New System.Drawing.Point(258, 57)
        Me.GYLXBMX_HB.Name = "GYLXBMX_HB"
        Me.GYLXBMX_HB.Properties.Mask.EditMask = "#,##0.00"
        Me.GYLXBMX_HB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_HB.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_HB.Size = New System.Drawing.Size(77, 21)
        Me.GYLXBMX_HB.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(198, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 475
        Me.Label5.Text = "海拔"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(390, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 474
        Me.Label2.Text = "林龄"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(390, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 16)
        Me.Label16.TabIndex = 473
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(7, 294)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 16)
        Me.Label15.TabIndex = 472
        Me.Label15.Text = "权属者名称"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(354, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(26, 16)
        Me.Label14.TabIndex = 471
        Me.Label14.Text = "米"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(152, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 470
        Me.Label13.Text = "厘米"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(148, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 469
        Me.Label12.Text = "度"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(148, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 16)
        Me.Label7.TabIndex = 468
        Me.Label7.Text = "立方米"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(550, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 16)
        Me.Label4.TabIndex = 467
        Me.Label4.Text = "亩"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(252, 372)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 16)
        Me.Label3.TabIndex = 466
        Me.Label3.Text = "小班图"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNimg
        '
        Me.BTNimg.Location = New System.Drawing.Point(514, 369)
        Me.BTNimg.Name = "BTNimg"
        Me.BTNimg.Size = New System.Drawing.Size(56, 23)
        Me.BTNimg.TabIndex = 55
        Me.BTNimg.Text = "浏览.."
        '
        'XBimg
        '
        Me.XBimg.EditValue = ""
        Me.XBimg.Location = New System.Drawing.Point(303, 369)
        Me.XBimg.Name = "XBimg"
        Me.XBimg.Properties.ReadOnly = True
        Me.XBimg.Size = New System.Drawing.Size(208, 21)
        Me.XBimg.TabIndex = 500
        '
        'GYLXBMX_STQWMC
        '
        Me.GYLXBMX_STQWMC.EditValue = ""
        Me.GYLXBMX_STQWMC.EnterMoveNextControl = True
        Me.GYLXBMX_STQWMC.Location = New System.Drawing.Point(470, 317)
        Me.GYLXBMX_STQWMC.Name = "GYLXBMX_STQWMC"
        Me.GYLXBMX_STQWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_STQWMC.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.GYLXBMX_STQWMC.Size = New System.Drawing.Size(94, 21)
        Me.GYLXBMX_STQWMC.TabIndex = 48
        '
        'GYLXBMX_STQWMS
        '
        Me.GYLXBMX_STQWMS.EditValue = ""
        Me.GYLXBMX_STQWMS.EnterMoveNextControl = True
        Me.GYLXBMX_STQWMS.ImeMode = System.Windows.Forms.ImeMode.On
        Me.GYLXBMX_STQWMS.Location = New System.Drawing.Point(71, 343)
        Me.GYLXBMX_STQWMS.Name = "GYLXBMX_STQWMS"
        Me.GYLXBMX_STQWMS.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_STQWMS.Properties.MaxLength = 100
        Me.GYLXBMX_STQWMS.Properties.ReadOnly = True
        Me.GYLXBMX_STQWMS.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_STQWMS.TabIndex = 49
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(7, 346)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 16)
        Me.Label141.TabIndex = 464
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(198, 320)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(59, 16)
        Me.Label140.TabIndex = 463
        Me.Label140.Text = "所属区位"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(198, 216)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(60, 16)
        Me.Label97.TabIndex = 462
        Me.Label97.Text = "生态区位"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(390, 216)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(53, 16)
        Me.Label98.TabIndex = 461
        Me.Label98.Text = "工程区"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(390, 346)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 16)
        Me.Label80.TabIndex = 460
        Me.Label80.Text = "树种组成"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(7, 138)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 16)
        Me.Label82.TabIndex = 459
        Me.Label82.Text = "起源"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(7, 112)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 16)
        Me.Label101.TabIndex = 458
        Me.Label101.Text = "地类"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(198, 112)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 457
        Me.Label102.Text = "亚林种"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PdEdit
        '
        Me.PdEdit.EditValue = ""
        Me.PdEdit.EnterMoveNextControl = True
        Me.PdEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PdEdit.Location = New System.Drawing.Point(71, 57)
        Me.PdEdit.Name = "GYLXBMX_PD"
        Me.PdEdit.Properties.Mask.EditMask = "#0.00"
        Me.PdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PdEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.PdEdit.Size = New System.Drawing.Size(76, 21)
        Me.PdEdit.TabIndex = 15
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(7, 60)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 16)
        Me.Label99.TabIndex = 456
        Me.Label99.Text = "坡度"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XdmEdit
        '
        Me.XdmEdit.EditValue = ""
        Me.XdmEdit.EnterMoveNextControl = True
        Me.XdmEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.XdmEdit.Location = New System.Drawing.Point(450, 265)
        Me.XdmEdit.Name = "GYLXBMX_XDM"
        Me.XdmEdit.Properties.MaxLength = 20
        Me.XdmEdit.Size = New System.Drawing.Size(120, 21)
        Me.XdmEdit.TabIndex = 43
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(390, 268)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 16)
        Me.Label104.TabIndex = 455
        Me.Label104.Text = "小地名"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LqzhEdit
        '
        Me.LqzhEdit.EditValue = ""
        Me.LqzhEdit.EnterMoveNextControl = True
        Me.LqzhEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.LqzhEdit.Location = New System.Drawing.Point(71, 317)
        Me.LqzhEdit.Name = "GYLXBMX_LQZH"
        Me.LqzhEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LqzhEdit.Properties.MaxLength = 48
        Me.LqzhEdit.Size = New System.Drawing.Size(120, 21)
        Me.LqzhEdit.TabIndex = 46
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(7, 320)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(64, 16)
        Me.Label88.TabIndex = 454
        Me.Label88.Text = "林权证号"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(7, 8)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 16)
        Me.Label72.TabIndex = 453
        Me.Label72.Text = "林班号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbEdit
        '
        Me.LbEdit.EditValue = ""
        Me.LbEdit.EnterMoveNextControl = True
        Me.LbEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LbEdit.Location = New System.Drawing.Point(71, 5)
        Me.LbEdit.Name = "GYLXBMX_LB"
        Me.LbEdit.Properties.Mask.EditMask = "[A-Za-z0-9]"
        Me.LbEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LbEdit.Properties.MaxLength = 4
        Me.LbEdit.Size = New System.Drawing.Size(120, 21)
        Me.LbEdit.TabIndex = 10
        '
        'PjxjEdit
        '
        Me.PjxjEdit.EditValue = ""
        Me.PjxjEdit.EnterMoveNextControl = True
        Me.PjxjEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PjxjEdit.Location = New System.Drawing.Point(71, 161)
        Me.PjxjEdit.Name = "GYLXBMX_PJXJ"
        Me.PjxjEdit.Properties.Mask.EditMask = "#,##0.00"
        Me.PjxjEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PjxjEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.PjxjEdit.Size = New System.Drawing.Size(77, 21)
        Me.PjxjEdit.TabIndex = 29
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(5, 164)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 16)
        Me.Label76.TabIndex = 452
        Me.Label76.Text = "平均胸径"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(390, 138)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 16)
        Me.Label77.TabIndex = 450
        Me.Label77.Text = "龄组"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(198, 190)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(60, 16)
        Me.Label79.TabIndex = 449
        Me.Label79.Text = "优势树种"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YbdEdit
        '
        Me.YbdEdit.EditValue = ""
        Me.YbdEdit.EnterMoveNextControl = True
        Me.YbdEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.YbdEdit.Location = New System.Drawing.Point(258, 161)
        Me.YbdEdit.Name = "GYLXBMX_YBD"
        Me.YbdEdit.Properties.Mask.EditMask = "0\.[0-9]{0,2}"
        Me.YbdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.YbdEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.YbdEdit.Size = New System.Drawing.Size(120, 21)
        Me.YbdEdit.TabIndex = 30
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(198, 164)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 16)
        Me.Label83.TabIndex = 448
        Me.Label83.Text = "郁闭度"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZbgdEdit
        '
        Me.ZbgdEdit.EditValue = ""
        Me.ZbgdEdit.EnterMoveNextControl = True
        Me.ZbgdEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ZbgdEdit.Location = New System.Drawing.Point(450, 187)
        Me.ZbgdEdit.Name = "GYLXBMX_ZBGD"
        Me.ZbgdEdit.Properties.Mask.EditMask = "0\.[0-9]{0,2}"
        Me.ZbgdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ZbgdEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.ZbgdEdit.Size = New System.Drawing.Size(120, 21)
        Me.ZbgdEdit.TabIndex = 34
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(390, 190)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 16)
        Me.Label84.TabIndex = 447
        Me.Label84.Text = "植被盖度"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(7, 268)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(62, 16)
        Me.Label87.TabIndex = 446
        Me.Label87.Text = "管护形式"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(198, 86)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(60, 16)
        Me.Label89.TabIndex = 445
        Me.Label89.Text = "林木权属"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'JdshEdit
        '
        Me.JdshEdit.EditValue = ""
        Me.JdshEdit.EnterMoveNextControl = True
        Me.JdshEdit.ImeMode = System.Windows.Forms.ImeMode.On
        Me.JdshEdit.Location = New System.Drawing.Point(450, 291)
        Me.JdshEdit.Name = "GYLXBMX_JDSH"
        Me.JdshEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.JdshEdit.Properties.MaxLength = 15
        Me.JdshEdit.Size = New System.Drawing.Size(120, 21)
        Me.JdshEdit.TabIndex = 45
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(390, 294)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 444
        Me.Label90.Text = "界定书号"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MmxjEdit
        '
        Me.MmxjEdit.EditValue = ""
        Me.MmxjEdit.EnterMoveNextControl = True
        Me.MmxjEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.MmxjEdit.Location = New System.Drawing.Point(71, 213)
        Me.MmxjEdit.Name = "GYLXBMX_MMXJ"
        Me.MmxjEdit.Properties.Mask.EditMask = "##0.00"
        Me.MmxjEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.MmxjEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.MmxjEdit.Size = New System.Drawing.Size(77, 21)
        Me.MmxjEdit.TabIndex = 35
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(7, 216)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 443
        Me.Label93.Text = "每亩蓄积"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(7, 34)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(63, 16)
        Me.Label94.TabIndex = 442
        Me.Label94.Text = "单位性质"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XbmjEdit
        '
        Me.XbmjEdit.EditValue = ""
        Me.XbmjEdit.EnterMoveNextControl = True
        Me.XbmjEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.XbmjEdit.Location = New System.Drawing.Point(450, 31)
        Me.XbmjEdit.Name = "GYLXBMX_XBMJ"
        Me.XbmjEdit.Properties.Mask.EditMask = "#,##0.00"
        Me.XbmjEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.XbmjEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.XbmjEdit.Size = New System.Drawing.Size(98, 21)
        Me.XbmjEdit.TabIndex = 14
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(390, 34)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 16)
        Me.Label95.TabIndex = 441
        Me.Label95.Text = "小班面积"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(390, 60)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(60, 16)
        Me.Label100.TabIndex = 440
        Me.Label100.Text = "林地权属"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XbEdit
        '
        Me.XbEdit.EditValue = ""
        Me.XbEdit.EnterMoveNextControl = True
        Me.XbEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.XbEdit.Location = New System.Drawing.Point(258, 5)
        Me.XbEdit.Name = "GYLXBMX_XB"
        Me.XbEdit.Properties.Mask.EditMask = "\d?\d?\d?\d?\d?\d?"
        Me.XbEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.XbEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.XbEdit.Size = New System.Drawing.Size(118, 21)
        Me.XbEdit.TabIndex = 11
        '
        'Label103
        '
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(198, 8)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 16)
        Me.Label103.TabIndex = 439
        Me.Label103.Text = "小班号"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(198, 268)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 16)
        Me.Label105.TabIndex = 438
        Me.Label105.Text = "村民组"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PjsgEdit
        '
        Me.PjsgEdit.EditValue = ""
        Me.PjsgEdit.EnterMoveNextControl = True
        Me.PjsgEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.PjsgEdit.Location = New System.Drawing.Point(258, 135)
        Me.PjsgEdit.Name = "GYLXBMX_PJSG"
        Me.PjsgEdit.Properties.Mask.EditMask = "##0.00"
        Me.PjsgEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PjsgEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.PjsgEdit.Size = New System.Drawing.Size(91, 21)
        Me.PjsgEdit.TabIndex = 27
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(198, 138)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 16)
        Me.Label106.TabIndex = 451
        Me.Label106.Text = "平均树高"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LlEdit
        '
        Me.LlEdit.EditValue = ""
        Me.LlEdit.EnterMoveNextControl = True
        Me.LlEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LlEdit.Location = New System.Drawing.Point(450, 109)
        Me.LlEdit.Name = "GYLXBMX_LL"
        Me.LlEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.LlEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LlEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LlEdit.Size = New System.Drawing.Size(120, 21)
        Me.LlEdit.TabIndex = 25
        '
        'BhdjEdit
        '
        Me.BhdjEdit.EditValue = ""
        Me.BhdjEdit.EnterMoveNextControl = True
        Me.BhdjEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.BhdjEdit.Location = New System.Drawing.Point(450, 5)
        Me.BhdjEdit.Name = "GYLXBMX_BHDJ"
        Me.BhdjEdit.Properties.Mask.EditMask = "\d?\d?"
        Me.BhdjEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BhdjEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.BhdjEdit.Properties.MaxLength = 2
        Me.BhdjEdit.Size = New System.Drawing.Size(118, 21)
        Me.BhdjEdit.TabIndex = 12
        '
        'DwxzEdit
        '
        Me.DwxzEdit.EditValue = ""
        Me.DwxzEdit.EnterMoveNextControl = True
        Me.DwxzEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DwxzEdit.Location = New System.Drawing.Point(71, 31)
        Me.DwxzEdit.Name = "GYLXBMX_DWXZ"
        Me.DwxzEdit.Properties.Mask.EditMask = "\d?\d?"
        Me.DwxzEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DwxzEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.DwxzEdit.Properties.MaxLength = 2
        Me.DwxzEdit.Size = New System.Drawing.Size(118, 21)
        Me.DwxzEdit.TabIndex = 13
        '
        'TdqsEdit
        '
        Me.TdqsEdit.EditValue = ""
        Me.TdqsEdit.EnterMoveNextControl = True
        Me.TdqsEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TdqsEdit.Location = New System.Drawing.Point(450, 57)
        Me.TdqsEdit.Name = "GYLXBMX_TDQS"
        Me.TdqsEdit.Properties.Mask.EditMask = "\d?"
        Me.TdqsEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TdqsEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.TdqsEdit.Properties.MaxLength = 1
        Me.TdqsEdit.Size = New System.Drawing.Size(117, 21)
        Me.TdqsEdit.TabIndex = 16
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(568, 8)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 527
        Me.Label19.Text = "*"
        '
        'LmqsEdit
        '
        Me.LmqsEdit.EditValue = ""
        Me.LmqsEdit.EnterMoveNextControl = True
        Me.LmqsEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LmqsEdit.Location = New System.Drawing.Point(258, 83)
        Me.LmqsEdit.Name = "GYLXBMX_LMQS"
        Me.LmqsEdit.Properties.Mask.EditMask = "\d?"
        Me.LmqsEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LmqsEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LmqsEdit.Properties.MaxLength = 1
        Me.LmqsEdit.Size = New System.Drawing.Size(117, 21)
        Me.LmqsEdit.TabIndex = 18
        '
        'DlEdit
        '
        Me.DlEdit.EditValue = ""
        Me.DlEdit.EnterMoveNextControl = True
        Me.DlEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.DlEdit.Location = New System.Drawing.Point(71, 109)
        Me.DlEdit.Name = "GYLXBMX_DL"
        Me.DlEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.DlEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DlEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.DlEdit.Size = New System.Drawing.Size(118, 21)
        Me.DlEdit.TabIndex = 20
        '
        'LzEdit
        '
        Me.LzEdit.EditValue = ""
        Me.LzEdit.EnterMoveNextControl = True
        Me.LzEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LzEdit.Location = New System.Drawing.Point(258, 109)
        Me.LzEdit.Name = "GYLXBMX_LZ"
        Me.LzEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.LzEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LzEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LzEdit.Size = New System.Drawing.Size(117, 21)
        Me.LzEdit.TabIndex = 24
        '
        'QyEdit
        '
        Me.QyEdit.EditValue = ""
        Me.QyEdit.EnterMoveNextControl = True
        Me.QyEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.QyEdit.Location = New System.Drawing.Point(71, 135)
        Me.QyEdit.Name = "GYLXBMX_QY"
        Me.QyEdit.Properties.Mask.EditMask = "\d?"
        Me.QyEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.QyEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.QyEdit.Size = New System.Drawing.Size(118, 21)
        Me.QyEdit.TabIndex = 26
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(568, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(10, 16)
        Me.Label27.TabIndex = 527
        Me.Label27.Text = "*"
        '
        'LzuEdit
        '
        Me.LzuEdit.EditValue = ""
        Me.LzuEdit.EnterMoveNextControl = True
        Me.LzuEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.LzuEdit.Location = New System.Drawing.Point(450, 135)
        Me.LzuEdit.Name = "GYLXBMX_LZU"
        Me.LzuEdit.Properties.Mask.EditMask = "\d?"
        Me.LzuEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LzuEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.LzuEdit.Size = New System.Drawing.Size(120, 21)
        Me.LzuEdit.TabIndex = 28
        '
        'SljkdjEdit
        '
        Me.SljkdjEdit.EditValue = ""
        Me.SljkdjEdit.EnterMoveNextControl = True
        Me.SljkdjEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SljkdjEdit.Location = New System.Drawing.Point(481, 161)
        Me.SljkdjEdit.Name = "GYLXBMX_SLJKDJ"
        Me.SljkdjEdit.Properties.Mask.EditMask = "\d?"
        Me.SljkdjEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SljkdjEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.SljkdjEdit.Size = New System.Drawing.Size(91, 21)
        Me.SljkdjEdit.TabIndex = 31
        '
        'GYLXBMX_QLJG
        '
        Me.GYLXBMX_QLJG.EditValue = ""
        Me.GYLXBMX_QLJG.EnterMoveNextControl = True
        Me.GYLXBMX_QLJG.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_QLJG.Location = New System.Drawing.Point(71, 187)
        Me.GYLXBMX_QLJG.Name = "GYLXBMX_QLJG"
        Me.GYLXBMX_QLJG.Properties.Mask.EditMask = "\d?"
        Me.GYLXBMX_QLJG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_QLJG.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_QLJG.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_QLJG.TabIndex = 32
        '
        'FirstCodeEdit
        '
        Me.FirstCodeEdit.EditValue = ""
        Me.FirstCodeEdit.EnterMoveNextControl = True
        Me.FirstCodeEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FirstCodeEdit.Location = New System.Drawing.Point(258, 187)
        Me.FirstCodeEdit.Name = "GYLXBMX_YSSZ"
        Me.FirstCodeEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.FirstCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.FirstCodeEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.FirstCodeEdit.Size = New System.Drawing.Size(120, 21)
        Me.FirstCodeEdit.TabIndex = 33
        '
        'StqwEdit
        '
        Me.StqwEdit.EditValue = ""
        Me.StqwEdit.EnterMoveNextControl = True
        Me.StqwEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.StqwEdit.Location = New System.Drawing.Point(258, 213)
        Me.StqwEdit.Name = "GYLXBMX_STQW"
        Me.StqwEdit.Properties.Mask.EditMask = "\d?\d?\d?"
        Me.StqwEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.StqwEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.StqwEdit.Size = New System.Drawing.Size(120, 21)
        Me.StqwEdit.TabIndex = 36
        '
        'SecondCodeEdit
        '
        Me.SecondCodeEdit.EditValue = ""
        Me.SecondCodeEdit.EnterMoveNextControl = True
        Me.SecondCodeEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SecondCodeEdit.Location = New System.Drawing.Point(450, 213)
        Me.SecondCodeEdit.Name = "GYLXBMX_SSFQ"
        Me.SecondCodeEdit.Properties.Mask.EditMask = "\d?\d?"
        Me.SecondCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SecondCodeEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.SecondCodeEdit.Size = New System.Drawing.Size(117, 21)
        Me.SecondCodeEdit.TabIndex = 37
        '
        'HmhcdEdit
        '
        Me.HmhcdEdit.EditValue = ""
        Me.HmhcdEdit.EnterMoveNextControl = True
        Me.HmhcdEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HmhcdEdit.Location = New System.Drawing.Point(127, 239)
        Me.HmhcdEdit.Name = "GYLXBMX_HMHCD"
        Me.HmhcdEdit.Properties.Mask.EditMask = "\d?"
        Me.HmhcdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.HmhcdEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.HmhcdEdit.Size = New System.Drawing.Size(65, 21)
        Me.HmhcdEdit.TabIndex = 38
        '
        'FourthCodeEdit
        '
        Me.FourthCodeEdit.EditValue = ""
        Me.FourthCodeEdit.EnterMoveNextControl = True
        Me.FourthCodeEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FourthCodeEdit.Location = New System.Drawing.Point(279, 239)
        Me.FourthCodeEdit.Name = "GYLXBMX_SMHCD"
        Me.FourthCodeEdit.Properties.Mask.EditMask = "\d?"
        Me.FourthCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.FourthCodeEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.FourthCodeEdit.Size = New System.Drawing.Size(102, 21)
        Me.FourthCodeEdit.TabIndex = 39
        '
        'FifthCodeEdit
        '
        Me.FifthCodeEdit.EditValue = ""
        Me.FifthCodeEdit.EnterMoveNextControl = True
        Me.FifthCodeEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.FifthCodeEdit.Location = New System.Drawing.Point(483, 239)
        Me.FifthCodeEdit.Name = "GYLXBMX_STGNDJ"
        Me.FifthCodeEdit.Properties.Mask.EditMask = "\d?"
        Me.FifthCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.FifthCodeEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.FifthCodeEdit.Size = New System.Drawing.Size(87, 21)
        Me.FifthCodeEdit.TabIndex = 40
        '
        'SixthCodeEdit
        '
        Me.SixthCodeEdit.EditValue = ""
        Me.SixthCodeEdit.EnterMoveNextControl = True
        Me.SixthCodeEdit.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.SixthCodeEdit.Location = New System.Drawing.Point(71, 265)
        Me.SixthCodeEdit.Name = "GYLXBMX_GHXS"
        Me.SixthCodeEdit.Properties.Mask.EditMask = "\d?\d?"
        Me.SixthCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SixthCodeEdit.Properties.Mask.PlaceHolder = ChrW(0)
        Me.SixthCodeEdit.Size = New System.Drawing.Size(120, 21)
        Me.SixthCodeEdit.TabIndex = 41
        '
        'GYLXBMX_QSZMC
        '
        Me.GYLXBMX_QSZMC.EditValue = "多个权属者时，请用""，""号隔开！"
        Me.GYLXBMX_QSZMC.EnterMoveNextControl = True
        Me.GYLXBMX_QSZMC.ImeMode = System.Windows.Forms.ImeMode.On
        Me.GYLXBMX_QSZMC.Location = New System.Drawing.Point(81, 291)
        Me.GYLXBMX_QSZMC.Name = "GYLXBMX_QSZMC"
        Me.GYLXBMX_QSZMC.Properties.MaxLength = 20
        Me.GYLXBMX_QSZMC.Size = New System.Drawing.Size(297, 21)
        Me.GYLXBMX_QSZMC.TabIndex = 44
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "(*.jpg)|*.jpg"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(7, 86)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(91, 16)
        Me.Label26.TabIndex = 530
        Me.Label26.Text = "林地使用权属"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(390, 86)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(90, 16)
        Me.Label28.TabIndex = 531
        Me.Label28.Text = "林木使用权属"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_TDSYQS
        '
        Me.GYLXBMX_TDSYQS.EditValue = ""
        Me.GYLXBMX_TDSYQS.EnterMoveNextControl = True
        Me.GYLXBMX_TDSYQS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_TDSYQS.Location = New System.Drawing.Point(100, 83)
        Me.GYLXBMX_TDSYQS.Name = "GYLXBMX_TDSYQS"
        Me.GYLXBMX_TDSYQS.Properties.Mask.EditMask = "\d?"
        Me.GYLXBMX_TDSYQS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_TDSYQS.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_TDSYQS.Properties.MaxLength = 1
        Me.GYLXBMX_TDSYQS.Size = New System.Drawing.Size(89, 21)
        Me.GYLXBMX_TDSYQS.TabIndex = 17
        '
        'GYLXBMX_LMSYQS
        '
        Me.GYLXBMX_LMSYQS.EditValue = ""
        Me.GYLXBMX_LMSYQS.EnterMoveNextControl = True
        Me.GYLXBMX_LMSYQS.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_LMSYQS.Location = New System.Drawing.Point(480, 83)
        Me.GYLXBMX_LMSYQS.Name = "GYLXBMX_LMSYQS"
        Me.GYLXBMX_LMSYQS.Properties.Mask.EditMask = "\d?"
        Me.GYLXBMX_LMSYQS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_LMSYQS.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_LMSYQS.Properties.MaxLength = 1
        Me.GYLXBMX_LMSYQS.Size = New System.Drawing.Size(86, 21)
        Me.GYLXBMX_LMSYQS.TabIndex = 19
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(376, 86)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(7, 16)
        Me.Label29.TabIndex = 532
        Me.Label29.Text = "*"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(567, 216)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(8, 16)
        Me.Label30.TabIndex = 533
        Me.Label30.Text = "*"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(198, 34)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 16)
        Me.Label21.TabIndex = 442
        Me.Label21.Text = "保护等级"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_BAOHUDJ
        '
        Me.GYLXBMX_BAOHUDJ.EditValue = ""
        Me.GYLXBMX_BAOHUDJ.EnterMoveNextControl = True
        Me.GYLXBMX_BAOHUDJ.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_BAOHUDJ.Location = New System.Drawing.Point(258, 31)
        Me.GYLXBMX_BAOHUDJ.Name = "GYLXBMX_BAOHUDJ"
        Me.GYLXBMX_BAOHUDJ.Properties.Mask.EditMask = "\d?"
        Me.GYLXBMX_BAOHUDJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_BAOHUDJ.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_BAOHUDJ.Properties.MaxLength = 1
        Me.GYLXBMX_BAOHUDJ.Size = New System.Drawing.Size(118, 21)
        Me.GYLXBMX_BAOHUDJ.TabIndex = 13
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(388, 320)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 16)
        Me.Label31.TabIndex = 463
        Me.Label31.Text = "具体区位名称"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_SSQW
        '
        Me.GYLXBMX_SSQW.EditValue = ""
        Me.GYLXBMX_SSQW.EnterMoveNextControl = True
        Me.GYLXBMX_SSQW.Location = New System.Drawing.Point(258, 317)
        Me.GYLXBMX_SSQW.Name = "GYLXBMX_SSQW"
        Me.GYLXBMX_SSQW.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_SSQW.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.GYLXBMX_SSQW.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_SSQW.TabIndex = 47
        '
        'LabelDanWei
        '
        Me.LabelDanWei.Location = New System.Drawing.Point(196, 346)
        Me.LabelDanWei.Name = "LabelDanWei"
        Me.LabelDanWei.Size = New System.Drawing.Size(59, 16)
        Me.LabelDanWei.TabIndex = 460
        Me.LabelDanWei.Text = "平方公里"
        Me.LabelDanWei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_X
        '
        Me.GYLXBMX_X.EditValue = ""
        Me.GYLXBMX_X.EnterMoveNextControl = True
        Me.GYLXBMX_X.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_X.Location = New System.Drawing.Point(99, 369)
        Me.GYLXBMX_X.Name = "GYLXBMX_X"
        Me.GYLXBMX_X.Properties.Mask.EditMask = "########"
        Me.GYLXBMX_X.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_X.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_X.Size = New System.Drawing.Size(65, 21)
        Me.GYLXBMX_X.TabIndex = 51
        '
        'GYLXBMX_Y
        '
        Me.GYLXBMX_Y.EditValue = ""
        Me.GYLXBMX_Y.EnterMoveNextControl = True
        Me.GYLXBMX_Y.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_Y.Location = New System.Drawing.Point(178, 369)
        Me.GYLXBMX_Y.Name = "GYLXBMX_Y"
        Me.GYLXBMX_Y.Properties.Mask.EditMask = "########"
        Me.GYLXBMX_Y.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_Y.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_Y.Size = New System.Drawing.Size(68, 21)
        Me.GYLXBMX_Y.TabIndex = 52
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(1, 372)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(106, 16)
        Me.Label32.TabIndex = 536
        Me.Label32.Text = "公里网格坐标 X"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(56, 372)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 16)
        Me.Label33.TabIndex = 534
        Me.Label33.Text = "X"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(166, 372)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 16)
        Me.Label34.TabIndex = 535
        Me.Label34.Text = "Y"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_ZU
        '
        Me.GYLXBMX_ZU.EditValue = ""
        Me.GYLXBMX_ZU.EnterMoveNextControl = True
        Me.GYLXBMX_ZU.Location = New System.Drawing.Point(258, 265)
        Me.GYLXBMX_ZU.Name = "GYLXBMX_ZU"
        Me.GYLXBMX_ZU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_ZU.Size = New System.Drawing.Size(90, 21)
        Me.GYLXBMX_ZU.TabIndex = 537
        '
        'GYLXBMX_SZJG
        '
        Me.GYLXBMX_SZJG.EditValue = ""
        Me.GYLXBMX_SZJG.EnterMoveNextControl = True
        Me.GYLXBMX_SZJG.Location = New System.Drawing.Point(450, 343)
        Me.GYLXBMX_SZJG.Name = "GYLXBMX_SZJG"
        Me.GYLXBMX_SZJG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_SZJG.Properties.MaxLength = 30
        Me.GYLXBMX_SZJG.Size = New System.Drawing.Size(90, 21)
        Me.GYLXBMX_SZJG.TabIndex = 538
        '
        'BtnCmzAdd
        '
        Me.BtnCmzAdd.Location = New System.Drawing.Point(349, 264)
        Me.BtnCmzAdd.Name = "BtnCmzAdd"
        Me.BtnCmzAdd.Size = New System.Drawing.Size(33, 23)
        Me.BtnCmzAdd.TabIndex = 606
        Me.BtnCmzAdd.Text = "保存"
        '
        'BtnAzzcAdd
        '
        Me.BtnAzzcAdd.Location = New System.Drawing.Point(542, 342)
        Me.BtnAzzcAdd.Name = "BtnAzzcAdd"
        Me.BtnAzzcAdd.Size = New System.Drawing.Size(33, 23)
        Me.BtnAzzcAdd.TabIndex = 607
        Me.BtnAzzcAdd.Text = "保存"
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(189, 34)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(7, 16)
        Me.Label35.TabIndex = 482
        Me.Label35.Text = "*"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(262, 346)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(91, 16)
        Me.Label36.TabIndex = 608
        Me.Label36.Text = "补偿起始年度"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_BCQSND
        '
        Me.GYLXBMX_BCQSND.EditValue = ""
        Me.GYLXBMX_BCQSND.EnterMoveNextControl = True
        Me.GYLXBMX_BCQSND.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_BCQSND.Location = New System.Drawing.Point(345, 342)
        Me.GYLXBMX_BCQSND.Name = "GYLXBMX_BCQSND"
        Me.GYLXBMX_BCQSND.Properties.Mask.EditMask = "####"
        Me.GYLXBMX_BCQSND.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_BCQSND.Properties.Mask.PlaceHolder = ChrW(0)
        Me.GYLXBMX_BCQSND.Size = New System.Drawing.Size(38, 21)
        Me.GYLXBMX_BCQSND.TabIndex = 609
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(566, 322)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(7, 16)
        Me.Label37.TabIndex = 610
        Me.Label37.Text = "*"
        '
        'Label38
        '
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(380, 217)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(7, 16)
        Me.Label38.TabIndex = 611
        Me.Label38.Text = "*"
        '
        'Label39
        '
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(377, 321)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(7, 16)
        Me.Label39.TabIndex = 611
        Me.Label39.Text = "*"
        '
        'GYLXBMX_EDITFLAG
        '
        Me.GYLXBMX_EDITFLAG.Location = New System.Drawing.Point(169, 57)
        Me.GYLXBMX_EDITFLAG.Name = "GYLXBMX_EDITFLAG"
        Me.GYLXBMX_EDITFLAG.Size = New System.Drawing.Size(18, 21)
        Me.GYLXBMX_EDITFLAG.TabIndex = 612
        Me.GYLXBMX_EDITFLAG.Text = "1"
        Me.GYLXBMX_EDITFLAG.Visible = False
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(377, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(7, 16)
        Me.Label40.TabIndex = 613
        Me.Label40.Text = "*"
        '
        'Label41
        '
        Me.Label41.ForeColor = System.Drawing.Color.Red
        Me.Label41.Location = New System.Drawing.Point(567, 87)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(10, 16)
        Me.Label41.TabIndex = 614
        Me.Label41.Text = "*"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(189, 86)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(10, 16)
        Me.Label42.TabIndex = 615
        Me.Label42.Text = "*"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UCInputXiaoBanDaiMa
        '
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.GYLXBMX_EDITFLAG)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.GYLXBMX_BCQSND)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.BtnAzzcAdd)
        Me.Controls.Add(Me.BtnCmzAdd)
        Me.Controls.Add(Me.GYLXBMX_SZJG)
        Me.Controls.Add(Me.GYLXBMX_ZU)
        Me.Controls.Add(Me.GYLXBMX_X)
        Me.Controls.Add(Me.GYLXBMX_Y)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.GYLXBMX_QSZMC)
        Me.Controls.Add(Me.BhdjEdit)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GYLXBMX_HB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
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
        Me.Controls.Add(Me.GYLXBMX_STQWMC)
        Me.Controls.Add(Me.GYLXBMX_STQWMS)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.PdEdit)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.XdmEdit)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.LqzhEdit)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.LbEdit)
        Me.Controls.Add(Me.PjxjEdit)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.YbdEdit)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.ZbgdEdit)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.JdshEdit)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.MmxjEdit)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.XbmjEdit)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.XbEdit)
        Me.Controls.Add(Me.Label103)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.PjsgEdit)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.LlEdit)
        Me.Controls.Add(Me.DwxzEdit)
        Me.Controls.Add(Me.TdqsEdit)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.LmqsEdit)
        Me.Controls.Add(Me.DlEdit)
        Me.Controls.Add(Me.LzEdit)
        Me.Controls.Add(Me.QyEdit)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.LzuEdit)
        Me.Controls.Add(Me.SljkdjEdit)
        Me.Controls.Add(Me.GYLXBMX_QLJG)
        Me.Controls.Add(Me.FirstCodeEdit)
        Me.Controls.Add(Me.StqwEdit)
        Me.Controls.Add(Me.SecondCodeEdit)
        Me.Controls.Add(Me.HmhcdEdit)
        Me.Controls.Add(Me.FourthCodeEdit)
        Me.Controls.Add(Me.FifthCodeEdit)
        Me.Controls.Add(Me.SixthCodeEdit)
        Me.Controls.Add(Me.GYLXBMX_TDSYQS)
        Me.Controls.Add(Me.GYLXBMX_LMSYQS)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.GYLXBMX_BAOHUDJ)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.GYLXBMX_SSQW)
        Me.Controls.Add(Me.LabelDanWei)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label39)
        Me.Name = "UCInputXiaoBanDaiMa"
        Me.Size = New System.Drawing.Size(692, 459)
        Me.Controls.SetChildIndex(Me.Label39, 0)
        Me.Controls.SetChildIndex(Me.Label35, 0)
        Me.Controls.SetChildIndex(Me.LabelDanWei, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_SSQW, 0)
        Me.Controls.SetChildIndex(Me.Label31, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_BAOHUDJ, 0)
        Me.Controls.SetChildIndex(Me.Label21, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_LMSYQS, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_TDSYQS, 0)
        Me.Controls.SetChildIndex(Me.SixthCodeEdit, 0)
        Me.Controls.SetChildIndex(Me.FifthCodeEdit, 0)
        Me.Controls.SetChildIndex(Me.FourthCodeEdit, 0)
        Me.Controls.SetChildIndex(Me.HmhcdEdit, 0)
        Me.Controls.SetChildIndex(Me.SecondCodeEdit, 0)
        Me.Controls.SetChildIndex(Me.StqwEdit, 0)
        Me.Controls.SetChildIndex(Me.FirstCodeEdit, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_QLJG, 0)
        Me.Controls.SetChildIndex(Me.SljkdjEdit, 0)
        Me.Controls.SetChildIndex(Me.LzuEdit, 0)
        Me.Controls.SetChildIndex(Me.Label27, 0)
        Me.Controls.SetChildIndex(Me.QyEdit, 0)
        Me.Controls.SetChildIndex(Me.LzEdit, 0)
        Me.Controls.SetChildIndex(Me.DlEdit, 0)
        Me.Controls.SetChildIndex(Me.LmqsEdit, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.TdqsEdit, 0)
        Me.Controls.SetChildIndex(Me.DwxzEdit, 0)
        Me.Controls.SetChildIndex(Me.LlEdit, 0)
        Me.Controls.SetChildIndex(Me.Label106, 0)
        Me.Controls.SetChildIndex(Me.PjsgEdit, 0)
        Me.Controls.SetChildIndex(Me.Label105, 0)
        Me.Controls.SetChildIndex(Me.Label103, 0)
        Me.Controls.SetChildIndex(Me.XbEdit, 0)
        Me.Controls.SetChildIndex(Me.Label100, 0)
        Me.Controls.SetChildIndex(Me.Label95, 0)
        Me.Controls.SetChildIndex(Me.XbmjEdit, 0)
        Me.Controls.SetChildIndex(Me.Label94, 0)
        Me.Controls.SetChildIndex(Me.Label93, 0)
        Me.Controls.SetChildIndex(Me.MmxjEdit, 0)
        Me.Controls.SetChildIndex(Me.Label90, 0)
        Me.Controls.SetChildIndex(Me.JdshEdit, 0)
        Me.Controls.SetChildIndex(Me.Label89, 0)
        Me.Controls.SetChildIndex(Me.Label87, 0)
        Me.Controls.SetChildIndex(Me.Label84, 0)
        Me.Controls.SetChildIndex(Me.ZbgdEdit, 0)
        Me.Controls.SetChildIndex(Me.Label83, 0)
        Me.Controls.SetChildIndex(Me.YbdEdit, 0)
        Me.Controls.SetChildIndex(Me.Label79, 0)
        Me.Controls.SetChildIndex(Me.Label77, 0)
        Me.Controls.SetChildIndex(Me.Label76, 0)
        Me.Controls.SetChildIndex(Me.PjxjEdit, 0)
        Me.Controls.SetChildIndex(Me.LbEdit, 0)
        Me.Controls.SetChildIndex(Me.Label72, 0)
        Me.Controls.SetChildIndex(Me.Label88, 0)
        Me.Controls.SetChildIndex(Me.LqzhEdit, 0)
        Me.Controls.SetChildIndex(Me.Label104, 0)
        Me.Controls.SetChildIndex(Me.XdmEdit, 0)
        Me.Controls.SetChildIndex(Me.Label99, 0)
        Me.Controls.SetChildIndex(Me.PdEdit, 0)
        Me.Controls.SetChildIndex(Me.Label102, 0)
        Me.Controls.SetChildIndex(Me.Label101, 0)
        Me.Controls.SetChildIndex(Me.Label82, 0)
        Me.Controls.SetChildIndex(Me.Label80, 0)
        Me.Controls.SetChildIndex(Me.Label98, 0)
        Me.Controls.SetChildIndex(Me.Label97, 0)
        Me.Controls.SetChildIndex(Me.Label140, 0)
        Me.Controls.SetChildIndex(Me.Label141, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_STQWMS, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_STQWMC, 0)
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
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_HB, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label17, 0)
        Me.Controls.SetChildIndex(Me.Label18, 0)
        Me.Controls.SetChildIndex(Me.Label20, 0)
        Me.Controls.SetChildIndex(Me.Label22, 0)
        Me.Controls.SetChildIndex(Me.Label23, 0)
        Me.Controls.SetChildIndex(Me.Label24, 0)
        Me.Controls.SetChildIndex(Me.Label25, 0)
        Me.Controls.SetChildIndex(Me.BhdjEdit, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_QSZMC, 0)
        Me.Controls.SetChildIndex(Me.Label28, 0)
        Me.Controls.SetChildIndex(Me.Label26, 0)
        Me.Controls.SetChildIndex(Me.Label29, 0)
        Me.Controls.SetChildIndex(Me.Label30, 0)
        Me.Controls.SetChildIndex(Me.Label34, 0)
        Me.Controls.SetChildIndex(Me.Label33, 0)
        Me.Controls.SetChildIndex(Me.Label32, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_Y, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_X, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_ZU, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_SZJG, 0)
        Me.Controls.SetChildIndex(Me.BtnCmzAdd, 0)
        Me.Controls.SetChildIndex(Me.BtnAzzcAdd, 0)
        Me.Controls.SetChildIndex(Me.Label36, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_BCQSND, 0)
        Me.Controls.SetChildIndex(Me.Label37, 0)
        Me.Controls.SetChildIndex(Me.Label38, 0)
        Me.Controls.SetChildIndex(Me.GYLXBMX_EDITFLAG, 0)
        Me.Controls.SetChildIndex(Me.Label40, 0)
        Me.Controls.SetChildIndex(Me.Label41, 0)
        Me.Controls.SetChildIndex(Me.Label42, 0)
        CType(Me.GYLXBMX_HB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XBimg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQWMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XdmEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LqzhEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LbEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PjxjEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YbdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZbgdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JdshEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MmxjEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XbmjEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XbEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PjsgEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BhdjEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DwxzEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TdqsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LmqsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DlEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LzEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QyEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LzuEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SljkdjEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_QLJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StqwEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HmhcdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_QSZMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_TDSYQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LMSYQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_BAOHUDJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SSQW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_X.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_Y.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_BCQSND.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_HB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BTNimg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XBimg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_STQWMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GYLXBMX_STQWMS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Public WithEvents BtnCmzAdd As DevExpress.XtraEditors.SimpleButton
    Public WithEvents BtnAzzcAdd As DevExpress.XtraEditors.SimpleButton
    Public WithEvents GYLXBMX_EDITFLAG As System.Windows.Forms.TextBox
End Class
