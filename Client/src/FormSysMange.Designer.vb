Partial Public Class FormSysMange
    Inherits FormDataEdit

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormSysMange))
        Me.TabControlCnfg = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButtonIpt = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
        Me.twOrg = New System.Windows.Forms.TreeView
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.TextBoxHidden = New System.Windows.Forms.TextBox
        Me.BTNdelQW = New DevExpress.XtraEditors.SimpleButton
        Me.BTNaddQW = New DevExpress.XtraEditors.SimpleButton
        Me.BTNupdataQW = New DevExpress.XtraEditors.SimpleButton
        Me.TreeViewQW = New System.Windows.Forms.TreeView
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButtonDel = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonModify = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonAdd = New DevExpress.XtraEditors.SimpleButton
        Me.ListViewUser = New System.Windows.Forms.ListView
        Me.ColumnHeaderName = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeaderNote = New System.Windows.Forms.ColumnHeader
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SimpleButtonYear = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditYear = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.Label27 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextEditQT_YOU = New DevExpress.XtraEditors.TextEdit
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextEditQT_SHU = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextEditQT_GUANMU = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.TextEditQT_GUANCONG = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextEditQT_WEICHENG = New DevExpress.XtraEditors.TextEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextEditQT_YI = New DevExpress.XtraEditors.TextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextEditQT_MIAOPU = New DevExpress.XtraEditors.TextEdit
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextEditJT_YOU = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextEditJT_SHU = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextEditJT_GUANMU = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextEditJT_GUANCONG = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextEditJT_WEICHENG = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextEditJT_YI = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextEditJT_MIAOPU = New DevExpress.XtraEditors.TextEdit
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelLDZMJ = New System.Windows.Forms.Label
        Me.TextEditGY_YOU = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextEditGY_SHU = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextEditGY_GUANMU = New DevExpress.XtraEditors.TextEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextEditGY_GUANCONG = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextEditGY_WEICHENG = New DevExpress.XtraEditors.TextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextEditGY_YI = New DevExpress.XtraEditors.TextEdit
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextEditGY_MIAOPU = New DevExpress.XtraEditors.TextEdit
        Me.SimpleButtonSave = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage6 = New DevExpress.XtraTab.XtraTabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.SimpleButtonUrl = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditUpdateUrl = New DevExpress.XtraEditors.TextEdit
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.SimpleButtonOpenLog = New DevExpress.XtraEditors.SimpleButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.SimpleButtonCompressSet = New DevExpress.XtraEditors.SimpleButton
        Me.ComboBoxEditCompress = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.TxtTJ = New DevExpress.XtraEditors.TextEdit
        Me.BtnDel = New DevExpress.XtraEditors.SimpleButton
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.BtnADD = New DevExpress.XtraEditors.SimpleButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ListBoxYY = New System.Windows.Forms.ListBox
        Me.CobWH = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialogImp = New System.Windows.Forms.OpenFileDialog
        CType(Me.TabControlCnfg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlCnfg.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.TextEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TextEditQT_YOU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_SHU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_GUANMU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_YI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditQT_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TextEditJT_YOU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_SHU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_GUANMU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_YI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditJT_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TextEditGY_YOU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_SHU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_GUANMU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_YI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditGY_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.TextEditUpdateUrl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.ComboBoxEditCompress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TxtTJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CobWH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlCnfg
        '
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage1)
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage2)
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage3)
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage4)
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage5)
        Me.TabControlCnfg.Controls.Add(Me.XtraTabPage6)
        Me.TabControlCnfg.Location = New System.Drawing.Point(6, 6)
        Me.TabControlCnfg.Name = "TabControlCnfg"
        Me.TabControlCnfg.SelectedTabPage = Me.XtraTabPage1
        Me.TabControlCnfg.Size = New System.Drawing.Size(355, 406)
        Me.TabControlCnfg.TabIndex = 0
        Me.TabControlCnfg.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5, Me.XtraTabPage6})
        Me.TabControlCnfg.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SimpleButtonIpt)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton4)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton2)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton3)
        Me.XtraTabPage1.Controls.Add(Me.twOrg)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage1.Text = "单位管理"
        '
        'SimpleButtonIpt
        '
        Me.SimpleButtonIpt.Location = New System.Drawing.Point(239, 117)
        Me.SimpleButtonIpt.Name = "SimpleButtonIpt"
        Me.SimpleButtonIpt.Size = New System.Drawing.Size(96, 21)
        Me.SimpleButtonIpt.TabIndex = 14
        Me.SimpleButtonIpt.Text = "单位数据导入.."
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(239, 87)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(96, 21)
        Me.SimpleButton4.TabIndex = 13
        Me.SimpleButton4.Text = "删除单位"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(239, 26)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(96, 22)
        Me.SimpleButton2.TabIndex = 11
        Me.SimpleButton2.Text = "添加新单位.."
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(239, 57)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(96, 21)
        Me.SimpleButton3.TabIndex = 12
        Me.SimpleButton3.Text = "修改单位名称.."
        '
        'twOrg
        '
        Me.twOrg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.twOrg.HideSelection = False
        Me.twOrg.ImageIndex = -1
        Me.twOrg.Location = New System.Drawing.Point(8, 7)
        Me.twOrg.Name = "twOrg"
        Me.twOrg.SelectedImageIndex = -1
        Me.twOrg.Size = New System.Drawing.Size(216, 368)
        Me.twOrg.TabIndex = 10
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.TextBoxHidden)
        Me.XtraTabPage2.Controls.Add(Me.BTNdelQW)
        Me.XtraTabPage2.Controls.Add(Me.BTNaddQW)
        Me.XtraTabPage2.Controls.Add(Me.BTNupdataQW)
        Me.XtraTabPage2.Controls.Add(Me.TreeViewQW)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage2.Text = "区位名称管理"
        '
        'TextBoxHidden
        '
        Me.TextBoxHidden.Location = New System.Drawing.Point(236, 150)
        Me.TextBoxHidden.Name = "TextBoxHidden"
        Me.TextBoxHidden.Size = New System.Drawing.Size(93, 21)
        Me.TextBoxHidden.TabIndex = 17
        Me.TextBoxHidden.Text = ""
        Me.TextBoxHidden.Visible = False
        '
        'BTNdelQW
        '
        Me.BTNdelQW.Location = New System.Drawing.Point(239, 85)
        Me.BTNdelQW.Name = "BTNdelQW"
        Me.BTNdelQW.Size = New System.Drawing.Size(96, 21)
        Me.BTNdelQW.TabIndex = 16
        Me.BTNdelQW.Text = "删除区位"
        '
        'BTNaddQW
        '
        Me.BTNaddQW.Location = New System.Drawing.Point(239, 26)
        Me.BTNaddQW.Name = "BTNaddQW"
        Me.BTNaddQW.Size = New System.Drawing.Size(96, 22)
        Me.BTNaddQW.TabIndex = 14
        Me.BTNaddQW.Text = "添加区位.."
        '
        'BTNupdataQW
        '
        Me.BTNupdataQW.Location = New System.Drawing.Point(239, 56)
        Me.BTNupdataQW.Name = "BTNupdataQW"
        Me.BTNupdataQW.Size = New System.Drawing.Size(96, 21)
        Me.BTNupdataQW.TabIndex = 15
        Me.BTNupdataQW.Text = "修改区位名称.."
        '
        'TreeViewQW
        '
        Me.TreeViewQW.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeViewQW.HideSelection = False
        Me.TreeViewQW.ImageIndex = -1
        Me.TreeViewQW.Location = New System.Drawing.Point(8, 7)
        Me.TreeViewQW.Name = "TreeViewQW"
        Me.TreeViewQW.SelectedImageIndex = -1
        Me.TreeViewQW.Size = New System.Drawing.Size(216, 369)
        Me.TreeViewQW.TabIndex = 11
        '
        'XtraTabPage3
        '
        Me.XtraTabPage3.Controls.Add(Me.SimpleButtonDel)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButtonModify)
        Me.XtraTabPage3.Controls.Add(Me.SimpleButtonAdd)
        Me.XtraTabPage3.Controls.Add(Me.ListViewUser)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage3.Text = "用户管理"
        '
        'SimpleButtonDel
        '
        Me.SimpleButtonDel.Location = New System.Drawing.Point(256, 80)
        Me.SimpleButtonDel.Name = "SimpleButtonDel"
        Me.SimpleButtonDel.Size = New System.Drawing.Size(90, 22)
        Me.SimpleButtonDel.TabIndex = 12
        Me.SimpleButtonDel.Text = "删除用户"
        '
        'SimpleButtonModify
        '
        Me.SimpleButtonModify.Location = New System.Drawing.Point(256, 52)
        Me.SimpleButtonModify.Name = "SimpleButtonModify"
        Me.SimpleButtonModify.Size = New System.Drawing.Size(90, 22)
        Me.SimpleButtonModify.TabIndex = 11
        Me.SimpleButtonModify.Text = "修改.."
        '
        'SimpleButtonAdd
        '
        Me.SimpleButtonAdd.Location = New System.Drawing.Point(256, 24)
        Me.SimpleButtonAdd.Name = "SimpleButtonAdd"
        Me.SimpleButtonAdd.Size = New System.Drawing.Size(90, 22)
        Me.SimpleButtonAdd.TabIndex = 10
        Me.SimpleButtonAdd.Text = "添加用户.."
        '
        'ListViewUser
        '
        Me.ListViewUser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListViewUser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderName, Me.ColumnHeaderNote})
        Me.ListViewUser.Location = New System.Drawing.Point(8, 7)
        Me.ListViewUser.MultiSelect = False
        Me.ListViewUser.Name = "ListViewUser"
        Me.ListViewUser.Size = New System.Drawing.Size(240, 369)
        Me.ListViewUser.TabIndex = 3
        '
        'ColumnHeaderName
        '
        Me.ColumnHeaderName.Text = "用户名称"
        Me.ColumnHeaderName.Width = 160
        '
        'ColumnHeaderNote
        '
        Me.ColumnHeaderNote.Text = "备注"
        '
        'XtraTabPage4
        '
        Me.XtraTabPage4.Controls.Add(Me.Label2)
        Me.XtraTabPage4.Controls.Add(Me.Label1)
        Me.XtraTabPage4.Controls.Add(Me.SimpleButtonYear)
        Me.XtraTabPage4.Controls.Add(Me.TextEditYear)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage4.Text = "切换数据库"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 32)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "系统数据年份修改成功后，公益林管理系统将被关闭。数据库将在下次运行时切换到指定年份。"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "系统数据年份："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButtonYear
        '
        Me.SimpleButtonYear.Location = New System.Drawing.Point(232, 96)
        Me.SimpleButtonYear.Name = "SimpleButtonYear"
        Me.SimpleButtonYear.TabIndex = 1
        Me.SimpleButtonYear.Text = "确定"
        '
        'TextEditYear
        '
        Me.TextEditYear.EditValue = ""
        Me.TextEditYear.Location = New System.Drawing.Point(160, 96)
        Me.TextEditYear.Name = "TextEditYear"
        Me.TextEditYear.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEditYear.Properties.Appearance.Options.UseTextOptions = True
        Me.TextEditYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TextEditYear.Properties.MaxLength = 4
        Me.TextEditYear.Size = New System.Drawing.Size(56, 23)
        Me.TextEditYear.TabIndex = 0
        '
        'XtraTabPage5
        '
        Me.XtraTabPage5.Controls.Add(Me.Label27)
        Me.XtraTabPage5.Controls.Add(Me.GroupBox3)
        Me.XtraTabPage5.Controls.Add(Me.GroupBox2)
        Me.XtraTabPage5.Controls.Add(Me.GroupBox1)
        Me.XtraTabPage5.Controls.Add(Me.SimpleButtonSave)
        Me.XtraTabPage5.Name = "XtraTabPage5"
        Me.XtraTabPage5.PageVisible = False
        Me.XtraTabPage5.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage5.Text = "林地总面积"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 352)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(72, 16)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "单位：亩"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_YOU)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_SHU)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_GUANMU)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_GUANCONG)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_WEICHENG)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_YI)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.TextEditQT_MIAOPU)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 232)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "其他"
        '
        'Label16
        '
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Location = New System.Drawing.Point(19, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 16)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "有林地："
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_YOU
        '
        Me.TextEditQT_YOU.EditValue = ""
        Me.TextEditQT_YOU.Location = New System.Drawing.Point(88, 16)
        Me.TextEditQT_YOU.Name = "TextEditQT_YOU"
        Me.TextEditQT_YOU.Properties.AutoHeight = False
        Me.TextEditQT_YOU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_YOU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_YOU.Properties.MaxLength = 9
        Me.TextEditQT_YOU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_YOU.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(183, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 16)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "疏林地："
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_SHU
        '
        Me.TextEditQT_SHU.EditValue = ""
        Me.TextEditQT_SHU.Location = New System.Drawing.Point(248, 16)
        Me.TextEditQT_SHU.Name = "TextEditQT_SHU"
        Me.TextEditQT_SHU.Properties.AutoHeight = False
        Me.TextEditQT_SHU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_SHU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_SHU.Properties.MaxLength = 9
        Me.TextEditQT_SHU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_SHU.TabIndex = 6
        '
        'Label18
        '
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(11, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "灌木林地："
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_GUANMU
        '
        Me.TextEditQT_GUANMU.EditValue = ""
        Me.TextEditQT_GUANMU.Location = New System.Drawing.Point(88, 40)
        Me.TextEditQT_GUANMU.Name = "TextEditQT_GUANMU"
        Me.TextEditQT_GUANMU.Properties.AutoHeight = False
        Me.TextEditQT_GUANMU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_GUANMU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_GUANMU.Properties.MaxLength = 9
        Me.TextEditQT_GUANMU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_GUANMU.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(183, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 16)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "灌丛地："
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_GUANCONG
        '
        Me.TextEditQT_GUANCONG.EditValue = ""
        Me.TextEditQT_GUANCONG.Location = New System.Drawing.Point(248, 40)
        Me.TextEditQT_GUANCONG.Name = "TextEditQT_GUANCONG"
        Me.TextEditQT_GUANCONG.Properties.AutoHeight = False
        Me.TextEditQT_GUANCONG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_GUANCONG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_GUANCONG.Properties.MaxLength = 9
        Me.TextEditQT_GUANCONG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_GUANCONG.TabIndex = 10
        '
        'Label20
        '
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(11, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 16)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "未成林地："
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_WEICHENG
        '
        Me.TextEditQT_WEICHENG.EditValue = ""
        Me.TextEditQT_WEICHENG.Location = New System.Drawing.Point(88, 64)
        Me.TextEditQT_WEICHENG.Name = "TextEditQT_WEICHENG"
        Me.TextEditQT_WEICHENG.Properties.AutoHeight = False
        Me.TextEditQT_WEICHENG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_WEICHENG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_WEICHENG.Properties.MaxLength = 9
        Me.TextEditQT_WEICHENG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_WEICHENG.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(183, 64)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(64, 16)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "宜林地："
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_YI
        '
        Me.TextEditQT_YI.EditValue = ""
        Me.TextEditQT_YI.Location = New System.Drawing.Point(248, 64)
        Me.TextEditQT_YI.Name = "TextEditQT_YI"
        Me.TextEditQT_YI.Properties.AutoHeight = False
        Me.TextEditQT_YI.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_YI.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_YI.Properties.MaxLength = 9
        Me.TextEditQT_YI.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_YI.TabIndex = 14
        '
        'Label22
        '
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(19, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 15
        Me.Label22.Text = "苗圃地："
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditQT_MIAOPU
        '
        Me.TextEditQT_MIAOPU.EditValue = ""
        Me.TextEditQT_MIAOPU.Location = New System.Drawing.Point(88, 88)
        Me.TextEditQT_MIAOPU.Name = "TextEditQT_MIAOPU"
        Me.TextEditQT_MIAOPU.Properties.AutoHeight = False
        Me.TextEditQT_MIAOPU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditQT_MIAOPU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditQT_MIAOPU.Properties.MaxLength = 9
        Me.TextEditQT_MIAOPU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditQT_MIAOPU.TabIndex = 16
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_YOU)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_SHU)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_GUANMU)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_GUANCONG)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_WEICHENG)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_YI)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextEditJT_MIAOPU)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "集体"
        '
        'Label6
        '
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(19, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "有林地："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_YOU
        '
        Me.TextEditJT_YOU.EditValue = ""
        Me.TextEditJT_YOU.Location = New System.Drawing.Point(88, 16)
        Me.TextEditJT_YOU.Name = "TextEditJT_YOU"
        Me.TextEditJT_YOU.Properties.AutoHeight = False
        Me.TextEditJT_YOU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_YOU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_YOU.Properties.MaxLength = 9
        Me.TextEditJT_YOU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_YOU.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(183, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "疏林地："
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_SHU
        '
        Me.TextEditJT_SHU.EditValue = ""
        Me.TextEditJT_SHU.Location = New System.Drawing.Point(248, 16)
        Me.TextEditJT_SHU.Name = "TextEditJT_SHU"
        Me.TextEditJT_SHU.Properties.AutoHeight = False
        Me.TextEditJT_SHU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_SHU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_SHU.Properties.MaxLength = 9
        Me.TextEditJT_SHU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_SHU.TabIndex = 6
        '
        'Label11
        '
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(11, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 16)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "灌木林地："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_GUANMU
        '
        Me.TextEditJT_GUANMU.EditValue = ""
        Me.TextEditJT_GUANMU.Location = New System.Drawing.Point(88, 40)
        Me.TextEditJT_GUANMU.Name = "TextEditJT_GUANMU"
        Me.TextEditJT_GUANMU.Properties.AutoHeight = False
        Me.TextEditJT_GUANMU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_GUANMU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_GUANMU.Properties.MaxLength = 9
        Me.TextEditJT_GUANMU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_GUANMU.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label12.Location = New System.Drawing.Point(183, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 16)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "灌丛地："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_GUANCONG
        '
        Me.TextEditJT_GUANCONG.EditValue = ""
        Me.TextEditJT_GUANCONG.Location = New System.Drawing.Point(248, 40)
        Me.TextEditJT_GUANCONG.Name = "TextEditJT_GUANCONG"
        Me.TextEditJT_GUANCONG.Properties.AutoHeight = False
        Me.TextEditJT_GUANCONG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_GUANCONG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_GUANCONG.Properties.MaxLength = 9
        Me.TextEditJT_GUANCONG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_GUANCONG.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Location = New System.Drawing.Point(11, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 16)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "未成林地："
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_WEICHENG
        '
        Me.TextEditJT_WEICHENG.EditValue = ""
        Me.TextEditJT_WEICHENG.Location = New System.Drawing.Point(88, 64)
        Me.TextEditJT_WEICHENG.Name = "TextEditJT_WEICHENG"
        Me.TextEditJT_WEICHENG.Properties.AutoHeight = False
        Me.TextEditJT_WEICHENG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_WEICHENG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_WEICHENG.Properties.MaxLength = 9
        Me.TextEditJT_WEICHENG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_WEICHENG.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label14.Location = New System.Drawing.Point(183, 64)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(64, 16)
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "宜林地："
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_YI
        '
        Me.TextEditJT_YI.EditValue = ""
        Me.TextEditJT_YI.Location = New System.Drawing.Point(248, 64)
        Me.TextEditJT_YI.Name = "TextEditJT_YI"
        Me.TextEditJT_YI.Properties.AutoHeight = False
        Me.TextEditJT_YI.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_YI.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_YI.Properties.MaxLength = 9
        Me.TextEditJT_YI.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_YI.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(19, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 16)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "苗圃地："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditJT_MIAOPU
        '
        Me.TextEditJT_MIAOPU.EditValue = ""
        Me.TextEditJT_MIAOPU.Location = New System.Drawing.Point(88, 88)
        Me.TextEditJT_MIAOPU.Name = "TextEditJT_MIAOPU"
        Me.TextEditJT_MIAOPU.Properties.AutoHeight = False
        Me.TextEditJT_MIAOPU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditJT_MIAOPU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditJT_MIAOPU.Properties.MaxLength = 9
        Me.TextEditJT_MIAOPU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditJT_MIAOPU.TabIndex = 16
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelLDZMJ)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_YOU)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_SHU)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_GUANMU)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_GUANCONG)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_WEICHENG)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_YI)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TextEditGY_MIAOPU)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(336, 112)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "国有"
        '
        'LabelLDZMJ
        '
        Me.LabelLDZMJ.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelLDZMJ.Location = New System.Drawing.Point(19, 16)
        Me.LabelLDZMJ.Name = "LabelLDZMJ"
        Me.LabelLDZMJ.Size = New System.Drawing.Size(64, 16)
        Me.LabelLDZMJ.TabIndex = 0
        Me.LabelLDZMJ.Text = "有林地："
        Me.LabelLDZMJ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_YOU
        '
        Me.TextEditGY_YOU.EditValue = ""
        Me.TextEditGY_YOU.Location = New System.Drawing.Point(88, 16)
        Me.TextEditGY_YOU.Name = "TextEditGY_YOU"
        Me.TextEditGY_YOU.Properties.AutoHeight = False
        Me.TextEditGY_YOU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_YOU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_YOU.Properties.MaxLength = 9
        Me.TextEditGY_YOU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_YOU.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label3.Location = New System.Drawing.Point(183, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "疏林地："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_SHU
        '
        Me.TextEditGY_SHU.EditValue = ""
        Me.TextEditGY_SHU.Location = New System.Drawing.Point(248, 16)
        Me.TextEditGY_SHU.Name = "TextEditGY_SHU"
        Me.TextEditGY_SHU.Properties.AutoHeight = False
        Me.TextEditGY_SHU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_SHU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_SHU.Properties.MaxLength = 9
        Me.TextEditGY_SHU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_SHU.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(11, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "灌木林地："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_GUANMU
        '
        Me.TextEditGY_GUANMU.EditValue = ""
        Me.TextEditGY_GUANMU.Location = New System.Drawing.Point(88, 40)
        Me.TextEditGY_GUANMU.Name = "TextEditGY_GUANMU"
        Me.TextEditGY_GUANMU.Properties.AutoHeight = False
        Me.TextEditGY_GUANMU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_GUANMU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_GUANMU.Properties.MaxLength = 9
        Me.TextEditGY_GUANMU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_GUANMU.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(183, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "灌丛地："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_GUANCONG
        '
        Me.TextEditGY_GUANCONG.EditValue = ""
        Me.TextEditGY_GUANCONG.Location = New System.Drawing.Point(248, 40)
        Me.TextEditGY_GUANCONG.Name = "TextEditGY_GUANCONG"
        Me.TextEditGY_GUANCONG.Properties.AutoHeight = False
        Me.TextEditGY_GUANCONG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_GUANCONG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_GUANCONG.Properties.MaxLength = 9
        Me.TextEditGY_GUANCONG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_GUANCONG.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(11, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 16)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "未成林地："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_WEICHENG
        '
        Me.TextEditGY_WEICHENG.EditValue = ""
        Me.TextEditGY_WEICHENG.Location = New System.Drawing.Point(88, 64)
        Me.TextEditGY_WEICHENG.Name = "TextEditGY_WEICHENG"
        Me.TextEditGY_WEICHENG.Properties.AutoHeight = False
        Me.TextEditGY_WEICHENG.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_WEICHENG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_WEICHENG.Properties.MaxLength = 9
        Me.TextEditGY_WEICHENG.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_WEICHENG.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(183, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "宜林地："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_YI
        '
        Me.TextEditGY_YI.EditValue = ""
        Me.TextEditGY_YI.Location = New System.Drawing.Point(248, 64)
        Me.TextEditGY_YI.Name = "TextEditGY_YI"
        Me.TextEditGY_YI.Properties.AutoHeight = False
        Me.TextEditGY_YI.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_YI.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_YI.Properties.MaxLength = 9
        Me.TextEditGY_YI.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_YI.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(19, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "苗圃地："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextEditGY_MIAOPU
        '
        Me.TextEditGY_MIAOPU.EditValue = ""
        Me.TextEditGY_MIAOPU.Location = New System.Drawing.Point(88, 88)
        Me.TextEditGY_MIAOPU.Name = "TextEditGY_MIAOPU"
        Me.TextEditGY_MIAOPU.Properties.AutoHeight = False
        Me.TextEditGY_MIAOPU.Properties.Mask.EditMask = "#,###,##0.00"
        Me.TextEditGY_MIAOPU.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEditGY_MIAOPU.Properties.MaxLength = 9
        Me.TextEditGY_MIAOPU.Size = New System.Drawing.Size(80, 20)
        Me.TextEditGY_MIAOPU.TabIndex = 16
        '
        'SimpleButtonSave
        '
        Me.SimpleButtonSave.Location = New System.Drawing.Point(272, 352)
        Me.SimpleButtonSave.Name = "SimpleButtonSave"
        Me.SimpleButtonSave.TabIndex = 4
        Me.SimpleButtonSave.Text = "保存"
        '
        'XtraTabPage6
        '
        Me.XtraTabPage6.Controls.Add(Me.GroupBox7)
        Me.XtraTabPage6.Controls.Add(Me.GroupBox6)
        Me.XtraTabPage6.Controls.Add(Me.GroupBox5)
        Me.XtraTabPage6.Controls.Add(Me.GroupBox4)
        Me.XtraTabPage6.Name = "XtraTabPage6"
        Me.XtraTabPage6.Size = New System.Drawing.Size(351, 381)
        Me.XtraTabPage6.Text = "选项"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.SimpleButtonUrl)
        Me.GroupBox7.Controls.Add(Me.TextEditUpdateUrl)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 304)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(336, 72)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "自动更新地址"
        Me.GroupBox7.Visible = False
        '
        'SimpleButtonUrl
        '
        Me.SimpleButtonUrl.Location = New System.Drawing.Point(272, 46)
        Me.SimpleButtonUrl.Name = "SimpleButtonUrl"
        Me.SimpleButtonUrl.Size = New System.Drawing.Size(56, 22)
        Me.SimpleButtonUrl.TabIndex = 8
        Me.SimpleButtonUrl.Text = "确定"
        '
        'TextEditUpdateUrl
        '
        Me.TextEditUpdateUrl.EditValue = ""
        Me.TextEditUpdateUrl.Location = New System.Drawing.Point(8, 19)
        Me.TextEditUpdateUrl.Name = "TextEditUpdateUrl"
        Me.TextEditUpdateUrl.Size = New System.Drawing.Size(320, 23)
        Me.TextEditUpdateUrl.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.SimpleButtonOpenLog)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(336, 48)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "小班数据变更日志"
        '
        'SimpleButtonOpenLog
        '
        Me.SimpleButtonOpenLog.Location = New System.Drawing.Point(144, 16)
        Me.SimpleButtonOpenLog.Name = "SimpleButtonOpenLog"
        Me.SimpleButtonOpenLog.Size = New System.Drawing.Size(96, 22)
        Me.SimpleButtonOpenLog.TabIndex = 440
        Me.SimpleButtonOpenLog.Text = "查看日志文件"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.SimpleButtonCompressSet)
        Me.GroupBox5.Controls.Add(Me.ComboBoxEditCompress)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 176)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(336, 64)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "上报数据压缩比"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 24)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(200, 32)
        Me.Label26.TabIndex = 440
        Me.Label26.Text = "注：压缩比越大，生成上报数据文件越小，但压缩时间较长。"
        '
        'SimpleButtonCompressSet
        '
        Me.SimpleButtonCompressSet.Location = New System.Drawing.Point(272, 24)
        Me.SimpleButtonCompressSet.Name = "SimpleButtonCompressSet"
        Me.SimpleButtonCompressSet.Size = New System.Drawing.Size(56, 22)
        Me.SimpleButtonCompressSet.TabIndex = 439
        Me.SimpleButtonCompressSet.Text = "确定"
        '
        'ComboBoxEditCompress
        '
        Me.ComboBoxEditCompress.EditValue = ""
        Me.ComboBoxEditCompress.EnterMoveNextControl = True
        Me.ComboBoxEditCompress.Location = New System.Drawing.Point(216, 24)
        Me.ComboBoxEditCompress.Name = "ComboBoxEditCompress"
        Me.ComboBoxEditCompress.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditCompress.Properties.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.ComboBoxEditCompress.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditCompress.Size = New System.Drawing.Size(48, 23)
        Me.ComboBoxEditCompress.TabIndex = 434
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtTJ)
        Me.GroupBox4.Controls.Add(Me.BtnDel)
        Me.GroupBox4.Controls.Add(Me.BtnUpdate)
        Me.GroupBox4.Controls.Add(Me.BtnADD)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.ListBoxYY)
        Me.GroupBox4.Controls.Add(Me.CobWH)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(336, 160)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "字段维护"
        '
        'TxtTJ
        '
        Me.TxtTJ.EditValue = ""
        Me.TxtTJ.EnterMoveNextControl = True
        Me.TxtTJ.ImeMode = System.Windows.Forms.ImeMode.On
        Me.TxtTJ.Location = New System.Drawing.Point(88, 96)
        Me.TxtTJ.Name = "TxtTJ"
        Me.TxtTJ.Properties.MaxLength = 20
        Me.TxtTJ.Size = New System.Drawing.Size(224, 23)
        Me.TxtTJ.TabIndex = 441
        '
        'BtnDel
        '
        Me.BtnDel.Location = New System.Drawing.Point(240, 128)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(56, 22)
        Me.BtnDel.TabIndex = 440
        Me.BtnDel.Text = "删除"
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Location = New System.Drawing.Point(176, 128)
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(56, 22)
        Me.BtnUpdate.TabIndex = 439
        Me.BtnUpdate.Text = "修改"
        '
        'BtnADD
        '
        Me.BtnADD.Location = New System.Drawing.Point(112, 128)
        Me.BtnADD.Name = "BtnADD"
        Me.BtnADD.Size = New System.Drawing.Size(56, 22)
        Me.BtnADD.TabIndex = 438
        Me.BtnADD.Text = "添加"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(16, 96)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 23)
        Me.Label25.TabIndex = 436
        Me.Label25.Text = "添加项"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(16, 48)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 23)
        Me.Label24.TabIndex = 435
        Me.Label24.Text = "已有项"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ListBoxYY
        '
        Me.ListBoxYY.ItemHeight = 12
        Me.ListBoxYY.Location = New System.Drawing.Point(88, 48)
        Me.ListBoxYY.Name = "ListBoxYY"
        Me.ListBoxYY.Size = New System.Drawing.Size(224, 40)
        Me.ListBoxYY.TabIndex = 434
        '
        'CobWH
        '
        Me.CobWH.EditValue = ""
        Me.CobWH.EnterMoveNextControl = True
        Me.CobWH.Location = New System.Drawing.Point(88, 16)
        Me.CobWH.Name = "CobWH"
        Me.CobWH.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CobWH.Properties.Items.AddRange(New Object() {"", "村民组", "树种组成"})
        Me.CobWH.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CobWH.Size = New System.Drawing.Size(224, 23)
        Me.CobWH.TabIndex = 433
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(16, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(64, 23)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "维护字段"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(260, 423)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(96, 22)
        Me.SimpleButton1.TabIndex = 6
        Me.SimpleButton1.Text = "关闭窗口"
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList3
        '
        Me.ImageList3.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFileDialogImp
        '
        Me.OpenFileDialogImp.Filter = "(*.xls)|*.xls"
        '
        'FormSysMange
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(365, 450)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.TabControlCnfg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSysMange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统维护"
        CType(Me.TabControlCnfg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlCnfg.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage4.ResumeLayout(False)
        CType(Me.TextEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.TextEditQT_YOU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_SHU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_GUANMU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_YI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditQT_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.TextEditJT_YOU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_SHU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_GUANMU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_YI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditJT_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TextEditGY_YOU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_SHU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_GUANMU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_GUANCONG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_WEICHENG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_YI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditGY_MIAOPU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.TextEditUpdateUrl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.ComboBoxEditCompress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.TxtTJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CobWH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
