Partial Class FormGYLDataCope
    Inherits FormDataEdit

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl
        Me.BTN_DingDianLR = New DevExpress.XtraEditors.SimpleButton
        Me.btn_colse = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.FarmerCompensationEntryButton = New DevExpress.XtraEditors.SimpleButton
        Me.ForestGuardFundEntryButton = New DevExpress.XtraEditors.SimpleButton
        Me.TendingReplantingFundEntryButton = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.ComboBoxEdit21 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TextEdit52 = New DevExpress.XtraEditors.TextEdit
        Me.Label141 = New System.Windows.Forms.Label
        Me.ComboBoxEdit20 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label140 = New System.Windows.Forms.Label
        Me.btnList = New DevExpress.XtraEditors.SimpleButton
        Me.btn_savexb = New DevExpress.XtraEditors.SimpleButton
        Me.Label72 = New System.Windows.Forms.Label
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit
        Me.Label73 = New System.Windows.Forms.Label
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit
        Me.Label74 = New System.Windows.Forms.Label
        Me.ComboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label75 = New System.Windows.Forms.Label
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit
        Me.Label76 = New System.Windows.Forms.Label
        Me.ComboBoxEdit2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit3 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.ComboBoxEdit4 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.ComboBoxEdit5 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label82 = New System.Windows.Forms.Label
        Me.TextEdit11 = New DevExpress.XtraEditors.TextEdit
        Me.Label83 = New System.Windows.Forms.Label
        Me.TextEdit12 = New DevExpress.XtraEditors.TextEdit
        Me.Label84 = New System.Windows.Forms.Label
        Me.ComboBoxEdit6 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label85 = New System.Windows.Forms.Label
        Me.ComboBoxEdit7 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label86 = New System.Windows.Forms.Label
        Me.TextEdit13 = New DevExpress.XtraEditors.TextEdit
        Me.ComboBoxEdit8 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label87 = New System.Windows.Forms.Label
        Me.TextEdit14 = New DevExpress.XtraEditors.TextEdit
        Me.Label88 = New System.Windows.Forms.Label
        Me.ComboBoxEdit9 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label89 = New System.Windows.Forms.Label
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.ComboBoxEdit10 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label92 = New System.Windows.Forms.Label
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.TextEdit17 = New DevExpress.XtraEditors.TextEdit
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.ComboBoxEdit11 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit12 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit13 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit14 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit15 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit
        Me.ComboBoxEdit16 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label106 = New System.Windows.Forms.Label
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.btnlist_nh = New DevExpress.XtraEditors.SimpleButton
        Me.btnsave_nh = New DevExpress.XtraEditors.SimpleButton
        Me.TextEdit29 = New DevExpress.XtraEditors.TextEdit
        Me.Label114 = New System.Windows.Forms.Label
        Me.TextEdit30 = New DevExpress.XtraEditors.TextEdit
        Me.Label115 = New System.Windows.Forms.Label
        Me.TextEdit22 = New DevExpress.XtraEditors.TextEdit
        Me.Label107 = New System.Windows.Forms.Label
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit
        Me.Label108 = New System.Windows.Forms.Label
        Me.TextEdit24 = New DevExpress.XtraEditors.TextEdit
        Me.Label109 = New System.Windows.Forms.Label
        Me.TextEdit25 = New DevExpress.XtraEditors.TextEdit
        Me.Label110 = New System.Windows.Forms.Label
        Me.TextEdit26 = New DevExpress.XtraEditors.TextEdit
        Me.Label111 = New System.Windows.Forms.Label
        Me.TextEdit27 = New DevExpress.XtraEditors.TextEdit
        Me.Label112 = New System.Windows.Forms.Label
        Me.TextEdit28 = New DevExpress.XtraEditors.TextEdit
        Me.Label113 = New System.Windows.Forms.Label
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.btnlist_hly = New DevExpress.XtraEditors.SimpleButton
        Me.btnsave_hly = New DevExpress.XtraEditors.SimpleButton
        Me.TextEdit31 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit32 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit33 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit34 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit35 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit36 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit37 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit38 = New DevExpress.XtraEditors.TextEdit
        Me.Label116 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label121 = New System.Windows.Forms.Label
        Me.Label122 = New System.Windows.Forms.Label
        Me.Label123 = New System.Windows.Forms.Label
        Me.TextEdit39 = New DevExpress.XtraEditors.TextEdit
        Me.Label124 = New System.Windows.Forms.Label
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage
        Me.btnlist_fubz = New DevExpress.XtraEditors.SimpleButton
        Me.btnsave_fybz = New DevExpress.XtraEditors.SimpleButton
        Me.ComboBoxEdit17 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TextEdit40 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit41 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit42 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit43 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit45 = New DevExpress.XtraEditors.TextEdit
        Me.Label125 = New System.Windows.Forms.Label
        Me.Label126 = New System.Windows.Forms.Label
        Me.Label127 = New System.Windows.Forms.Label
        Me.Label128 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label131 = New System.Windows.Forms.Label
        Me.XtraTabPage5 = New DevExpress.XtraTab.XtraTabPage
        Me.btnlist_gggl = New DevExpress.XtraEditors.SimpleButton
        Me.btnsave_gggl = New DevExpress.XtraEditors.SimpleButton
        Me.TextEdit46 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit47 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit48 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit49 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit50 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit51 = New DevExpress.XtraEditors.TextEdit
        Me.Label132 = New System.Windows.Forms.Label
        Me.Label133 = New System.Windows.Forms.Label
        Me.Label134 = New System.Windows.Forms.Label
        Me.Label135 = New System.Windows.Forms.Label
        Me.Label136 = New System.Windows.Forms.Label
        Me.Label137 = New System.Windows.Forms.Label
        Me.Label138 = New System.Windows.Forms.Label
        Me.Label139 = New System.Windows.Forms.Label
        Me.ComboBoxEdit18 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.ComboBoxEdit19 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label143 = New System.Windows.Forms.Label
        Me.TextEdit53 = New DevExpress.XtraEditors.TextEdit
        Me.VillageLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.TownshipLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UnitNameLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.GYLXBMX_LBH = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_AJCS = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.GYLXBMX_DJXBH = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_EJLZ = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_BGYY = New DevExpress.XtraEditors.TextEdit
        Me.Label38 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZH = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label37 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZLZS = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_MMZS = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_PJXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label36 = New System.Windows.Forms.Label
        Me.GYLXBMX_LCJG = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_SZJG = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.GYLXBMX_YSSZ = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.GYLXBMX_QY = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label29 = New System.Windows.Forms.Label
        Me.GYLXBMX_YBD = New DevExpress.XtraEditors.TextEdit
        Me.Label28 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZBGD = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.GYLXBMX_PW = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label26 = New System.Windows.Forms.Label
        Me.GYLXBMX_PX = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label25 = New System.Windows.Forms.Label
        Me.GYLXBMX_PD = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_GHXS = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label24 = New System.Windows.Forms.Label
        Me.GYLXBMX_LQZH = New DevExpress.XtraEditors.TextEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.GYLXBMX_LMQS = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.GYLXBMX_JDSH = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.GYLXBMX_JYXS = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.GYLXBMX_MMXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.GYLXBMX_XBMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GYLXBMX_STQWFL = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_SSFQ = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_GYLQS = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_GYLDL = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_GYLLX = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GYLXBMX_SDXBH = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_XDM = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_CMZ = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GYLXBMX_PJSG = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_LZ = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.NHBCZJ_SFJE = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.NHBCZJ_BFJE = New DevExpress.XtraEditors.TextEdit
        Me.Label21 = New System.Windows.Forms.Label
        Me.NHBCZJ_YSJE = New DevExpress.XtraEditors.TextEdit
        Me.Label41 = New System.Windows.Forms.Label
        Me.NHBCZJ_FHMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label42 = New System.Windows.Forms.Label
        Me.NHBCZJ_SZXBH = New DevExpress.XtraEditors.TextEdit
        Me.Label43 = New System.Windows.Forms.Label
        Me.NHBCZJ_XBGS = New DevExpress.XtraEditors.TextEdit
        Me.Label44 = New System.Windows.Forms.Label
        Me.NHBCZJ_NHXM = New DevExpress.XtraEditors.TextEdit
        Me.Label45 = New System.Windows.Forms.Label
        Me.GYLHLYJF_ZRQH = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_GHDJXBH = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_HLMJ = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_BFJE = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_JCJE = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_SFGZ = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_QTFSJE = New DevExpress.XtraEditors.TextEdit
        Me.GYLHLYJF_HLYXM = New DevExpress.XtraEditors.TextEdit
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.GYLHLYJF_HLGZ = New DevExpress.XtraEditors.TextEdit
        Me.Label54 = New System.Windows.Forms.Label
        Me.GYLFYBZ_LX = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLFYBZ_MJ = New DevExpress.XtraEditors.TextEdit
        Me.GYLFYBZ_GYLXBH = New DevExpress.XtraEditors.TextEdit
        Me.GYLFYBZ_DJ = New DevExpress.XtraEditors.TextEdit
        Me.GYLFYBZ_BFJE = New DevExpress.XtraEditors.TextEdit
        Me.GYLFYBZ_SFJE = New DevExpress.XtraEditors.TextEdit
        Me.GYLFYBZ_YSJE = New DevExpress.XtraEditors.TextEdit
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.GYLGGGLZC_SJZC = New DevExpress.XtraEditors.TextEdit
        Me.GYLGGGLZC_SJTZ = New DevExpress.XtraEditors.TextEdit
        Me.GYLGGGLZC_DW = New DevExpress.XtraEditors.TextEdit
        Me.GYLGGGLZC_ZJYS = New DevExpress.XtraEditors.TextEdit
        Me.GYLGGGLZC_SL = New DevExpress.XtraEditors.TextEdit
        Me.GYLGGGLZC_GGZB = New DevExpress.XtraEditors.TextEdit
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.GYLGGGLZC_XMLB = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLGGGLZC_GCMC = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.ComboBoxEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit52.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit13.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit14.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit15.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit20.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit21.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit16.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.TextEdit29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit30.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit23.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit24.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit25.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit26.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit27.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit28.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.TextEdit31.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit32.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit33.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit34.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit35.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit36.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit37.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit38.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(Me.ComboBoxEdit17.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit40.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit41.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit42.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit43.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit44.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit45.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage5.SuspendLayout()
        CType(Me.TextEdit46.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit47.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit48.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit49.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit50.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit51.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit18.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEdit19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TextEdit53.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TownshipLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_AJCS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DJXBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_EJLZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_BGYY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZLZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_MMZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LCJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_YSSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_QY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GHXS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LQZH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LMQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_JYXS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQWFL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SSFQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GYLQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GYLDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GYLLX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SDXBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XDM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_CMZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_SFJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_BFJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_YSJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_FHMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_SZXBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_XBGS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NHBCZJ_NHXM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_ZRQH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_GHDJXBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_HLMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_BFJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_JCJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_SFGZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_QTFSJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_HLYXM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLHLYJF_HLGZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_LX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_MJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_GYLXBH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_DJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_BFJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_SFJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLFYBZ_YSJE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_SJZC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_SJTZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_DW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_ZJYS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_SL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_GGZB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_XMLB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLGGGLZC_GCMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.BTN_DingDianLR)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btn_colse)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SimpleButton1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.FarmerCompensationEntryButton)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.ForestGuardFundEntryButton)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.TendingReplantingFundEntryButton)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.SimpleButton3)
        Me.SplitContainerControl1.Panel1.Text = "SplitContainerControl1_Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "SplitContainerControl1_Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(906, 556)
        Me.SplitContainerControl1.SplitterPosition = 182
        Me.SplitContainerControl1.TabIndex = 0
        Me.SplitContainerControl1.Text = "SplitContainerControl1"
        '
        'BTN_DingDianLR
        '
        Me.BTN_DingDianLR.Location = New System.Drawing.Point(8, 360)
        Me.BTN_DingDianLR.Name = "BTN_DingDianLR"
        Me.BTN_DingDianLR.Size = New System.Drawing.Size(150, 23)
        Me.BTN_DingDianLR.TabIndex = 62
        Me.BTN_DingDianLR.Text = "定点监测数据录入"
        '
        'btn_colse
        '
        Me.btn_colse.Location = New System.Drawing.Point(46, 448)
        Me.btn_colse.Name = "btn_colse"
        Me.btn_colse.TabIndex = 61
        Me.btn_colse.Text = "关闭"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(8, 112)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(150, 23)
        Me.SimpleButton1.TabIndex = 0
        Me.SimpleButton1.Text = "小班数据录入"
        '
        'FarmerCompensationEntryButton
        '
        Me.FarmerCompensationEntryButton.Location = New System.Drawing.Point(8, 161)
        Me.FarmerCompensationEntryButton.Name = "GYLXBMX_NHBCZJLR"
        Me.FarmerCompensationEntryButton.Size = New System.Drawing.Size(150, 23)
        Me.FarmerCompensationEntryButton.TabIndex = 55
        Me.FarmerCompensationEntryButton.Text = "农户补偿资金录入"
        '
        'ForestGuardFundEntryButton
        '
        Me.ForestGuardFundEntryButton.Location = New System.Drawing.Point(8, 210)
        Me.ForestGuardFundEntryButton.Name = "GYLXBMX_HLYJFLR"
        Me.ForestGuardFundEntryButton.Size = New System.Drawing.Size(150, 23)
        Me.ForestGuardFundEntryButton.TabIndex = 56
        Me.ForestGuardFundEntryButton.Text = "护林员经费录入"
        '
        'TendingReplantingFundEntryButton
        '
        Me.TendingReplantingFundEntryButton.Location = New System.Drawing.Point(8, 259)
        Me.TendingReplantingFundEntryButton.Name = "GYLXBMX_FYBZJFLR"
        Me.TendingReplantingFundEntryButton.Size = New System.Drawing.Size(150, 23)
        Me.TendingReplantingFundEntryButton.TabIndex = 57
        Me.TendingReplantingFundEntryButton.Text = "抚育补植经费录入"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(8, 308)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(150, 23)
        Me.SimpleButton3.TabIndex = 58
        Me.SimpleButton3.Text = "公共管理支出项目录入"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage3)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage4)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage5)
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 56)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(712, 496)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3, Me.XtraTabPage4, Me.XtraTabPage5})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit21)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit52)
        Me.XtraTabPage1.Controls.Add(Me.Label141)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit20)
        Me.XtraTabPage1.Controls.Add(Me.Label140)
        Me.XtraTabPage1.Controls.Add(Me.btnList)
        Me.XtraTabPage1.Controls.Add(Me.btn_savexb)
        Me.XtraTabPage1.Controls.Add(Me.Label72)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit3)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit4)
        Me.XtraTabPage1.Controls.Add(Me.Label73)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit6)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit7)
        Me.XtraTabPage1.Controls.Add(Me.Label74)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit1)
        Me.XtraTabPage1.Controls.Add(Me.Label75)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit8)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit9)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit10)
        Me.XtraTabPage1.Controls.Add(Me.Label76)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit2)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit3)
        Me.XtraTabPage1.Controls.Add(Me.Label77)
        Me.XtraTabPage1.Controls.Add(Me.Label78)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit4)
        Me.XtraTabPage1.Controls.Add(Me.Label79)
        Me.XtraTabPage1.Controls.Add(Me.Label80)
        Me.XtraTabPage1.Controls.Add(Me.Label81)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit5)
        Me.XtraTabPage1.Controls.Add(Me.Label82)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit11)
        Me.XtraTabPage1.Controls.Add(Me.Label83)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit12)
        Me.XtraTabPage1.Controls.Add(Me.Label84)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit6)
        Me.XtraTabPage1.Controls.Add(Me.Label85)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit7)
        Me.XtraTabPage1.Controls.Add(Me.Label86)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit13)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit8)
        Me.XtraTabPage1.Controls.Add(Me.Label87)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit14)
        Me.XtraTabPage1.Controls.Add(Me.Label88)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit9)
        Me.XtraTabPage1.Controls.Add(Me.Label89)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit15)
        Me.XtraTabPage1.Controls.Add(Me.Label90)
        Me.XtraTabPage1.Controls.Add(Me.Label91)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit10)
        Me.XtraTabPage1.Controls.Add(Me.Label92)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit16)
        Me.XtraTabPage1.Controls.Add(Me.Label93)
        Me.XtraTabPage1.Controls.Add(Me.Label94)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit17)
        Me.XtraTabPage1.Controls.Add(Me.Label95)
        Me.XtraTabPage1.Controls.Add(Me.Label96)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit11)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit12)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit13)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit14)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit15)
        Me.XtraTabPage1.Controls.Add(Me.Label97)
        Me.XtraTabPage1.Controls.Add(Me.Label98)
        Me.XtraTabPage1.Controls.Add(Me.Label99)
        Me.XtraTabPage1.Controls.Add(Me.Label100)
        Me.XtraTabPage1.Controls.Add(Me.Label101)
        Me.XtraTabPage1.Controls.Add(Me.Label102)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit18)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit19)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit20)
        Me.XtraTabPage1.Controls.Add(Me.Label103)
        Me.XtraTabPage1.Controls.Add(Me.Label104)
        Me.XtraTabPage1.Controls.Add(Me.Label105)
        Me.XtraTabPage1.Controls.Add(Me.TextEdit21)
        Me.XtraTabPage1.Controls.Add(Me.ComboBoxEdit16)
        Me.XtraTabPage1.Controls.Add(Me.Label106)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(708, 470)
        Me.XtraTabPage1.Text = "小班数据录入"
        '
        'ComboBoxEdit21
        '
        Me.ComboBoxEdit21.EditValue = ""
        Me.ComboBoxEdit21.Location = New System.Drawing.Point(521, 48)
        Me.ComboBoxEdit21.Name = "ComboBoxEdit21"
        Me.ComboBoxEdit21.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit21.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxEdit21.TabIndex = 168
        '
        'TextEdit52
        '
        Me.TextEdit52.EditValue = ""
        Me.TextEdit52.Location = New System.Drawing.Point(304, 170)
        Me.TextEdit52.Name = "TextEdit52"
        Me.TextEdit52.Size = New System.Drawing.Size(351, 21)
        Me.TextEdit52.TabIndex = 167
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(240, 172)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 16)
        Me.Label141.TabIndex = 166
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit20
        '
        Me.ComboBoxEdit20.EditValue = ""
        Me.ComboBoxEdit20.Location = New System.Drawing.Point(90, 168)
        Me.ComboBoxEdit20.Name = "ComboBoxEdit20"
        Me.ComboBoxEdit20.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit20.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxEdit20.TabIndex = 165
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(21, 172)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(64, 16)
        Me.Label140.TabIndex = 164
        Me.Label140.Text = "区位名称"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnList
        '
        Me.btnList.Location = New System.Drawing.Point(472, 413)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(72, 23)
        Me.btnList.TabIndex = 163
        Me.btnList.Text = "列表"
        '
        'btn_savexb
        '
        Me.btn_savexb.Location = New System.Drawing.Point(552, 413)
        Me.btn_savexb.Name = "btn_savexb"
        Me.btn_savexb.TabIndex = 162
        Me.btn_savexb.Text = "保存"
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(21, 22)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 16)
        Me.Label72.TabIndex = 161
        Me.Label72.Text = "林班号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit3
        '
        Me.TextEdit3.EditValue = ""
        Me.TextEdit3.Location = New System.Drawing.Point(91, 20)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(134, 21)
        Me.TextEdit3.TabIndex = 160
        '
        'TextEdit4
        '
        Me.TextEdit4.EditValue = ""
        Me.TextEdit4.Location = New System.Drawing.Point(146, 378)
        Me.TextEdit4.Name = "TextEdit4"
        Me.TextEdit4.Size = New System.Drawing.Size(77, 21)
        Me.TextEdit4.TabIndex = 140
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label73.Location = New System.Drawing.Point(21, 378)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(125, 16)
        Me.Label73.TabIndex = 159
        Me.Label73.Text = "发生林政案件次数"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit6
        '
        Me.TextEdit6.EditValue = ""
        Me.TextEdit6.Location = New System.Drawing.Point(90, 260)
        Me.TextEdit6.Name = "TextEdit6"
        Me.TextEdit6.Size = New System.Drawing.Size(135, 21)
        Me.TextEdit6.TabIndex = 122
        '
        'TextEdit7
        '
        Me.TextEdit7.EditValue = ""
        Me.TextEdit7.Location = New System.Drawing.Point(305, 378)
        Me.TextEdit7.Name = "TextEdit7"
        Me.TextEdit7.Size = New System.Drawing.Size(351, 21)
        Me.TextEdit7.TabIndex = 143
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label74.Location = New System.Drawing.Point(238, 378)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(72, 16)
        Me.Label74.TabIndex = 158
        Me.Label74.Text = "变更原因"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxEdit1
        '
        Me.ComboBoxEdit1.EditValue = ""
        Me.ComboBoxEdit1.Location = New System.Drawing.Point(521, 349)
        Me.ComboBoxEdit1.Name = "ComboBoxEdit1"
        Me.ComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEdit1.Properties.Items.AddRange(New Object() {"", "病虫害", "火灾", "其他自然灾害"})
        Me.ComboBoxEdit1.Size = New System.Drawing.Size(135, 21)
        Me.ComboBoxEdit1.TabIndex = 139
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label75.Location = New System.Drawing.Point(457, 349)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(64, 16)
        Me.Label75.TabIndex = 157
        Me.Label75.Text = "灾害"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextEdit8
        '
        Me.TextEdit8.EditValue = ""
        Me.TextEdit8.Location = New System.Drawing.Point(304, 349)
        Me.TextEdit8.Name = "TextEdit8"
        Me.TextEdit8.Size = New System.Drawing.Size(135, 21)
        Me.TextEdit8.TabIndex = 137
        '
        'TextEdit9
        '
        Me.TextEdit9.EditValue = ""
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
