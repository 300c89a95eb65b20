<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInputHLYjf
    Inherits UCInputBase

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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents HLYJF_zrqh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HLYJF_bfje As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HLYJF_sfgz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HLYJF_hlyxm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HLYJF_hlgz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HLYJF_hlyid As System.Windows.Forms.Label
    Friend WithEvents HLYJFghxbh As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents HLYJF_gljb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents HLYJF_hlmj As DevExpress.XtraEditors.TextEdit
    Friend WithEvents choose_xiaoban As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextEditBiaoZhun As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HLYJF_zrqh = New DevExpress.XtraEditors.TextEdit
        Me.HLYJFghxbh = New DevExpress.XtraEditors.TextEdit
        Me.HLYJF_hlmj = New DevExpress.XtraEditors.TextEdit
        Me.HLYJF_bfje = New DevExpress.XtraEditors.TextEdit
        Me.HLYJF_sfgz = New DevExpress.XtraEditors.TextEdit
        Me.HLYJF_hlyxm = New DevExpress.XtraEditors.TextEdit
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.HLYJF_hlgz = New DevExpress.XtraEditors.TextEdit
        Me.Label124 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.HLYJF_hlyid = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.HLYJF_gljb = New DevExpress.XtraEditors.LookUpEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.choose_xiaoban = New DevExpress.XtraEditors.SimpleButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextEditBiaoZhun = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        CType(Me.HLYJF_zrqh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJFghxbh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_hlmj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_bfje.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_sfgz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_hlyxm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_hlgz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_gljb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditBiaoZhun.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HLYJF_zrqh
        '
        Me.HLYJF_zrqh.EditValue = ""
        Me.HLYJF_zrqh.EnterMoveNextControl = True
        Me.HLYJF_zrqh.ImeMode = System.Windows.Forms.ImeMode.On
        Me.HLYJF_zrqh.Location = New System.Drawing.Point(479, 8)
        Me.HLYJF_zrqh.Name = "HLYJF_zrqh"
        Me.HLYJF_zrqh.Properties.MaxLength = 20
        Me.HLYJF_zrqh.Size = New System.Drawing.Size(94, 23)
        Me.HLYJF_zrqh.TabIndex = 71
        '
        'HLYJFghxbh
        '
        Me.HLYJFghxbh.EditValue = ""
        Me.HLYJFghxbh.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HLYJFghxbh.Location = New System.Drawing.Point(102, 41)
        Me.HLYJFghxbh.Name = "HLYJFghxbh"
        Me.HLYJFghxbh.Properties.ReadOnly = True
        Me.HLYJFghxbh.Size = New System.Drawing.Size(372, 23)
        Me.HLYJFghxbh.TabIndex = 38
        '
        'HLYJF_hlmj
        '
        Me.HLYJF_hlmj.EditValue = ""
        Me.HLYJF_hlmj.EnterMoveNextControl = True
        Me.HLYJF_hlmj.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HLYJF_hlmj.Location = New System.Drawing.Point(102, 75)
        Me.HLYJF_hlmj.Name = "HLYJF_hlmj"
        Me.HLYJF_hlmj.Properties.Mask.EditMask = "###,##0.00"
        Me.HLYJF_hlmj.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HLYJF_hlmj.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HLYJF_hlmj.Properties.ReadOnly = True
        Me.HLYJF_hlmj.Size = New System.Drawing.Size(95, 23)
        Me.HLYJF_hlmj.TabIndex = 73
        '
        'HLYJF_bfje
        '
        Me.HLYJF_bfje.EditValue = ""
        Me.HLYJF_bfje.EnterMoveNextControl = True
        Me.HLYJF_bfje.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HLYJF_bfje.Location = New System.Drawing.Point(102, 141)
        Me.HLYJF_bfje.Name = "HLYJF_bfje"
        Me.HLYJF_bfje.Properties.Mask.EditMask = "#,###,###.00"
        Me.HLYJF_bfje.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HLYJF_bfje.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HLYJF_bfje.Size = New System.Drawing.Size(95, 23)
        Me.HLYJF_bfje.TabIndex = 75
        '
        'HLYJF_sfgz
        '
        Me.HLYJF_sfgz.EditValue = ""
        Me.HLYJF_sfgz.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HLYJF_sfgz.Location = New System.Drawing.Point(102, 175)
        Me.HLYJF_sfgz.Name = "HLYJF_sfgz"
        Me.HLYJF_sfgz.Properties.Mask.EditMask = "#,###,###.00"
        Me.HLYJF_sfgz.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HLYJF_sfgz.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HLYJF_sfgz.Size = New System.Drawing.Size(95, 23)
        Me.HLYJF_sfgz.TabIndex = 76
        '
        'HLYJF_hlyxm
        '
        Me.HLYJF_hlyxm.EditValue = ""
        Me.HLYJF_hlyxm.EnterMoveNextControl = True
        Me.HLYJF_hlyxm.ImeMode = System.Windows.Forms.ImeMode.On
        Me.HLYJF_hlyxm.Location = New System.Drawing.Point(315, 8)
        Me.HLYJF_hlyxm.Name = "HLYJF_hlyxm"
        Me.HLYJF_hlyxm.Properties.MaxLength = 20
        Me.HLYJF_hlyxm.Size = New System.Drawing.Size(90, 23)
        Me.HLYJF_hlyxm.TabIndex = 70
        '
        'Label117
        '
        Me.Label117.Location = New System.Drawing.Point(6, 40)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(80, 25)
        Me.Label117.TabIndex = 41
        Me.Label117.Text = "管护小班号"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(424, 7)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(59, 25)
        Me.Label118.TabIndex = 38
        Me.Label118.Text = "责任区号"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(6, 74)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(64, 24)
        Me.Label119.TabIndex = 36
        Me.Label119.Text = "护林面积"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label121
        '
        Me.Label121.Location = New System.Drawing.Point(6, 174)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(64, 25)
        Me.Label121.TabIndex = 32
        Me.Label121.Text = "实发工资"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label122
        '
        Me.Label122.Location = New System.Drawing.Point(6, 140)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(64, 25)
        Me.Label122.TabIndex = 31
        Me.Label122.Text = "拨付金额"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.Location = New System.Drawing.Point(248, 7)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(75, 25)
        Me.Label123.TabIndex = 29
        Me.Label123.Text = "护林员姓名"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HLYJF_hlgz
        '
        Me.HLYJF_hlgz.EditValue = ""
        Me.HLYJF_hlgz.EnterMoveNextControl = True
        Me.HLYJF_hlgz.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.HLYJF_hlgz.Location = New System.Drawing.Point(102, 108)
        Me.HLYJF_hlgz.Name = "HLYJF_hlgz"
        Me.HLYJF_hlgz.Properties.Mask.EditMask = "#,###,###.00"
        Me.HLYJF_hlgz.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HLYJF_hlgz.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.HLYJF_hlgz.Size = New System.Drawing.Size(95, 23)
        Me.HLYJF_hlgz.TabIndex = 74
        '
        'Label124
        '
        Me.Label124.Location = New System.Drawing.Point(6, 107)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(102, 24)
        Me.Label124.TabIndex = 43
        Me.Label124.Text = "护林工资(预算)"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(202, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 24)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "元"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(202, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(22, 24)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "元"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(202, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 24)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "元"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(202, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 24)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "亩"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HLYJF_hlyid
        '
        Me.HLYJF_hlyid.Location = New System.Drawing.Point(368, 200)
        Me.HLYJF_hlyid.Name = "HLYJF_hlyid"
        Me.HLYJF_hlyid.TabIndex = 59
        Me.HLYJF_hlyid.Visible = False
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(408, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(10, 24)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "*"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(559, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 24)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(225, 74)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(10, 24)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(225, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 24)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(225, 140)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(10, 24)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(225, 174)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 24)
        Me.Label11.TabIndex = 65
        Me.Label11.Text = "*"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(237, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 409
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HLYJF_gljb
        '
        Me.HLYJF_gljb.EnterMoveNextControl = True
        Me.HLYJF_gljb.Location = New System.Drawing.Point(102, 8)
        Me.HLYJF_gljb.Name = "HLYJF_gljb"
        Me.HLYJF_gljb.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HLYJF_gljb.Properties.Appearance.Options.UseForeColor = True
        Me.HLYJF_gljb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HLYJF_gljb.Properties.NullText = ""
        Me.HLYJF_gljb.Size = New System.Drawing.Size(129, 23)
        Me.HLYJF_gljb.TabIndex = 69
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(6, 8)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 23)
        Me.Label16.TabIndex = 408
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'choose_xiaoban
        '
        Me.choose_xiaoban.Location = New System.Drawing.Point(480, 39)
        Me.choose_xiaoban.Name = "choose_xiaoban"
        Me.choose_xiaoban.TabIndex = 410
        Me.choose_xiaoban.Text = "浏览小班"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(254, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 17)
        Me.Label12.TabIndex = 411
        Me.Label12.Text = "╳"
        '
        'TextEditBiaoZhun
        '
        Me.TextEditBiaoZhun.EditValue = ""
        Me.TextEditBiaoZhun.Location = New System.Drawing.Point(309, 75)
        Me.TextEditBiaoZhun.Name = "TextEditBiaoZhun"
        Me.TextEditBiaoZhun.Properties.Mask.EditMask = "##.00"
        Me.TextEditBiaoZhun.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditBiaoZhun.Properties.MaxLength = 3
        Me.TextEditBiaoZhun.Size = New System.Drawing.Size(75, 23)
        Me.TextEditBiaoZhun.TabIndex = 412
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(395, 80)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 13)
        Me.Label13.TabIndex = 411
        Me.Label13.Text = "元/亩"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(409, 56)
        Me.Label14.TabIndex = 413
        Me.Label14.Text = "说明：护林员经费是构成补偿性支出的一部分，其中的预算、拨付和实发分别汇总到统计表4（中央补偿基金支出情况总结表）中的各相应项"
        '
        'UCInputHLYjf
        '
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TextEditBiaoZhun)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.choose_xiaoban)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.HLYJF_gljb)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.HLYJF_hlyid)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.HLYJF_zrqh)
        Me.Controls.Add(Me.HLYJFghxbh)
        Me.Controls.Add(Me.HLYJF_hlmj)
        Me.Controls.Add(Me.HLYJF_bfje)
        Me.Controls.Add(Me.HLYJF_sfgz)
        Me.Controls.Add(Me.HLYJF_hlyxm)
        Me.Controls.Add(Me.Label117)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.Label121)
        Me.Controls.Add(Me.Label122)
        Me.Controls.Add(Me.Label123)
        Me.Controls.Add(Me.HLYJF_hlgz)
        Me.Controls.Add(Me.Label124)
        Me.Controls.Add(Me.Label13)
        Me.Name = "UCInputHLYjf"
        Me.Controls.SetChildIndex(Me.Label13, 0)
        Me.Controls.SetChildIndex(Me.Label124, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_hlgz, 0)
        Me.Controls.SetChildIndex(Me.Label123, 0)
        Me.Controls.SetChildIndex(Me.Label122, 0)
        Me.Controls.SetChildIndex(Me.Label121, 0)
        Me.Controls.SetChildIndex(Me.Label119, 0)
        Me.Controls.SetChildIndex(Me.Label118, 0)
        Me.Controls.SetChildIndex(Me.Label117, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_hlyxm, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_sfgz, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_bfje, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_hlmj, 0)
        Me.Controls.SetChildIndex(Me.HLYJFghxbh, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_zrqh, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label7, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_hlyid, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label8, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        Me.Controls.SetChildIndex(Me.Label11, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.HLYJF_gljb, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.choose_xiaoban, 0)
        Me.Controls.SetChildIndex(Me.Label12, 0)
        Me.Controls.SetChildIndex(Me.TextEditBiaoZhun, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        CType(Me.HLYJF_zrqh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJFghxbh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_hlmj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_bfje.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_sfgz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_hlyxm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_hlgz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_gljb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditBiaoZhun.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
