Imports Quanevo.MIS.StringOperator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList
Imports ClientMain.Cls
Imports LoginService
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository


Partial Public Class FormGYLDataCope
    Inherits FormDataEdit

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(32, 24)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(72, 25)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "类型"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLGGGLZC_SJZC
        '
        Me.GYLGGGLZC_SJZC.EditValue = ""
        Me.GYLGGGLZC_SJZC.Location = New System.Drawing.Point(336, 128)
        Me.GYLGGGLZC_SJZC.Name = "GYLGGGLZC_SJZC"
        Me.GYLGGGLZC_SJZC.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_SJZC.TabIndex = 23
        '
        'GYLGGGLZC_SJTZ
        '
        Me.GYLGGGLZC_SJTZ.EditValue = ""
        Me.GYLGGGLZC_SJTZ.Location = New System.Drawing.Point(120, 128)
        Me.GYLGGGLZC_SJTZ.Name = "GYLGGGLZC_SJTZ"
        Me.GYLGGGLZC_SJTZ.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_SJTZ.TabIndex = 21
        '
        'GYLGGGLZC_DW
        '
        Me.GYLGGGLZC_DW.EditValue = ""
        Me.GYLGGGLZC_DW.Location = New System.Drawing.Point(120, 88)
        Me.GYLGGGLZC_DW.Name = "GYLGGGLZC_DW"
        Me.GYLGGGLZC_DW.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_DW.TabIndex = 18
        '
        'GYLGGGLZC_ZJYS
        '
        Me.GYLGGGLZC_ZJYS.EditValue = ""
        Me.GYLGGGLZC_ZJYS.Location = New System.Drawing.Point(336, 88)
        Me.GYLGGGLZC_ZJYS.Name = "GYLGGGLZC_ZJYS"
        Me.GYLGGGLZC_ZJYS.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_ZJYS.TabIndex = 19
        '
        'GYLGGGLZC_SL
        '
        Me.GYLGGGLZC_SL.EditValue = ""
        Me.GYLGGGLZC_SL.Location = New System.Drawing.Point(408, 56)
        Me.GYLGGGLZC_SL.Name = "GYLGGGLZC_SL"
        Me.GYLGGGLZC_SL.Size = New System.Drawing.Size(40, 21)
        Me.GYLGGGLZC_SL.TabIndex = 16
        '
        'GYLGGGLZC_GGZB
        '
        Me.GYLGGGLZC_GGZB.EditValue = ""
        Me.GYLGGGLZC_GGZB.Location = New System.Drawing.Point(120, 56)
        Me.GYLGGGLZC_GGZB.Name = "GYLGGGLZC_GGZB"
        Me.GYLGGGLZC_GGZB.Size = New System.Drawing.Size(216, 21)
        Me.GYLGGGLZC_GGZB.TabIndex = 13
        '
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(264, 128)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(64, 25)
        Me.Label62.TabIndex = 25
        Me.Label62.Text = "实际支出"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(40, 128)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(64, 25)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "实际投资"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(264, 88)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(64, 24)
        Me.Label64.TabIndex = 22
        Me.Label64.Text = "资金预算"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(264, 24)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(64, 25)
        Me.Label65.TabIndex = 20
        Me.Label65.Text = "工程名称"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(40, 56)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(64, 25)
        Me.Label66.TabIndex = 17
        Me.Label66.Text = "规格指标"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label67
        '
        Me.Label67.Location = New System.Drawing.Point(360, 56)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(40, 25)
        Me.Label67.TabIndex = 15
        Me.Label67.Text = "数量"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(40, 88)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 24)
        Me.Label68.TabIndex = 14
        Me.Label68.Text = "单位"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(40, 24)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(64, 25)
        Me.Label69.TabIndex = 12
        Me.Label69.Text = "项目类别"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLGGGLZC_XMLB
        '
        Me.GYLGGGLZC_XMLB.EditValue = ""
        Me.GYLGGGLZC_XMLB.Location = New System.Drawing.Point(120, 24)
        Me.GYLGGGLZC_XMLB.Name = "GYLGGGLZC_XMLB"
        Me.GYLGGGLZC_XMLB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLGGGLZC_XMLB.Properties.Items.AddRange(New Object() {"", "森林防火", "林业病虫害防治", "森林资源监测"})
        Me.GYLGGGLZC_XMLB.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_XMLB.TabIndex = 10
        '
        'GYLGGGLZC_GCMC
        '
        Me.GYLGGGLZC_GCMC.EditValue = ""
        Me.GYLGGGLZC_GCMC.Location = New System.Drawing.Point(336, 24)
        Me.GYLGGGLZC_GCMC.Name = "GYLGGGLZC_GCMC"
        Me.GYLGGGLZC_GCMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLGGGLZC_GCMC.Properties.Items.AddRange(New Object() {"", "开设防火隔离带", "营造生物防火", "购置扑火器材", "购置药剂", "购置药械", "除害处理", "数据采集等资料费", "数据采集等人工费", "资源档案设备", "其他"})
        Me.GYLGGGLZC_GCMC.Size = New System.Drawing.Size(112, 21)
        Me.GYLGGGLZC_GCMC.TabIndex = 11
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(304, 24)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(135, 21)
        Me.TextEdit1.TabIndex = 141
        '
        'TextEdit2
        '
        Me.TextEdit2.EditValue = ""
        Me.TextEdit2.Location = New System.Drawing.Point(88, 24)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(134, 21)
        Me.TextEdit2.TabIndex = 140
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(16, 24)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(48, 16)
        Me.Label70.TabIndex = 139
        Me.Label70.Text = "村民组"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(232, 24)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(64, 16)
        Me.Label71.TabIndex = 142
        Me.Label71.Text = "界定书号"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormGYLDataCope
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(906, 556)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormGYLDataCope"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公益林数据录入"
        Me.TopMost = True
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.ComboBoxEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit52.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit12.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit13.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit14.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit15.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit16.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.TextEdit29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit30.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit25.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit27.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit28.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        CType(Me.TextEdit31.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit32.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit33.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit35.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit36.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit38.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.ComboBoxEdit17.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit42.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit43.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit45.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        CType(Me.TextEdit46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit47.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit48.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit51.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit18.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.TextEdit53.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TownshipLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_AJCS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DJXBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_EJLZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_BGYY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZLZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_MMZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LCJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_YSSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_QY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GHXS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LQZH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LMQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_JYXS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQWFL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SSFQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GYLQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GYLDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GYLLX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SDXBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XDM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_CMZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_SFJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_BFJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_YSJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_FHMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_SZXBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_XBGS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NHBCZJ_NHXM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_ZRQH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_GHDJXBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_HLMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_BFJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_JCJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_SFGZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_QTFSJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_HLYXM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLHLYJF_HLGZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_LX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_MJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_GYLXBH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_DJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_BFJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_SFJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLFYBZ_YSJE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_SJZC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_SJTZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_DW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_ZJYS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_SL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_GGZB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_XMLB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLGGGLZC_GCMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
