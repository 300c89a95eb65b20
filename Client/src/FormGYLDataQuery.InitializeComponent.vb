Imports System
Imports Microsoft.VisualBasic
Imports System.Data.SqlClient

Imports System.Windows.Forms

Imports Quanevo.GIS.DevExpressFormControlsChineseLocalizer
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTreeList

Partial Public Class FormGYLDataQuery
    Inherits FormDataEdit


#Region " Windows 利 Code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.BTNCOLSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNQUERY = New DevExpress.XtraEditors.SimpleButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.GYLXBMX_NF = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.BTNDEL = New DevExpress.XtraEditors.SimpleButton
        Me.BTNUPDATA = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox_xbcx = New System.Windows.Forms.GroupBox
        Me.GYLXBMX_BHDJ = New DevExpress.XtraEditors.LookUpEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.GYLXBMX_LB = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.GYLXBMX_XB = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox_nhbczjcx = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.NHBCZJ_nhxm = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox_hlycx = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.HLYJF_hlyxm = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.XtraTabPage8 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.JGRJF_jgrxm = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox_fybzjf = New System.Windows.Forms.GroupBox
        Me.FYBZJF_lx = New DevExpress.XtraEditors.LookUpEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox_ggglzccx = New System.Windows.Forms.GroupBox
        Me.GGGLZCXM_xmlb = New DevExpress.XtraEditors.LookUpEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GGGLZCXM_gcdm = New DevExpress.XtraEditors.LookUpEdit
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DDJCSJ_BIANHAO = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.XtraTabPage7 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.ControlNavigator1 = New DevExpress.XtraEditors.ControlNavigator
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.GroupBox_xbcx.SuspendLayout()
        CType(Me.GYLXBMX_BHDJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        Me.GroupBox_nhbczjcx.SuspendLayout()
        CType(Me.NHBCZJ_nhxm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.GroupBox_hlycx.SuspendLayout()
        CType(Me.HLYJF_hlyxm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.JGRJF_jgrxm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        Me.GroupBox_fybzjf.SuspendLayout()
        CType(Me.FYBZJF_lx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        Me.GroupBox_ggglzccx.SuspendLayout()
        CType(Me.GGGLZCXM_xmlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GGGLZCXM_gcdm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DDJCSJ_BIANHAO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(368, 15)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(112, 23)
        Me.GYLXBMX_CUN.TabIndex = 7
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(208, 15)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(120, 23)
        Me.GYLXBMX_XIANG.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(336, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "村"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(176, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "乡"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(48, 15)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(120, 23)
        Me.GYLXBMX_DWMC.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(592, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "查询类别"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.EditValue = ""
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(656, 15)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"", "小班数据查询", "补偿资金查询", "护林员经费查询", "护林员监管经费查询", "抚育补植经费查询", "公共管理支出项目查询", "定点监测数据查询", "保护管理情况查询"})
        Me.ComboBoxEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(128, 23)
        Me.ComboBoxEdit1.TabIndex = 11
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.BTNCOLSE)
        Me.PanelControl1.Controls.Add(Me.BTNQUERY)
        Me.PanelControl1.Controls.Add(Me.Label12)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_NF)
        Me.PanelControl1.Controls.Add(Me.Label7)
        Me.PanelControl1.Controls.Add(Me.BTNDEL)
        Me.PanelControl1.Controls.Add(Me.BTNUPDATA)
        Me.PanelControl1.Controls.Add(Me.XtraTabControl1)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_DWMC)
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEdit1)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_CUN)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_XIANG)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 104)
        Me.PanelControl1.TabIndex = 12
        Me.PanelControl1.Text = "PanelControl1"
        '
        'BTNCOLSE
        '
        Me.BTNCOLSE.Location = New System.Drawing.Point(712, 64)
        Me.BTNCOLSE.Name = "BTNCOLSE"
        Me.BTNCOLSE.TabIndex = 19
        Me.BTNCOLSE.Text = "关闭"
        '
        'BTNQUERY
        '
        Me.BTNQUERY.Location = New System.Drawing.Point(472, 64)
        Me.BTNQUERY.Name = "BTNQUERY"
        Me.BTNQUERY.TabIndex = 18
        Me.BTNQUERY.Text = "查询"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 17)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 17)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "县"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_NF
        '
        Me.GYLXBMX_NF.EditValue = ""
        Me.GYLXBMX_NF.Location = New System.Drawing.Point(536, 15)
        Me.GYLXBMX_NF.Name = "GYLXBMX_NF"
        Me.GYLXBMX_NF.Properties.Mask.EditMask = "\d{4}"
        Me.GYLXBMX_NF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_NF.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_NF.Size = New System.Drawing.Size(48, 23)
        Me.GYLXBMX_NF.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(496, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 17)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "年份"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BTNDEL
        '
        Me.BTNDEL.Location = New System.Drawing.Point(632, 64)
        Me.BTNDEL.Name = "BTNDEL"
        Me.BTNDEL.TabIndex = 14
        Me.BTNDEL.Text = "删除"
        '
        'BTNUPDATA
        '
        Me.BTNUPDATA.Location = New System.Drawing.Point(552, 64)
        Me.BTNUPDATA.Name = "BTNUPDATA"
        Me.BTNUPDATA.TabIndex = 13
        Me.BTNUPDATA.Text = "详情"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage3)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage8)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage4)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage5)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage6)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage7)
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 37)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(428, 64)
        Me.XtraTabControl1.TabIndex = 12
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage8, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6, Me.XtraTabPage7})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupBox_xbcx)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage1.Text = "小班数据查询"
        '
        'GroupBox_xbcx
        '
        Me.GroupBox_xbcx.Controls.Add(Me.GYLXBMX_BHDJ)
        Me.GroupBox_xbcx.Controls.Add(Me.Label15)
        Me.GroupBox_xbcx.Controls.Add(Me.GYLXBMX_LB)
        Me.GroupBox_xbcx.Controls.Add(Me.Label11)
        Me.GroupBox_xbcx.Controls.Add(Me.GYLXBMX_XB)
        Me.GroupBox_xbcx.Controls.Add(Me.Label5)
        Me.GroupBox_xbcx.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox_xbcx.Name = "GroupBox_xbcx"
        Me.GroupBox_xbcx.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox_xbcx.TabIndex = 12
        Me.GroupBox_xbcx.TabStop = False
        '
        'GYLXBMX_BHDJ
        '
        Me.GYLXBMX_BHDJ.Location = New System.Drawing.Point(88, 16)
        Me.GYLXBMX_BHDJ.Name = "GYLXBMX_BHDJ"
        Me.GYLXBMX_BHDJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_BHDJ.Properties.NullText = ""
        Me.GYLXBMX_BHDJ.Size = New System.Drawing.Size(96, 23)
        Me.GYLXBMX_BHDJ.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 17)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "公益林等级"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_LB
        '
        Me.GYLXBMX_LB.EditValue = ""
        Me.GYLXBMX_LB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_LB.Location = New System.Drawing.Point(248, 16)
        Me.GYLXBMX_LB.Name = "GYLXBMX_LB"
        Me.GYLXBMX_LB.Properties.Mask.EditMask = "[A-Za-z0-9]"
        Me.GYLXBMX_LB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_LB.Properties.MaxLength = 4
        Me.GYLXBMX_LB.Size = New System.Drawing.Size(40, 23)
        Me.GYLXBMX_LB.TabIndex = 14
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(192, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 17)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "林班号"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XB
        '
        Me.GYLXBMX_XB.EditValue = ""
        Me.GYLXBMX_XB.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.GYLXBMX_XB.Location = New System.Drawing.Point(352, 16)
        Me.GYLXBMX_XB.Name = "GYLXBMX_XB"
        Me.GYLXBMX_XB.Properties.Mask.EditMask = "\d{1,6}"
        Me.GYLXBMX_XB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.GYLXBMX_XB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_XB.Size = New System.Drawing.Size(64, 23)
        Me.GYLXBMX_XB.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(296, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 17)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "小班号"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GroupBox_nhbczjcx)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage2.Text = "补偿资金查询"
        '
        'GroupBox_nhbczjcx
        '
        Me.GroupBox_nhbczjcx.Controls.Add(Me.Label17)
        Me.GroupBox_nhbczjcx.Controls.Add(Me.NHBCZJ_nhxm)
        Me.GroupBox_nhbczjcx.Controls.Add(Me.Label10)
        Me.GroupBox_nhbczjcx.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox_nhbczjcx.Name = "GroupBox_nhbczjcx"
        Me.GroupBox_nhbczjcx.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox_nhbczjcx.TabIndex = 15
        Me.GroupBox_nhbczjcx.TabStop = False
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(224, 17)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 18)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "（模糊查询）"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NHBCZJ_nhxm
        '
        Me.NHBCZJ_nhxm.EditValue = ""
        Me.NHBCZJ_nhxm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.NHBCZJ_nhxm.Location = New System.Drawing.Point(104, 15)
        Me.NHBCZJ_nhxm.Name = "NHBCZJ_nhxm"
        Me.NHBCZJ_nhxm.Size = New System.Drawing.Size(112, 23)
        Me.NHBCZJ_nhxm.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(16, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "权属者名称"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.GroupBox_hlycx)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage3.Text = "护林员经费查询"
        '
        'GroupBox_hlycx
        '
        Me.GroupBox_hlycx.Controls.Add(Me.Label18)
        Me.GroupBox_hlycx.Controls.Add(Me.HLYJF_hlyxm)
        Me.GroupBox_hlycx.Controls.Add(Me.Label6)
        Me.GroupBox_hlycx.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox_hlycx.Name = "GroupBox_hlycx"
        Me.GroupBox_hlycx.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox_hlycx.TabIndex = 13
        Me.GroupBox_hlycx.TabStop = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(200, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(96, 18)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "（模糊查询）"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HLYJF_hlyxm
        '
        Me.HLYJF_hlyxm.EditValue = ""
        Me.HLYJF_hlyxm.ImeMode = System.Windows.Forms.ImeMode.On
        Me.HLYJF_hlyxm.Location = New System.Drawing.Point(88, 16)
        Me.HLYJF_hlyxm.Name = "HLYJF_hlyxm"
        Me.HLYJF_hlyxm.Size = New System.Drawing.Size(112, 23)
        Me.HLYJF_hlyxm.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "护林员姓名"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage8
        '
        Me.XtraTabPage8.Controls.Add(Me.GroupBox3)
        Me.XtraTabPage8.Name = "XtraTabPage8"
        Me.XtraTabPage8.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage8.Text = "护林员监管经费查询"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.JGRJF_jgrxm)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(200, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 18)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "（模糊查询）"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'JGRJF_jgrxm
        '
        Me.JGRJF_jgrxm.EditValue = ""
        Me.JGRJF_jgrxm.ImeMode = System.Windows.Forms.ImeMode.On
        Me.JGRJF_jgrxm.Location = New System.Drawing.Point(88, 16)
        Me.JGRJF_jgrxm.Name = "JGRJF_jgrxm"
        Me.JGRJF_jgrxm.Size = New System.Drawing.Size(112, 23)
        Me.JGRJF_jgrxm.TabIndex = 12
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(16, 17)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 20)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "监管人姓名"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.GroupBox_fybzjf)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage4.Text = "抚育补植经费查询"
        '
        'GroupBox_fybzjf
        '
        Me.GroupBox_fybzjf.Controls.Add(Me.FYBZJF_lx)
        Me.GroupBox_fybzjf.Controls.Add(Me.Label13)
        Me.GroupBox_fybzjf.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox_fybzjf.Name = "GroupBox_fybzjf"
        Me.GroupBox_fybzjf.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox_fybzjf.TabIndex = 16
        Me.GroupBox_fybzjf.TabStop = False
        '
        'FYBZJF_lx
        '
        Me.FYBZJF_lx.Location = New System.Drawing.Point(80, 16)
        Me.FYBZJF_lx.Name = "FYBZJF_lx"
        Me.FYBZJF_lx.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FYBZJF_lx.Properties.NullText = ""
        Me.FYBZJF_lx.Size = New System.Drawing.Size(120, 23)
        Me.FYBZJF_lx.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 17)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 20)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "类型"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.GroupBox_ggglzccx)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage5.Text = "公共管护支出项目查询"
        '
        'GroupBox_ggglzccx
        '
        Me.GroupBox_ggglzccx.Controls.Add(Me.GGGLZCXM_xmlb)
        Me.GroupBox_ggglzccx.Controls.Add(Me.Label8)
        Me.GroupBox_ggglzccx.Controls.Add(Me.Label9)
        Me.GroupBox_ggglzccx.Controls.Add(Me.GGGLZCXM_gcdm)
        Me.GroupBox_ggglzccx.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox_ggglzccx.Name = "GroupBox_ggglzccx"
        Me.GroupBox_ggglzccx.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox_ggglzccx.TabIndex = 14
        Me.GroupBox_ggglzccx.TabStop = False
        '
        'GGGLZCXM_xmlb
        '
        Me.GGGLZCXM_xmlb.Location = New System.Drawing.Point(88, 16)
        Me.GGGLZCXM_xmlb.Name = "GGGLZCXM_xmlb"
        Me.GGGLZCXM_xmlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GGGLZCXM_xmlb.Properties.NullText = ""
        Me.GGGLZCXM_xmlb.Size = New System.Drawing.Size(120, 23)
        Me.GGGLZCXM_xmlb.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(224, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 24)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "工程名称"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 20)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "项目类别"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GGGLZCXM_gcdm
        '
        Me.GGGLZCXM_gcdm.Location = New System.Drawing.Point(296, 16)
        Me.GGGLZCXM_gcdm.Name = "GGGLZCXM_gcdm"
        Me.GGGLZCXM_gcdm.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GGGLZCXM_gcdm.Properties.NullText = ""
        Me.GGGLZCXM_gcdm.Size = New System.Drawing.Size(120, 23)
        Me.GGGLZCXM_gcdm.TabIndex = 13
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.GroupBox1)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage6.Text = "定点监测数据查询"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DDJCSJ_BIANHAO)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Location = New System.Drawing.Point(1, -6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        '
        'DDJCSJ_BIANHAO
        '
        Me.DDJCSJ_BIANHAO.EditValue = ""
        Me.DDJCSJ_BIANHAO.Location = New System.Drawing.Point(88, 16)
        Me.DDJCSJ_BIANHAO.Name = "DDJCSJ_BIANHAO"
        Me.DDJCSJ_BIANHAO.Size = New System.Drawing.Size(112, 23)
        Me.DDJCSJ_BIANHAO.TabIndex = 14
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 17)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "编号"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XtraTabPage7
        '
        Me.XtraTabPage7.Controls.Add(Me.GroupBox2)
        Me.XtraTabPage7.Name = "XtraTabPage7"
        Me.XtraTabPage7.Size = New System.Drawing.Size(424, 39)
        Me.XtraTabPage7.Text = "保护管理情况查询"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextEdit1)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Location = New System.Drawing.Point(1, -3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(423, 45)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = ""
        Me.TextEdit1.Location = New System.Drawing.Point(88, 16)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(112, 23)
        Me.TextEdit1.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 17)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "编号"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(3, 3)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(786, 439)
        Me.GridControl1.TabIndex = 13
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupPanelText = "公益林数据查询"
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
        '
        'ControlNavigator1
        '
        Me.ControlNavigator1.Buttons.Append.Visible = False
        Me.ControlNavigator1.Buttons.CancelEdit.Visible = False
        Me.ControlNavigator1.Buttons.Edit.Visible = False
        Me.ControlNavigator1.Buttons.EndEdit.Visible = False
        Me.ControlNavigator1.Buttons.First.Hint = "第一条"
        Me.ControlNavigator1.Buttons.Last.Hint = "最后一条"
        Me.ControlNavigator1.Buttons.Next.Hint = "下一条"
        Me.ControlNavigator1.Buttons.NextPage.Hint = "下一页"
        Me.ControlNavigator1.Buttons.Prev.Hint = "上一条"
        Me.ControlNavigator1.Buttons.PrevPage.Hint = "上一页"
        Me.ControlNavigator1.Buttons.Remove.Visible = False
        Me.ControlNavigator1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ControlNavigator1.Location = New System.Drawing.Point(3, -1)
        Me.ControlNavigator1.Name = "ControlNavigator1"
        Me.ControlNavigator1.NavigatableControl = Me.GridControl1
        Me.ControlNavigator1.ShowToolTips = True
        Me.ControlNavigator1.Size = New System.Drawing.Size(786, 22)
        Me.ControlNavigator1.TabIndex = 14
        Me.ControlNavigator1.Text = "ControlNavigator1"
        Me.ControlNavigator1.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.BeginButton
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.ControlNavigator1)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 549)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(792, 24)
        Me.PanelControl2.TabIndex = 15
        Me.PanelControl2.Text = "PanelControl2"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GridControl1)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 104)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(792, 445)
        Me.PanelControl3.TabIndex = 16
        Me.PanelControl3.Text = "PanelControl3"
        '
        'FormGYLDataQuery
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FormGYLDataQuery"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据查询"
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.GroupBox_xbcx.ResumeLayout(False)
        CType(Me.GYLXBMX_BHDJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        Me.GroupBox_nhbczjcx.ResumeLayout(False)
        CType(Me.NHBCZJ_nhxm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.GroupBox_hlycx.ResumeLayout(False)
        CType(Me.HLYJF_hlyxm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.JGRJF_jgrxm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        Me.GroupBox_fybzjf.ResumeLayout(False)
        CType(Me.FYBZJF_lx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        Me.GroupBox_ggglzccx.ResumeLayout(False)
        CType(Me.GGGLZCXM_xmlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GGGLZCXM_gcdm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DDJCSJ_BIANHAO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage7.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
