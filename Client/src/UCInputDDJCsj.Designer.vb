<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInputDDJCsj
    Inherits UCInputBase

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_STQWMS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_BIANHAO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_PJXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_YBD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_ZBGD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_JDSH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_MMXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_SSFQ As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DDJCSJ_BW As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_DJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_PJSG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_SZJG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_XBMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_LQZH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DDJCSJ_DL As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_LMQS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_TDQS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_LZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_QY As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_LZU As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_YSSZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_GHXS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_STQW As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DDJCSJ_STQWMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents DDJCSJ_PD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextEditDongDu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditDongFen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditDongMiao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditBeiMiao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditBeiFen As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditBeiDu As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_DWXZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_LL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_SLJKDJ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_QLJK As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_SMHCD As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_HMHCD As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents DDJCSJ_STGNDJ As DevExpress.XtraEditors.LookUpEdit
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DDJCSJ_STQWMS = New DevExpress.XtraEditors.TextEdit
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.DDJCSJ_BIANHAO = New DevExpress.XtraEditors.TextEdit
        Me.DDJCSJ_PJXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.DDJCSJ_YBD = New DevExpress.XtraEditors.TextEdit
        Me.Label83 = New System.Windows.Forms.Label
        Me.DDJCSJ_ZBGD = New DevExpress.XtraEditors.TextEdit
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.DDJCSJ_JDSH = New DevExpress.XtraEditors.TextEdit
        Me.Label90 = New System.Windows.Forms.Label
        Me.DDJCSJ_MMXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.DDJCSJ_SSFQ = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.DDJCSJ_BW = New DevExpress.XtraEditors.TextEdit
        Me.DDJCSJ_DJ = New DevExpress.XtraEditors.TextEdit
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.DDJCSJ_PJSG = New DevExpress.XtraEditors.TextEdit
        Me.Label106 = New System.Windows.Forms.Label
        Me.DDJCSJ_SZJG = New DevExpress.XtraEditors.TextEdit
        Me.DDJCSJ_XBMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.DDJCSJ_LQZH = New DevExpress.XtraEditors.TextEdit
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.DDJCSJ_DWXZ = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_DL = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_LMQS = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_TDQS = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_LZ = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_QY = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_LZU = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_YSSZ = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_GHXS = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_STQW = New DevExpress.XtraEditors.LookUpEdit
        Me.DDJCSJ_STQWMC = New DevExpress.XtraEditors.ComboBoxEdit
        Me.DDJCSJ_PD = New DevExpress.XtraEditors.TextEdit
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextEditDongDu = New DevExpress.XtraEditors.TextEdit
        Me.TextEditDongFen = New DevExpress.XtraEditors.TextEdit
        Me.TextEditDongMiao = New DevExpress.XtraEditors.TextEdit
        Me.TextEditBeiMiao = New DevExpress.XtraEditors.TextEdit
        Me.TextEditBeiFen = New DevExpress.XtraEditors.TextEdit
        Me.TextEditBeiDu = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.DDJCSJ_LL = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.DDJCSJ_SLJKDJ = New DevExpress.XtraEditors.LookUpEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.DDJCSJ_QLJK = New DevExpress.XtraEditors.LookUpEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.DDJCSJ_SMHCD = New DevExpress.XtraEditors.LookUpEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.DDJCSJ_HMHCD = New DevExpress.XtraEditors.LookUpEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.DDJCSJ_STGNDJ = New DevExpress.XtraEditors.LookUpEdit
        CType(Me.DDJCSJ_STQWMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_BIANHAO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_PJXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_YBD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_ZBGD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_JDSH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_MMXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_SSFQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_BW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_DJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_PJSG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_SZJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_XBMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_LQZH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_DWXZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_DL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_LMQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_TDQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_LZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_QY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_LZU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_YSSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_GHXS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_STQW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_STQWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_PD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongFen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditDongMiao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiMiao.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiFen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBeiDu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_LL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_SLJKDJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_QLJK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_SMHCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_HMHCD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDJCSJ_STGNDJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DDJCSJ_STQWMS
        '
        Me.DDJCSJ_STQWMS.EditValue = ""
        Me.DDJCSJ_STQWMS.Location = New System.Drawing.Point(71, 285)
        Me.DDJCSJ_STQWMS.Name = "DDJCSJ_STQWMS"
        Me.DDJCSJ_STQWMS.Size = New System.Drawing.Size(311, 23)
        Me.DDJCSJ_STQWMS.TabIndex = 40
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(8, 288)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(59, 16)
        Me.Label141.TabIndex = 384
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(393, 258)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(62, 16)
        Me.Label140.TabIndex = 382
        Me.Label140.Text = "区位名称"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(8, 9)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 16)
        Me.Label72.TabIndex = 381
        Me.Label72.Text = "编号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_BIANHAO
        '
        Me.DDJCSJ_BIANHAO.EditValue = ""
        Me.DDJCSJ_BIANHAO.Location = New System.Drawing.Point(72, 6)
        Me.DDJCSJ_BIANHAO.Name = "DDJCSJ_BIANHAO"
        Me.DDJCSJ_BIANHAO.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DDJCSJ_BIANHAO.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_BIANHAO.TabIndex = 10
        '
        'DDJCSJ_PJXJ
        '
        Me.DDJCSJ_PJXJ.EditValue = ""
        Me.DDJCSJ_PJXJ.Location = New System.Drawing.Point(259, 160)
        Me.DDJCSJ_PJXJ.Name = "DDJCSJ_PJXJ"
        Me.DDJCSJ_PJXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_PJXJ.Size = New System.Drawing.Size(70, 23)
        Me.DDJCSJ_PJXJ.TabIndex = 27
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(199, 166)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 16)
        Me.Label76.TabIndex = 376
        Me.Label76.Text = "平均胸径"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(8, 162)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 16)
        Me.Label77.TabIndex = 374
        Me.Label77.Text = "龄组"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(8, 193)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(60, 16)
        Me.Label79.TabIndex = 373
        Me.Label79.Text = "优势树种"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(199, 134)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(58, 16)
        Me.Label80.TabIndex = 372
        Me.Label80.Text = "树种组成"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_YBD
        '
        Me.DDJCSJ_YBD.EditValue = ""
        Me.DDJCSJ_YBD.Location = New System.Drawing.Point(448, 191)
        Me.DDJCSJ_YBD.Name = "DDJCSJ_YBD"
        Me.DDJCSJ_YBD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_YBD.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_YBD.TabIndex = 31
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(392, 199)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 16)
        Me.Label83.TabIndex = 369
        Me.Label83.Text = "郁闭度"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_ZBGD
        '
        Me.DDJCSJ_ZBGD.EditValue = ""
        Me.DDJCSJ_ZBGD.Location = New System.Drawing.Point(258, 191)
        Me.DDJCSJ_ZBGD.Name = "DDJCSJ_ZBGD"
        Me.DDJCSJ_ZBGD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_ZBGD.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_ZBGD.TabIndex = 30
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(200, 198)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 16)
        Me.Label84.TabIndex = 368
        Me.Label84.Text = "植被盖度"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(8, 257)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(61, 16)
        Me.Label87.TabIndex = 365
        Me.Label87.Text = "管护形式"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(389, 71)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(57, 16)
        Me.Label89.TabIndex = 363
        Me.Label89.Text = "林木权属"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_JDSH
        '
        Me.DDJCSJ_JDSH.EditValue = ""
        Me.DDJCSJ_JDSH.Location = New System.Drawing.Point(72, 37)
        Me.DDJCSJ_JDSH.Name = "DDJCSJ_JDSH"
        Me.DDJCSJ_JDSH.Properties.Mask.EditMask = "\d{1,20}"
        Me.DDJCSJ_JDSH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DDJCSJ_JDSH.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DDJCSJ_JDSH.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_JDSH.TabIndex = 13
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(8, 38)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 360
        Me.Label90.Text = "界定书号"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_MMXJ
        '
        Me.DDJCSJ_MMXJ.EditValue = ""
        Me.DDJCSJ_MMXJ.Location = New System.Drawing.Point(448, 225)
        Me.DDJCSJ_MMXJ.Name = "DDJCSJ_MMXJ"
        Me.DDJCSJ_MMXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_MMXJ.Size = New System.Drawing.Size(71, 23)
        Me.DDJCSJ_MMXJ.TabIndex = 33
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(392, 231)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 353
        Me.Label93.Text = "每亩蓄积"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(199, 38)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 16)
        Me.Label94.TabIndex = 350
        Me.Label94.Text = "单位性质"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_SSFQ
        '
        Me.DDJCSJ_SSFQ.EditValue = ""
        Me.DDJCSJ_SSFQ.Location = New System.Drawing.Point(448, 287)
        Me.DDJCSJ_SSFQ.Name = "DDJCSJ_SSFQ"
        Me.DDJCSJ_SSFQ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_SSFQ.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_SSFQ.TabIndex = 41
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(197, 257)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(59, 16)
        Me.Label97.TabIndex = 331
        Me.Label97.Text = "生态区位"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(391, 289)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(64, 16)
        Me.Label98.TabIndex = 329
        Me.Label98.Text = "工程区"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(196, 70)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 16)
        Me.Label100.TabIndex = 325
        Me.Label100.Text = "林地权属"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(203, 102)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 321
        Me.Label102.Text = "亚林种"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_BW
        '
        Me.DDJCSJ_BW.EditValue = ""
        Me.DDJCSJ_BW.Location = New System.Drawing.Point(213, 392)
        Me.DDJCSJ_BW.Name = "DDJCSJ_BW"
        Me.DDJCSJ_BW.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_BW.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_BW.TabIndex = 12
        Me.DDJCSJ_BW.Visible = False
        '
        'DDJCSJ_DJ
        '
        Me.DDJCSJ_DJ.EditValue = ""
        Me.DDJCSJ_DJ.Location = New System.Drawing.Point(66, 390)
        Me.DDJCSJ_DJ.Name = "DDJCSJ_DJ"
        Me.DDJCSJ_DJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_DJ.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_DJ.TabIndex = 11
        Me.DDJCSJ_DJ.Visible = False
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(400, 7)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(35, 16)
        Me.Label104.TabIndex = 316
        Me.Label104.Text = "北纬"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(199, 6)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(32, 16)
        Me.Label105.TabIndex = 315
        Me.Label105.Text = "东经"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_PJSG
        '
        Me.DDJCSJ_PJSG.EditValue = ""
        Me.DDJCSJ_PJSG.Location = New System.Drawing.Point(447, 165)
        Me.DDJCSJ_PJSG.Name = "DDJCSJ_PJSG"
        Me.DDJCSJ_PJSG.Size = New System.Drawing.Size(89, 23)
        Me.DDJCSJ_PJSG.TabIndex = 28
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(388, 167)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 16)
        Me.Label106.TabIndex = 375
        Me.Label106.Text = "平均树高"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_SZJG
        '
        Me.DDJCSJ_SZJG.EditValue = ""
        Me.DDJCSJ_SZJG.Location = New System.Drawing.Point(259, 129)
        Me.DDJCSJ_SZJG.Name = "DDJCSJ_SZJG"
        Me.DDJCSJ_SZJG.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_SZJG.TabIndex = 25
        '
        'DDJCSJ_XBMJ
        '
        Me.DDJCSJ_XBMJ.EditValue = ""
        Me.DDJCSJ_XBMJ.Location = New System.Drawing.Point(451, 39)
        Me.DDJCSJ_XBMJ.Name = "DDJCSJ_XBMJ"
        Me.DDJCSJ_XBMJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_XBMJ.Size = New System.Drawing.Size(85, 23)
        Me.DDJCSJ_XBMJ.TabIndex = 15
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(390, 39)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 16)
        Me.Label95.TabIndex = 391
        Me.Label95.Text = "小班面积"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(8, 100)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 16)
        Me.Label101.TabIndex = 387
        Me.Label101.Text = "地类"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_LQZH
        '
        Me.DDJCSJ_LQZH.EditValue = ""
        Me.DDJCSJ_LQZH.Location = New System.Drawing.Point(446, 100)
        Me.DDJCSJ_LQZH.Name = "DDJCSJ_LQZH"
        Me.DDJCSJ_LQZH.Properties.Mask.EditMask = "\d{1,20}"
        Me.DDJCSJ_LQZH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.DDJCSJ_LQZH.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.DDJCSJ_LQZH.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_LQZH.TabIndex = 23
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(389, 103)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(64, 16)
        Me.Label88.TabIndex = 394
        Me.Label88.Text = "林权证号"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(8, 131)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 16)
        Me.Label82.TabIndex = 398
        Me.Label82.Text = "起源"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_DWXZ
        '
        Me.DDJCSJ_DWXZ.Location = New System.Drawing.Point(262, 36)
        Me.DDJCSJ_DWXZ.Name = "DDJCSJ_DWXZ"
        Me.DDJCSJ_DWXZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_DWXZ.Properties.NullText = ""
        Me.DDJCSJ_DWXZ.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_DWXZ.TabIndex = 14
        '
        'DDJCSJ_DL
        '
        Me.DDJCSJ_DL.Location = New System.Drawing.Point(72, 99)
        Me.DDJCSJ_DL.Name = "DDJCSJ_DL"
        Me.DDJCSJ_DL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_DL.Properties.NullText = ""
        Me.DDJCSJ_DL.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_DL.TabIndex = 21
        '
        'DDJCSJ_LMQS
        '
        Me.DDJCSJ_LMQS.Location = New System.Drawing.Point(449, 69)
        Me.DDJCSJ_LMQS.Name = "DDJCSJ_LMQS"
        Me.DDJCSJ_LMQS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_LMQS.Properties.NullText = ""
        Me.DDJCSJ_LMQS.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_LMQS.TabIndex = 20
        '
        'DDJCSJ_TDQS
        '
        Me.DDJCSJ_TDQS.Location = New System.Drawing.Point(261, 67)
        Me.DDJCSJ_TDQS.Name = "DDJCSJ_TDQS"
        Me.DDJCSJ_TDQS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_TDQS.Properties.NullText = ""
        Me.DDJCSJ_TDQS.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_TDQS.TabIndex = 19
        '
        'DDJCSJ_LZ
        '
        Me.DDJCSJ_LZ.Location = New System.Drawing.Point(260, 98)
        Me.DDJCSJ_LZ.Name = "DDJCSJ_LZ"
        Me.DDJCSJ_LZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_LZ.Properties.NullText = ""
        Me.DDJCSJ_LZ.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_LZ.TabIndex = 22
        '
        'DDJCSJ_QY
        '
        Me.DDJCSJ_QY.Location = New System.Drawing.Point(72, 130)
        Me.DDJCSJ_QY.Name = "DDJCSJ_QY"
        Me.DDJCSJ_QY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_QY.Properties.NullText = ""
        Me.DDJCSJ_QY.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_QY.TabIndex = 24
        '
        'DDJCSJ_LZU
        '
        Me.DDJCSJ_LZU.Location = New System.Drawing.Point(72, 161)
        Me.DDJCSJ_LZU.Name = "DDJCSJ_LZU"
        Me.DDJCSJ_LZU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_LZU.Properties.NullText = ""
        Me.DDJCSJ_LZU.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_LZU.TabIndex = 26
        '
        'DDJCSJ_YSSZ
        '
        Me.DDJCSJ_YSSZ.Location = New System.Drawing.Point(74, 192)
        Me.DDJCSJ_YSSZ.Name = "DDJCSJ_YSSZ"
        Me.DDJCSJ_YSSZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_YSSZ.Properties.NullText = ""
        Me.DDJCSJ_YSSZ.Size = New System.Drawing.Size(118, 23)
        Me.DDJCSJ_YSSZ.TabIndex = 29
        '
        'DDJCSJ_GHXS
        '
        Me.DDJCSJ_GHXS.Location = New System.Drawing.Point(73, 254)
        Me.DDJCSJ_GHXS.Name = "DDJCSJ_GHXS"
        Me.DDJCSJ_GHXS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_GHXS.Properties.NullText = ""
        Me.DDJCSJ_GHXS.Size = New System.Drawing.Size(118, 23)
        Me.DDJCSJ_GHXS.TabIndex = 36
        '
        'DDJCSJ_STQW
        '
        Me.DDJCSJ_STQW.Location = New System.Drawing.Point(257, 253)
        Me.DDJCSJ_STQW.Name = "DDJCSJ_STQW"
        Me.DDJCSJ_STQW.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_STQW.Properties.Enabled = False
        Me.DDJCSJ_STQW.Properties.NullText = ""
        Me.DDJCSJ_STQW.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_STQW.TabIndex = 38
        '
        'DDJCSJ_STQWMC
        '
        Me.DDJCSJ_STQWMC.EditValue = ""
        Me.DDJCSJ_STQWMC.Location = New System.Drawing.Point(447, 255)
        Me.DDJCSJ_STQWMC.Name = "DDJCSJ_STQWMC"
        Me.DDJCSJ_STQWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_STQWMC.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_STQWMC.TabIndex = 39
        '
        'DDJCSJ_PD
        '
        Me.DDJCSJ_PD.EditValue = ""
        Me.DDJCSJ_PD.Location = New System.Drawing.Point(72, 68)
        Me.DDJCSJ_PD.Name = "DDJCSJ_PD"
        Me.DDJCSJ_PD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DDJCSJ_PD.Size = New System.Drawing.Size(84, 23)
        Me.DDJCSJ_PD.TabIndex = 18
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(8, 69)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 16)
        Me.Label99.TabIndex = 400
        Me.Label99.Text = "坡度"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(545, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 16)
        Me.Label4.TabIndex = 407
        Me.Label4.Text = "亩"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(165, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 16)
        Me.Label6.TabIndex = 408
        Me.Label6.Text = "度"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(336, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 16)
        Me.Label7.TabIndex = 409
        Me.Label7.Text = "厘米"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(545, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 16)
        Me.Label8.TabIndex = 410
        Me.Label8.Text = "米"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(524, 229)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 16)
        Me.Label13.TabIndex = 415
        Me.Label13.Text = "立方米"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEditDongDu
        '
        Me.TextEditDongDu.EditValue = ""
        Me.TextEditDongDu.Location = New System.Drawing.Point(261, 5)
        Me.TextEditDongDu.Name = "TextEditDongDu"
        Me.TextEditDongDu.Properties.Mask.EditMask = "\d{3}"
        Me.TextEditDongDu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditDongDu.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongDu.Properties.MaxLength = 3
        Me.TextEditDongDu.Size = New System.Drawing.Size(30, 23)
        Me.TextEditDongDu.TabIndex = 416
        '
        'TextEditDongFen
        '
        Me.TextEditDongFen.EditValue = ""
        Me.TextEditDongFen.Location = New System.Drawing.Point(310, 5)
        Me.TextEditDongFen.Name = "TextEditDongFen"
        Me.TextEditDongFen.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditDongFen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditDongFen.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongFen.Size = New System.Drawing.Size(24, 23)
        Me.TextEditDongFen.TabIndex = 417
        '
        'TextEditDongMiao
        '
        Me.TextEditDongMiao.EditValue = ""
        Me.TextEditDongMiao.Location = New System.Drawing.Point(357, 5)
        Me.TextEditDongMiao.Name = "TextEditDongMiao"
        Me.TextEditDongMiao.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditDongMiao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditDongMiao.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditDongMiao.Size = New System.Drawing.Size(24, 23)
        Me.TextEditDongMiao.TabIndex = 418
        '
        'TextEditBeiMiao
        '
        Me.TextEditBeiMiao.EditValue = ""
        Me.TextEditBeiMiao.Location = New System.Drawing.Point(540, 4)
        Me.TextEditBeiMiao.Name = "TextEditBeiMiao"
        Me.TextEditBeiMiao.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditBeiMiao.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditBeiMiao.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiMiao.Size = New System.Drawing.Size(24, 23)
        Me.TextEditBeiMiao.TabIndex = 421
        '
        'TextEditBeiFen
        '
        Me.TextEditBeiFen.EditValue = ""
        Me.TextEditBeiFen.Location = New System.Drawing.Point(499, 4)
        Me.TextEditBeiFen.Name = "TextEditBeiFen"
        Me.TextEditBeiFen.Properties.Mask.EditMask = "\d{1,2}"
        Me.TextEditBeiFen.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditBeiFen.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiFen.Size = New System.Drawing.Size(24, 23)
        Me.TextEditBeiFen.TabIndex = 420
        '
        'TextEditBeiDu
        '
        Me.TextEditBeiDu.EditValue = ""
        Me.TextEditBeiDu.Location = New System.Drawing.Point(453, 4)
        Me.TextEditBeiDu.Name = "TextEditBeiDu"
        Me.TextEditBeiDu.Properties.Mask.EditMask = "\d{2}"
        Me.TextEditBeiDu.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TextEditBeiDu.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TextEditBeiDu.Size = New System.Drawing.Size(30, 23)
        Me.TextEditBeiDu.TabIndex = 419
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(295, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(10, 16)
        Me.Label14.TabIndex = 422
        Me.Label14.Text = "°"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(385, 6)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(10, 16)
        Me.Label15.TabIndex = 423
        Me.Label15.Text = "″"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(486, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(10, 16)
        Me.Label16.TabIndex = 424
        Me.Label16.Text = "°"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(528, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(10, 16)
        Me.Label17.TabIndex = 425
        Me.Label17.Text = "′"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(567, 6)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(10, 16)
        Me.Label18.TabIndex = 426
        Me.Label18.Text = "″"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(342, 6)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 427
        Me.Label19.Text = "′"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(392, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 428
        Me.Label2.Text = "林龄"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_LL
        '
        Me.DDJCSJ_LL.EditValue = ""
        Me.DDJCSJ_LL.Location = New System.Drawing.Point(447, 135)
        Me.DDJCSJ_LL.Name = "DDJCSJ_LL"
        Me.DDJCSJ_LL.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_LL.TabIndex = 429
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 18)
        Me.Label3.TabIndex = 430
        Me.Label3.Text = "森林健康等级"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_SLJKDJ
        '
        Me.DDJCSJ_SLJKDJ.Location = New System.Drawing.Point(87, 223)
        Me.DDJCSJ_SLJKDJ.Name = "DDJCSJ_SLJKDJ"
        Me.DDJCSJ_SLJKDJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_SLJKDJ.Properties.NullText = ""
        Me.DDJCSJ_SLJKDJ.Size = New System.Drawing.Size(104, 23)
        Me.DDJCSJ_SLJKDJ.TabIndex = 431
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(196, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 17)
        Me.Label5.TabIndex = 432
        Me.Label5.Text = "群落结构"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_QLJK
        '
        Me.DDJCSJ_QLJK.Location = New System.Drawing.Point(258, 224)
        Me.DDJCSJ_QLJK.Name = "DDJCSJ_QLJK"
        Me.DDJCSJ_QLJK.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_QLJK.Properties.NullText = ""
        Me.DDJCSJ_QLJK.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_QLJK.TabIndex = 433
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(198, 316)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 23)
        Me.Label9.TabIndex = 434
        Me.Label9.Text = "石漠化程度"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_SMHCD
        '
        Me.DDJCSJ_SMHCD.Location = New System.Drawing.Point(271, 315)
        Me.DDJCSJ_SMHCD.Name = "DDJCSJ_SMHCD"
        Me.DDJCSJ_SMHCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_SMHCD.Properties.NullText = ""
        Me.DDJCSJ_SMHCD.Size = New System.Drawing.Size(120, 23)
        Me.DDJCSJ_SMHCD.TabIndex = 435
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 319)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(119, 19)
        Me.Label10.TabIndex = 436
        Me.Label10.Text = "荒漠化和沙化程度"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_HMHCD
        '
        Me.DDJCSJ_HMHCD.Location = New System.Drawing.Point(111, 316)
        Me.DDJCSJ_HMHCD.Name = "DDJCSJ_HMHCD"
        Me.DDJCSJ_HMHCD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_HMHCD.Properties.NullText = ""
        Me.DDJCSJ_HMHCD.Size = New System.Drawing.Size(80, 23)
        Me.DDJCSJ_HMHCD.TabIndex = 437
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(395, 318)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 23)
        Me.Label11.TabIndex = 438
        Me.Label11.Text = "生态功能等级"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DDJCSJ_STGNDJ
        '
        Me.DDJCSJ_STGNDJ.Location = New System.Drawing.Point(474, 317)
        Me.DDJCSJ_STGNDJ.Name = "DDJCSJ_STGNDJ"
        Me.DDJCSJ_STGNDJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DDJCSJ_STGNDJ.Properties.NullText = ""
        Me.DDJCSJ_STGNDJ.Size = New System.Drawing.Size(93, 23)
        Me.DDJCSJ_STGNDJ.TabIndex = 439
        '
        'UCInputDDJCsj
        '
        Me.Controls.Add(Me.DDJCSJ_STGNDJ)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.DDJCSJ_HMHCD)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.DDJCSJ_SMHCD)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DDJCSJ_QLJK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DDJCSJ_SLJKDJ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DDJCSJ_LL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextEditBeiMiao)
        Me.Controls.Add(Me.TextEditBeiFen)
        Me.Controls.Add(Me.TextEditBeiDu)
        Me.Controls.Add(Me.TextEditDongMiao)
        Me.Controls.Add(Me.TextEditDongFen)
        Me.Controls.Add(Me.TextEditDongDu)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DDJCSJ_PD)
        Me.Controls.Add(Me.Label99)
        Me.Controls.Add(Me.DDJCSJ_STQWMC)
        Me.Controls.Add(Me.DDJCSJ_DWXZ)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.DDJCSJ_LQZH)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.DDJCSJ_XBMJ)
        Me.Controls.Add(Me.Label95)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.DDJCSJ_STQWMS)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.DDJCSJ_BIANHAO)
        Me.Controls.Add(Me.DDJCSJ_PJXJ)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label79)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.DDJCSJ_YBD)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.DDJCSJ_ZBGD)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Label87)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.DDJCSJ_JDSH)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.DDJCSJ_MMXJ)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.Label94)
        Me.Controls.Add(Me.DDJCSJ_SSFQ)
        Me.Controls.Add(Me.Label97)
        Me.Controls.Add(Me.Label98)
        Me.Controls.Add(Me.Label100)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.DDJCSJ_BW)
        Me.Controls.Add(Me.DDJCSJ_DJ)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label105)
        Me.Controls.Add(Me.DDJCSJ_PJSG)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.DDJCSJ_SZJG)
        Me.Controls.Add(Me.DDJCSJ_DL)
        Me.Controls.Add(Me.DDJCSJ_LMQS)
        Me.Controls.Add(Me.DDJCSJ_TDQS)
        Me.Controls.Add(Me.DDJCSJ_LZ)
        Me.Controls.Add(Me.DDJCSJ_QY)
        Me.Controls.Add(Me.DDJCSJ_LZU)
        Me.Controls.Add(Me.DDJCSJ_YSSZ)
        Me.Controls.Add(Me.DDJCSJ_GHXS)
        Me.Controls.Add(Me.DDJCSJ_STQW)
        Me.Name = "UCInputDDJCsj"
        Me.Controls.SetChildIndex(Me.DDJCSJ_STQW, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_GHXS, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_YSSZ, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_LZU, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_QY, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_LZ, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_TDQS, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_LMQS, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_DL, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_SZJG, 0)
        Me.Controls.SetChildIndex(Me.Label106, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_PJSG, 0)
        Me.Controls.SetChildIndex(Me.Label105, 0)
        Me.Controls.SetChildIndex(Me.Label104, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_DJ, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_BW, 0)
        Me.Controls.SetChildIndex(Me.Label102, 0)
        Me.Controls.SetChildIndex(Me.Label100, 0)
        Me.Controls.SetChildIndex(Me.Label98, 0)
        Me.Controls.SetChildIndex(Me.Label97, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_SSFQ, 0)
        Me.Controls.SetChildIndex(Me.Label94, 0)
        Me.Controls.SetChildIndex(Me.Label93, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_MMXJ, 0)
        Me.Controls.SetChildIndex(Me.Label90, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_JDSH, 0)
        Me.Controls.SetChildIndex(Me.Label89, 0)
        Me.Controls.SetChildIndex(Me.Label87, 0)
        Me.Controls.SetChildIndex(Me.Label84, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_ZBGD, 0)
        Me.Controls.SetChildIndex(Me.Label83, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_YBD, 0)
        Me.Controls.SetChildIndex(Me.Label80, 0)
        Me.Controls.SetChildIndex(Me.Label79, 0)
        Me.Controls.SetChildIndex(Me.Label77, 0)
        Me.Controls.SetChildIndex(Me.Label76, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_PJXJ, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_BIANHAO, 0)
        Me.Controls.SetChildIndex(Me.Label72, 0)
        Me.Controls.SetChildIndex(Me.Label140, 0)
        Me.Controls.SetChildIndex(Me.Label141, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_STQWMS, 0)
        Me.Controls.SetChildIndex(Me.Label101, 0)
        Me.Controls.SetChildIndex(Me.Label95, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_XBMJ, 0)
        Me.Controls.SetChildIndex(Me.Label88, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_LQZH, 0)
        Me.Controls.SetChildIndex(Me.Label82, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_DWXZ, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_STQWMC, 0)
        Me.Controls.SetChildIndex(Me.Label99, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_PD, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.TextEditDongDu, 0)
        Me.Controls.SetChildIndex(Me.TextEditDongFen, 0)
        Me.Controls.SetChildIndex(Me.TextEditDongMiao, 0)
        Me.Controls.SetChildIndex(Me.TextEditBeiDu, 0)
        Me.Controls.SetChildIndex(Me.TextEditBeiFen, 0)
        Me.Controls.SetChildIndex(Me.TextEditBeiMiao, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        Me.Controls.SetChildIndex(Me.Label15, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.Label17, 0)
        Me.Controls.SetChildIndex(Me.Label18, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_LL, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_SLJKDJ, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_QLJK, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_SMHCD, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_HMHCD, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.DDJCSJ_STGNDJ, 0)
        CType(Me.DDJCSJ_STQWMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_BIANHAO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_PJXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_YBD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_ZBGD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_JDSH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_MMXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_SSFQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_BW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_DJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_PJSG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_SZJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_XBMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_LQZH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_DWXZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_DL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_LMQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_TDQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_LZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_QY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_LZU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_YSSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_GHXS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_STQW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_STQWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_PD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongFen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditDongMiao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiMiao.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiFen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBeiDu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_LL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_SLJKDJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_QLJK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_SMHCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_HMHCD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDJCSJ_STGNDJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
