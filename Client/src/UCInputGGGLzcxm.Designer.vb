<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCInputGGGLzcxm
    Inherits Client.UCInputBase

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

    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents GGGLZCXM_sjzc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_sjtz As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_dw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_zjys As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_ggzb As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GGGLZCXM_xmlb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GGGLZCXM_gcdm As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioGroupXM As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GGGLZCXM_gljb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GGGLZCXM_sjzc = New DevExpress.XtraEditors.TextEdit()
        Me.GGGLZCXM_sjtz = New DevExpress.XtraEditors.TextEdit()
        Me.GGGLZCXM_dw = New DevExpress.XtraEditors.TextEdit()
        Me.GGGLZCXM_zjys = New DevExpress.XtraEditors.TextEdit()
        Me.GGGLZCXM_sl = New DevExpress.XtraEditors.TextEdit()
        Me.GGGLZCXM_ggzb = New DevExpress.XtraEditors.TextEdit()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.GGGLZCXM_xmlb = New DevExpress.XtraEditors.LookUpEdit()
        Me.GGGLZCXM_gcdm = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioGroupXM = New DevExpress.XtraEditors.RadioGroup()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GGGLZCXM_gljb = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.GGGLZCXM_sjzc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_sjtz.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_dw.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_zjys.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_sl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_ggzb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_xmlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_gcdm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupXM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_gljb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GGGLZCXM_sjzc
        '
        Me.GGGLZCXM_sjzc.EditValue = ""
        Me.GGGLZCXM_sjzc.EnterMoveNextControl = True
        Me.GGGLZCXM_sjzc.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GGGLZCXM_sjzc.Location = New System.Drawing.Point(451, 83)
        Me.GGGLZCXM_sjzc.Name = "GGGLZCXM_sjzc"
        Me.GGGLZCXM_sjzc.Properties.Mask.EditMask = "#,###,###.00"
        Me.GGGLZCXM_sjzc.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GGGLZCXM_sjzc.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GGGLZCXM_sjzc.Size = New System.Drawing.Size(94, 23)
        Me.GGGLZCXM_sjzc.TabIndex = 49
        '
        'GGGLZCXM_sjtz
        '
        Me.GGGLZCXM_sjtz.EditValue = ""
        Me.GGGLZCXM_sjtz.EnterMoveNextControl = True
        Me.GGGLZCXM_sjtz.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GGGLZCXM_sjtz.Location = New System.Drawing.Point(267, 83)
        Me.GGGLZCXM_sjtz.Name = "GGGLZCXM_sjtz"
        Me.GGGLZCXM_sjtz.Properties.Mask.EditMask = "#,###,###.00"
        Me.GGGLZCXM_sjtz.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GGGLZCXM_sjtz.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GGGLZCXM_sjtz.Size = New System.Drawing.Size(94, 23)
        Me.GGGLZCXM_sjtz.TabIndex = 48
        '
        'GGGLZCXM_dw
        '
        Me.GGGLZCXM_dw.EditValue = ""
        Me.GGGLZCXM_dw.EnterMoveNextControl = True
        Me.GGGLZCXM_dw.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GGGLZCXM_dw.Location = New System.Drawing.Point(451, 15)
        Me.GGGLZCXM_dw.Name = "GGGLZCXM_dw"
        Me.GGGLZCXM_dw.Properties.MaxLength = 4
        Me.GGGLZCXM_dw.Size = New System.Drawing.Size(120, 23)
        Me.GGGLZCXM_dw.TabIndex = 44
        '
        'GGGLZCXM_zjys
        '
        Me.GGGLZCXM_zjys.EditValue = ""
        Me.GGGLZCXM_zjys.EnterMoveNextControl = True
        Me.GGGLZCXM_zjys.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GGGLZCXM_zjys.Location = New System.Drawing.Point(75, 83)
        Me.GGGLZCXM_zjys.Name = "GGGLZCXM_zjys"
        Me.GGGLZCXM_zjys.Properties.Mask.EditMask = "#,###,###.00"
        Me.GGGLZCXM_zjys.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GGGLZCXM_zjys.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GGGLZCXM_zjys.Size = New System.Drawing.Size(94, 23)
        Me.GGGLZCXM_zjys.TabIndex = 47
        '
        'GGGLZCXM_sl
        '
        Me.GGGLZCXM_sl.EditValue = ""
        Me.GGGLZCXM_sl.EnterMoveNextControl = True
        Me.GGGLZCXM_sl.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GGGLZCXM_sl.Location = New System.Drawing.Point(451, 49)
        Me.GGGLZCXM_sl.Name = "GGGLZCXM_sl"
        Me.GGGLZCXM_sl.Properties.Mask.EditMask = "\d{0,4}"
        Me.GGGLZCXM_sl.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GGGLZCXM_sl.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GGGLZCXM_sl.Size = New System.Drawing.Size(120, 23)
        Me.GGGLZCXM_sl.TabIndex = 46
        '
        'GGGLZCXM_ggzb
        '
        Me.GGGLZCXM_ggzb.EditValue = ""
        Me.GGGLZCXM_ggzb.EnterMoveNextControl = True
        Me.GGGLZCXM_ggzb.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.GGGLZCXM_ggzb.Location = New System.Drawing.Point(75, 49)
        Me.GGGLZCXM_ggzb.Name = "GGGLZCXM_ggzb"
        Me.GGGLZCXM_ggzb.Properties.MaxLength = 40
        Me.GGGLZCXM_ggzb.Size = New System.Drawing.Size(312, 23)
        Me.GGGLZCXM_ggzb.TabIndex = 45
        '
        'Label132
        '
        Me.Label132.Location = New System.Drawing.Point(394, 82)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(64, 25)
        Me.Label132.TabIndex = 41
        Me.Label132.Text = "实际支出"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label133
        '
        Me.Label133.Location = New System.Drawing.Point(203, 82)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(64, 25)
        Me.Label133.TabIndex = 40
        Me.Label133.Text = "实际投资"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(11, 82)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(64, 24)
        Me.Label134.TabIndex = 38
        Me.Label134.Text = "资金预算"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label135
        '
        Me.Label135.Location = New System.Drawing.Point(203, 14)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(64, 25)
        Me.Label135.TabIndex = 36
        Me.Label135.Text = "工程名称"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label136
        '
        Me.Label136.Location = New System.Drawing.Point(11, 48)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(64, 25)
        Me.Label136.TabIndex = 33
        Me.Label136.Text = "规格指标"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(403, 48)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 25)
        Me.Label137.TabIndex = 31
        Me.Label137.Text = "数量"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(403, 14)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(40, 24)
        Me.Label138.TabIndex = 30
        Me.Label138.Text = "单位"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label139
        '
        Me.Label139.Location = New System.Drawing.Point(11, 14)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(64, 25)
        Me.Label139.TabIndex = 28
        Me.Label139.Text = "项目类别"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GGGLZCXM_xmlb
        '
        Me.GGGLZCXM_xmlb.EnterMoveNextControl = True
        Me.GGGLZCXM_xmlb.Location = New System.Drawing.Point(75, 15)
        Me.GGGLZCXM_xmlb.Name = "GGGLZCXM_xmlb"
        Me.GGGLZCXM_xmlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GGGLZCXM_xmlb.Properties.NullText = ""
        Me.GGGLZCXM_xmlb.Size = New System.Drawing.Size(112, 23)
        Me.GGGLZCXM_xmlb.TabIndex = 42
        '
        'GGGLZCXM_gcdm
        '
        Me.GGGLZCXM_gcdm.EnterMoveNextControl = True
        Me.GGGLZCXM_gcdm.Location = New System.Drawing.Point(267, 15)
        Me.GGGLZCXM_gcdm.Name = "GGGLZCXM_gcdm"
        Me.GGGLZCXM_gcdm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GGGLZCXM_gcdm.Properties.NullText = ""
        Me.GGGLZCXM_gcdm.Size = New System.Drawing.Size(112, 23)
        Me.GGGLZCXM_gcdm.TabIndex = 43
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(170, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 24)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "元"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(548, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 24)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "元"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(364, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 24)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "元"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(187, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(10, 24)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(379, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 24)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(186, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(10, 24)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "*"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RadioGroupXM
        '
        Me.RadioGroupXM.EditValue = True
        Me.RadioGroupXM.Location = New System.Drawing.Point(267, 113)
        Me.RadioGroupXM.Name = "RadioGroupXM"
        Me.RadioGroupXM.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.RadioGroupXM.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "本年完成项目"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "本年度计划")})
        Me.RadioGroupXM.Size = New System.Drawing.Size(281, 27)
        Me.RadioGroupXM.TabIndex = 66
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(209, 118)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(10, 16)
        Me.Label19.TabIndex = 409
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GGGLZCXM_gljb
        '
        Me.GGGLZCXM_gljb.EnterMoveNextControl = True
        Me.GGGLZCXM_gljb.Location = New System.Drawing.Point(75, 115)
        Me.GGGLZCXM_gljb.Name = "GGGLZCXM_gljb"
        Me.GGGLZCXM_gljb.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GGGLZCXM_gljb.Properties.Appearance.Options.UseForeColor = True
        Me.GGGLZCXM_gljb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GGGLZCXM_gljb.Properties.NullText = ""
        Me.GGGLZCXM_gljb.Size = New System.Drawing.Size(131, 23)
        Me.GGGLZCXM_gljb.TabIndex = 50
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(10, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 23)
        Me.Label16.TabIndex = 408
        Me.Label16.Text = "管理级别"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(10, 272)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(409, 66)
        Me.Label14.TabIndex = 439
        Me.Label14.Text = "说明：公共管理支出项目中的金额构成公共管护支出，选择""本年完成项目""时，预算、投资和实际支出分别汇总到统计表4（中央补偿基金支出情况总结表）中的各相应项。选择""本年度计划""时，资金预算项统计到统计表6（中央补偿基金公共管护支出计划申请总表）中"
        '
        'UCInputGGGLzcxm
        '
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GGGLZCXM_gljb)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.RadioGroupXM)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GGGLZCXM_gcdm)
        Me.Controls.Add(Me.GGGLZCXM_xmlb)
        Me.Controls.Add(Me.GGGLZCXM_sjzc)
        Me.Controls.Add(Me.GGGLZCXM_sjtz)
        Me.Controls.Add(Me.GGGLZCXM_dw)
        Me.Controls.Add(Me.GGGLZCXM_zjys)
        Me.Controls.Add(Me.GGGLZCXM_sl)
        Me.Controls.Add(Me.GGGLZCXM_ggzb)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.Label139)
        Me.Name = "UCInputGGGLzcxm"
        Me.Controls.SetChildIndex(Me.Label139, 0)
        Me.Controls.SetChildIndex(Me.Label138, 0)
        Me.Controls.SetChildIndex(Me.Label137, 0)
        Me.Controls.SetChildIndex(Me.Label136, 0)
        Me.Controls.SetChildIndex(Me.Label135, 0)
        Me.Controls.SetChildIndex(Me.Label134, 0)
        Me.Controls.SetChildIndex(Me.Label133, 0)
        Me.Controls.SetChildIndex(Me.Label132, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_ggzb, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_sl, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_zjys, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_dw, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_sjtz, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_sjzc, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_xmlb, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_gcdm, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.Label5, 0)
        Me.Controls.SetChildIndex(Me.Label6, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.RadioGroupXM, 0)
        Me.Controls.SetChildIndex(Me.Label16, 0)
        Me.Controls.SetChildIndex(Me.GGGLZCXM_gljb, 0)
        Me.Controls.SetChildIndex(Me.Label19, 0)
        Me.Controls.SetChildIndex(Me.Label14, 0)
        CType(Me.GGGLZCXM_sjzc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_sjtz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_dw.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_zjys.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_sl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_ggzb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_xmlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_gcdm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupXM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_gljb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
