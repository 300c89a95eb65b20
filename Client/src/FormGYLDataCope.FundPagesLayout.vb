Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Columns
Imports Quanevo.Utilities
Imports System.Data.OleDb
Imports Quanevo.SmartClient.BaseModule
Imports Quanevo.GIS.DevExpressFormControlsChineseLocalizer
Partial Public Class FormGYLDataCope
    Inherits FormDataEdit

#Region "Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.btnsave_hly.TabIndex = 62
        Me.btnsave_hly.Text = "保存"
        Me.TextEdit31.EditValue = ""
        Me.TextEdit31.Location = New System.Drawing.Point(360, 26)
        Me.TextEdit31.Name = "TextEdit31"
        Me.TextEdit31.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit31.TabIndex = 15
        Me.TextEdit32.EditValue = "多个小班号时请用"",""号隔开"
        Me.TextEdit32.Location = New System.Drawing.Point(136, 56)
        Me.TextEdit32.Name = "TextEdit32"
        Me.TextEdit32.Size = New System.Drawing.Size(336, 21)
        Me.TextEdit32.TabIndex = 16
        Me.TextEdit33.EditValue = ""
        Me.TextEdit33.Location = New System.Drawing.Point(136, 88)
        Me.TextEdit33.Name = "TextEdit33"
        Me.TextEdit33.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit33.TabIndex = 19
        Me.TextEdit34.EditValue = ""
        Me.TextEdit34.Location = New System.Drawing.Point(136, 120)
        Me.TextEdit34.Name = "TextEdit34"
        Me.TextEdit34.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit34.TabIndex = 22
        Me.TextEdit35.EditValue = ""
        Me.TextEdit35.Location = New System.Drawing.Point(360, 120)
        Me.TextEdit35.Name = "TextEdit35"
        Me.TextEdit35.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit35.TabIndex = 24
        Me.TextEdit36.EditValue = ""
        Me.TextEdit36.Location = New System.Drawing.Point(136, 152)
        Me.TextEdit36.Name = "TextEdit36"
        Me.TextEdit36.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit36.TabIndex = 26
        Me.TextEdit37.EditValue = ""
        Me.TextEdit37.Location = New System.Drawing.Point(360, 152)
        Me.TextEdit37.Name = "TextEdit37"
        Me.TextEdit37.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit37.TabIndex = 28
        Me.TextEdit38.EditValue = ""
        Me.TextEdit38.Location = New System.Drawing.Point(136, 26)
        Me.TextEdit38.Name = "TextEdit38"
        Me.TextEdit38.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit38.TabIndex = 12
        Me.Label116.Location = New System.Drawing.Point(264, 120)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(88, 25)
        Me.Label116.TabIndex = 27
        Me.Label116.Text = "奖惩金额"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label117.Location = New System.Drawing.Point(32, 56)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(102, 25)
        Me.Label117.TabIndex = 23
        Me.Label117.Text = "管护地籍小班号"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label118.Location = New System.Drawing.Point(264, 24)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(72, 25)
        Me.Label118.TabIndex = 20
        Me.Label118.Text = "责任区号"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label119.Location = New System.Drawing.Point(32, 88)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(88, 24)
        Me.Label119.TabIndex = 18
        Me.Label119.Text = "护林面积"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label120.Location = New System.Drawing.Point(264, 152)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(88, 25)
        Me.Label120.TabIndex = 17
        Me.Label120.Text = "其他发生金额"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label121.Location = New System.Drawing.Point(32, 152)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(88, 25)
        Me.Label121.TabIndex = 14
        Me.Label121.Text = "实发工资"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label122.Location = New System.Drawing.Point(32, 120)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(88, 25)
        Me.Label122.TabIndex = 13
        Me.Label122.Text = "拨付金额"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label123.Location = New System.Drawing.Point(32, 24)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(88, 25)
        Me.Label123.TabIndex = 11
        Me.Label123.Text = "护林员姓名"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextEdit39.EditValue = ""
        Me.TextEdit39.Location = New System.Drawing.Point(360, 88)
        Me.TextEdit39.Name = "TextEdit39"
        Me.TextEdit39.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit39.TabIndex = 21
        Me.Label124.Location = New System.Drawing.Point(264, 88)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(104, 24)
        Me.Label124.TabIndex = 25
        Me.Label124.Text = "护林工资(预算)"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.XtraTabPage4.Controls.Add(Me.btnlist_fubz)
        Me.XtraTabPage4.Controls.Add(Me.btnsave_fybz)
        Me.XtraTabPage4.Controls.Add(Me.ComboBoxEdit17)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit40)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit41)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit42)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit43)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit44)
        Me.XtraTabPage4.Controls.Add(Me.TextEdit45)
        Me.XtraTabPage4.Controls.Add(Me.Label125)
        Me.XtraTabPage4.Controls.Add(Me.Label126)
        Me.XtraTabPage4.Controls.Add(Me.Label127)
        Me.XtraTabPage4.Controls.Add(Me.Label128)
        Me.XtraTabPage4.Controls.Add(Me.Label129)
        Me.XtraTabPage4.Controls.Add(Me.Label130)
        Me.XtraTabPage4.Controls.Add(Me.Label131)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(710, 469)
        Me.XtraTabPage4.Text = "抚育补植经费录入"
        Me.btnlist_fubz.Location = New System.Drawing.Point(280, 168)
        Me.btnlist_fubz.Name = "btnlist_fubz"
        Me.btnlist_fubz.Size = New System.Drawing.Size(75, 24)
        Me.btnlist_fubz.TabIndex = 63
        Me.btnlist_fubz.Text = "列表"
        Me.btnsave_fybz.Location = New System.Drawing.Point(360, 168)
        Me.btnsave_fybz.Name = "btnsave_fybz"
        Me.btnsave_fybz.Size = New System.Drawing.Size(75, 24)
        Me.btnsave_fybz.TabIndex = 62
        Me.btnsave_fybz.Text = "保存"
        Me.ComboBoxEdit17.EditValue = ""
        Me.ComboBoxEdit17.Location = New System.Drawing.Point(128, 24)
        Me.ComboBoxEdit17.Name = "ComboBoxEdit17"
        Me.ComboBoxEdit17.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit17.Properties.Items.AddRange(New Object() {"", "抚育", "补植"})
        Me.ComboBoxEdit17.Size = New System.Drawing.Size(112, 21)
        Me.ComboBoxEdit17.TabIndex = 11
        Me.TextEdit40.EditValue = ""
        Me.TextEdit40.Location = New System.Drawing.Point(336, 26)
        Me.TextEdit40.Name = "TextEdit40"
        Me.TextEdit40.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit40.TabIndex = 13
        Me.TextEdit41.EditValue = "多个小班号时请用"",""号隔开"
        Me.TextEdit41.Location = New System.Drawing.Point(128, 56)
        Me.TextEdit41.Name = "TextEdit41"
        Me.TextEdit41.Size = New System.Drawing.Size(320, 21)
        Me.TextEdit41.TabIndex = 16
        Me.TextEdit42.EditValue = ""
        Me.TextEdit42.Location = New System.Drawing.Point(128, 90)
        Me.TextEdit42.Name = "TextEdit42"
        Me.TextEdit42.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit42.TabIndex = 18
        Me.TextEdit43.EditValue = ""
        Me.TextEdit43.Location = New System.Drawing.Point(336, 90)
        Me.TextEdit43.Name = "TextEdit43"
        Me.TextEdit43.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit43.TabIndex = 19
        Me.TextEdit44.EditValue = ""
        Me.TextEdit44.Location = New System.Drawing.Point(336, 121)
        Me.TextEdit44.Name = "TextEdit44"
        Me.TextEdit44.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit44.TabIndex = 23
        Me.TextEdit45.EditValue = ""
        Me.TextEdit45.Location = New System.Drawing.Point(128, 121)
        Me.TextEdit45.Name = "TextEdit45"
        Me.TextEdit45.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit45.TabIndex = 21
        Me.Label125.Location = New System.Drawing.Point(264, 88)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(64, 24)
        Me.Label125.TabIndex = 22
        Me.Label125.Text = "拨付金额"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label126.Location = New System.Drawing.Point(264, 119)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(64, 25)
        Me.Label126.TabIndex = 20
        Me.Label126.Text = "实发金额"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label127.Location = New System.Drawing.Point(32, 119)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(72, 25)
        Me.Label127.TabIndex = 17
        Me.Label127.Text = "预算金额"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label128.Location = New System.Drawing.Point(32, 56)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(88, 25)
        Me.Label128.TabIndex = 15
        Me.Label128.Text = "公益林小班号"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label129.Location = New System.Drawing.Point(264, 24)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(40, 25)
        Me.Label129.TabIndex = 14
        Me.Label129.Text = "面积"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label130.Location = New System.Drawing.Point(32, 88)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(72, 24)
        Me.Label130.TabIndex = 12
        Me.Label130.Text = "单价"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label131.Location = New System.Drawing.Point(32, 24)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(72, 25)
        Me.Label131.TabIndex = 10
        Me.Label131.Text = "类型"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.XtraTabPage5.Controls.Add(Me.btnlist_gggl)
        Me.XtraTabPage5.Controls.Add(Me.btnsave_gggl)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit46)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit47)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit48)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit49)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit50)
        Me.XtraTabPage5.Controls.Add(Me.TextEdit51)
        Me.XtraTabPage5.Controls.Add(Me.Label132)
        Me.XtraTabPage5.Controls.Add(Me.Label133)
        Me.XtraTabPage5.Controls.Add(Me.Label134)
        Me.XtraTabPage5.Controls.Add(Me.Label135)
        Me.XtraTabPage5.Controls.Add(Me.Label136)
        Me.XtraTabPage5.Controls.Add(Me.Label137)
        Me.XtraTabPage5.Controls.Add(Me.Label138)
        Me.XtraTabPage5.Controls.Add(Me.Label139)
        Me.XtraTabPage5.Controls.Add(Me.ComboBoxEdit18)
        Me.XtraTabPage5.Controls.Add(Me.ComboBoxEdit19)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(710, 469)
        Me.XtraTabPage5.Text = "公共管理支出项目录入"
        Me.btnlist_gggl.Location = New System.Drawing.Point(280, 168)
        Me.btnlist_gggl.Name = "btnlist_gggl"
        Me.btnlist_gggl.Size = New System.Drawing.Size(75, 24)
        Me.btnlist_gggl.TabIndex = 62
        Me.btnlist_gggl.Text = "列表"
        Me.btnsave_gggl.Location = New System.Drawing.Point(360, 168)
        Me.btnsave_gggl.Name = "btnsave_gggl"
        Me.btnsave_gggl.Size = New System.Drawing.Size(75, 24)
        Me.btnsave_gggl.TabIndex = 26
        Me.btnsave_gggl.Text = "保存"
        Me.TextEdit46.EditValue = ""
        Me.TextEdit46.Location = New System.Drawing.Point(328, 121)
        Me.TextEdit46.Name = "TextEdit46"
        Me.TextEdit46.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit46.TabIndex = 23
        Me.TextEdit47.EditValue = ""
        Me.TextEdit47.Location = New System.Drawing.Point(112, 121)
        Me.TextEdit47.Name = "TextEdit47"
        Me.TextEdit47.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit47.TabIndex = 21
        Me.TextEdit48.EditValue = ""
        Me.TextEdit48.Location = New System.Drawing.Point(112, 90)
        Me.TextEdit48.Name = "TextEdit48"
        Me.TextEdit48.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit48.TabIndex = 18
        Me.TextEdit49.EditValue = ""
        Me.TextEdit49.Location = New System.Drawing.Point(328, 90)
        Me.TextEdit49.Name = "TextEdit49"
        Me.TextEdit49.Size = New System.Drawing.Size(112, 21)
        Me.TextEdit49.TabIndex = 19
        Me.TextEdit50.EditValue = ""
        Me.TextEdit50.Location = New System.Drawing.Point(400, 58)
        Me.TextEdit50.Name = "TextEdit50"
        Me.TextEdit50.Size = New System.Drawing.Size(40, 21)
        Me.TextEdit50.TabIndex = 16
        Me.TextEdit51.EditValue = ""
        Me.TextEdit51.Location = New System.Drawing.Point(112, 58)
        Me.TextEdit51.Name = "TextEdit51"
        Me.TextEdit51.Size = New System.Drawing.Size(216, 21)
        Me.TextEdit51.TabIndex = 13
        Me.Label132.Location = New System.Drawing.Point(256, 119)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(64, 25)
        Me.Label132.TabIndex = 25
        Me.Label132.Text = "实际支出"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label133.Location = New System.Drawing.Point(32, 119)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(64, 25)
        Me.Label133.TabIndex = 24
        Me.Label133.Text = "实际投资"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label134.Location = New System.Drawing.Point(256, 88)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(64, 24)
        Me.Label134.TabIndex = 22
        Me.Label134.Text = "资金预算"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label135.Location = New System.Drawing.Point(256, 24)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(64, 25)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "工程名称"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label136.Location = New System.Drawing.Point(32, 56)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(64, 25)
        Me.Label136.TabIndex = 17
        Me.Label136.Text = "规格指标"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label137.Location = New System.Drawing.Point(352, 56)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 25)
        Me.Label137.TabIndex = 15
        Me.Label137.Text = "数量"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label138.Location = New System.Drawing.Point(32, 88)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(56, 24)
        Me.Label138.TabIndex = 14
        Me.Label138.Text = "单位"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label139.Location = New System.Drawing.Point(32, 24)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(64, 25)
        Me.Label139.TabIndex = 12
        Me.Label139.Text = "项目类别"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ComboBoxEdit18.EditValue = ""
        Me.ComboBoxEdit18.Location = New System.Drawing.Point(112, 24)
        Me.ComboBoxEdit18.Name = "ComboBoxEdit18"
        Me.ComboBoxEdit18.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit18.Properties.Items.AddRange(New Object() {"", "森林防火", "林业病虫害防治", "森林资源监测"})
        Me.ComboBoxEdit18.Size = New System.Drawing.Size(112, 21)
        Me.ComboBoxEdit18.TabIndex = 10
        Me.ComboBoxEdit19.EditValue = ""
        Me.ComboBoxEdit19.Location = New System.Drawing.Point(328, 24)
        Me.ComboBoxEdit19.Name = "ComboBoxEdit19"
        Me.ComboBoxEdit19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit19.Properties.Items.AddRange(New Object() {"", "开设防火隔离带", "营造生物防火", "购置扑火器材", "购置药剂", "购置药械", "除害处理", "数据采集等资料费", "数据采集等人工费", "资源档案设备", "其他"})
        Me.ComboBoxEdit19.Size = New System.Drawing.Size(112, 21)
        Me.ComboBoxEdit19.TabIndex = 11
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.TextEdit53)
        Me.PanelControl1.Controls.Add(Me.VillageLookUp)
        Me.PanelControl1.Controls.Add(Me.TownshipLookUp)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.UnitNameLookUp)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(712, 56)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        Me.Label143.Location = New System.Drawing.Point(664, 24)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(32, 16)
        Me.Label143.TabIndex = 12
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.TextEdit53.EditValue = ""
        Me.TextEdit53.Location = New System.Drawing.Point(608, 18)
        Me.TextEdit53.Name = "TextEdit53"
        Me.TextEdit53.Size = New System.Drawing.Size(56, 21)
        Me.TextEdit53.TabIndex = 11
        Me.VillageLookUp.Location = New System.Drawing.Point(408, 16)
        Me.VillageLookUp.Name = "GYLXBMX_CUN"
        Me.VillageLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookUp.Properties.NullText = ""
        Me.VillageLookUp.Size = New System.Drawing.Size(112, 21)
        Me.VillageLookUp.TabIndex = 7
        Me.TownshipLookUp.Location = New System.Drawing.Point(248, 16)
        Me.TownshipLookUp.Name = "GYLXBMX_XIANG"
        Me.TownshipLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TownshipLookUp.Properties.NullText = ""
        Me.TownshipLookUp.Size = New System.Drawing.Size(112, 21)
        Me.TownshipLookUp.TabIndex = 6
        Me.Label3.Location = New System.Drawing.Point(376, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "村"
        Me.Label2.Location = New System.Drawing.Point(216, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "乡"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UnitNameLookUp.Location = New System.Drawing.Point(80, 16)
        Me.UnitNameLookUp.Name = "GYLXBMX_DWMC"
        Me.UnitNameLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookUp.Properties.NullText = ""
        Me.UnitNameLookUp.Size = New System.Drawing.Size(120, 21)
        Me.UnitNameLookUp.TabIndex = 4
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "单位名称"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(24, 24)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 16)
        Me.Label39.TabIndex = 161
        Me.Label39.Text = "林班号"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_LBH.EditValue = ""
        Me.GYLXBMX_LBH.Location = New System.Drawing.Point(88, 24)
        Me.GYLXBMX_LBH.Name = "GYLXBMX_LBH"
        Me.GYLXBMX_LBH.Size = New System.Drawing.Size(134, 21)
        Me.GYLXBMX_LBH.TabIndex = 160
        Me.GYLXBMX_AJCS.EditValue = ""
        Me.GYLXBMX_AJCS.Location = New System.Drawing.Point(144, 352)
        Me.GYLXBMX_AJCS.Name = "GYLXBMX_AJCS"
        Me.GYLXBMX_AJCS.Size = New System.Drawing.Size(77, 21)
        Me.GYLXBMX_AJCS.TabIndex = 140
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label15.Location = New System.Drawing.Point(24, 352)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 16)
        Me.Label15.TabIndex = 159
        Me.Label15.Text = "发生林政案件次数"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_DJXBH.EditValue = ""
        Me.GYLXBMX_DJXBH.Location = New System.Drawing.Point(520, 48)
        Me.GYLXBMX_DJXBH.Name = "GYLXBMX_DJXBH"
        Me.GYLXBMX_DJXBH.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_DJXBH.TabIndex = 101
        Me.GYLXBMX_EJLZ.EditValue = ""
        Me.GYLXBMX_EJLZ.Location = New System.Drawing.Point(88, 232)
        Me.GYLXBMX_EJLZ.Name = "GYLXBMX_EJLZ"
        Me.GYLXBMX_EJLZ.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_EJLZ.TabIndex = 122
        Me.GYLXBMX_BGYY.EditValue = ""
        Me.GYLXBMX_BGYY.Location = New System.Drawing.Point(304, 352)
        Me.GYLXBMX_BGYY.Name = "GYLXBMX_BGYY"
        Me.GYLXBMX_BGYY.Size = New System.Drawing.Size(351, 21)
        Me.GYLXBMX_BGYY.TabIndex = 143
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label38.Location = New System.Drawing.Point(240, 352)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(72, 16)
        Me.Label38.TabIndex = 158
        Me.Label38.Text = "变更原因"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_ZH.EditValue = ""
        Me.GYLXBMX_ZH.Location = New System.Drawing.Point(520, 320)
        Me.GYLXBMX_ZH.Name = "GYLXBMX_ZH"
        Me.GYLXBMX_ZH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_ZH.Properties.Items.AddRange(New Object() {"", "病虫害", "火灾", "其他自然灾害"})
        Me.GYLXBMX_ZH.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_ZH.TabIndex = 139
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label37.Location = New System.Drawing.Point(456, 320)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(64, 16)
        Me.Label37.TabIndex = 157
        Me.Label37.Text = "灾害"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_ZLZS.EditValue = ""
        Me.GYLXBMX_ZLZS.Location = New System.Drawing.Point(304, 320)
        Me.GYLXBMX_ZLZS.Name = "GYLXBMX_ZLZS"
        Me.GYLXBMX_ZLZS.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_ZLZS.TabIndex = 137
        Me.GYLXBMX_MMZS.EditValue = ""
        Me.GYLXBMX_MMZS.Location = New System.Drawing.Point(520, 288)
        Me.GYLXBMX_MMZS.Name = "GYLXBMX_MMZS"
        Me.GYLXBMX_MMZS.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_MMZS.TabIndex = 134
        Me.GYLXBMX_PJXJ.EditValue = ""
        Me.GYLXBMX_PJXJ.Location = New System.Drawing.Point(304, 288)
        Me.GYLXBMX_PJXJ.Name = "GYLXBMX_PJXJ"
        Me.GYLXBMX_PJXJ.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_PJXJ.TabIndex = 133
        Me.Label36.Location = New System.Drawing.Point(240, 296)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(64, 16)
        Me.Label36.TabIndex = 156
        Me.Label36.Text = "平均胸径"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_LCJG.EditValue = ""
        Me.GYLXBMX_LCJG.Location = New System.Drawing.Point(304, 256)
        Me.GYLXBMX_LCJG.Name = "GYLXBMX_LCJG"
        Me.GYLXBMX_LCJG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_LCJG.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_LCJG.TabIndex = 127
        Me.GYLXBMX_SZJG.EditValue = ""
        Me.GYLXBMX_SZJG.Location = New System.Drawing.Point(520, 232)
        Me.GYLXBMX_SZJG.Name = "GYLXBMX_SZJG"
        Me.GYLXBMX_SZJG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_SZJG.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_SZJG.TabIndex = 125
        Me.Label34.Location = New System.Drawing.Point(456, 264)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(46, 16)
        Me.Label34.TabIndex = 154
        Me.Label34.Text = "龄组"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label33.Location = New System.Drawing.Point(240, 264)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 16)
        Me.Label33.TabIndex = 153
        Me.Label33.Text = "林层结构"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_YSSZ.EditValue = ""
        Me.GYLXBMX_YSSZ.Location = New System.Drawing.Point(88, 256)
        Me.GYLXBMX_YSSZ.Name = "GYLXBMX_YSSZ"
        Me.GYLXBMX_YSSZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_YSSZ.Properties.Items.AddRange(New Object() {"", "杉类", "松类", "阔叶类", "针阔混交类", "经济林树种", "竹类", "灌木林树种"})
        Me.GYLXBMX_YSSZ.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_YSSZ.TabIndex = 126
        Me.Label32.Location = New System.Drawing.Point(24, 264)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 16)
        Me.Label32.TabIndex = 152
        Me.Label32.Text = "优势树种"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(456, 232)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 151
        Me.Label31.Text = "树种结构"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(24, 232)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 16)
        Me.Label30.TabIndex = 150
        Me.Label30.Text = "二级林种"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GYLXBMX_QY.EditValue = ""
        Me.GYLXBMX_QY.Location = New System.Drawing.Point(304, 232)
        Me.GYLXBMX_QY.Name = "GYLXBMX_QY"
        Me.GYLXBMX_QY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_QY.Properties.Items.AddRange(New Object() {"", "人工林(含飞播)", "天然林"})
        Me.GYLXBMX_QY.Size = New System.Drawing.Size(135, 21)
        Me.GYLXBMX_QY.TabIndex = 123
        Me.Label29.Location = New System.Drawing.Point(240, 232)
        Me.Label29.Name = "Label29"
    End Sub

#End Region

End Class
