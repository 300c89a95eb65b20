<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormGYLEdit
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_NF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GYLXBMX_STQWMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GYLXBMX_SSFQ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_STQW As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_STQWMS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_SZJG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_QY As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_LZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_DL As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_PX As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_PD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_PW As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_XDM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_LZU As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_YSSZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_LMQS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_TDQS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_LQZH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_LB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_ZLZS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_MMZS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_PJXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_YBD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_ZBGD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_JDSH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_MMXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_XBMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_XB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_ZU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_PJSG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents BTNSAVE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNCLOSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_QSZMC As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GYLXBMX_BHDJ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_DWXZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_LL As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_GHXS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label87 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.GYLXBMX_NF = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.BTNCLOSE = New DevExpress.XtraEditors.SimpleButton
        Me.BTNSAVE = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.GYLXBMX_LL = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.GYLXBMX_QSZMC = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_BHDJ = New DevExpress.XtraEditors.LookUpEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GYLXBMX_STQWMC = New DevExpress.XtraEditors.ComboBoxEdit
        Me.GYLXBMX_SSFQ = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_STQW = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_STQWMS = New DevExpress.XtraEditors.TextEdit
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label140 = New System.Windows.Forms.Label
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.GYLXBMX_SZJG = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_QY = New DevExpress.XtraEditors.LookUpEdit
        Me.Label82 = New System.Windows.Forms.Label
        Me.GYLXBMX_LZ = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_DL = New DevExpress.XtraEditors.LookUpEdit
        Me.Label101 = New System.Windows.Forms.Label
        Me.Label102 = New System.Windows.Forms.Label
        Me.GYLXBMX_PX = New DevExpress.XtraEditors.LookUpEdit
        Me.Label86 = New System.Windows.Forms.Label
        Me.GYLXBMX_PD = New DevExpress.XtraEditors.TextEdit
        Me.Label99 = New System.Windows.Forms.Label
        Me.GYLXBMX_PW = New DevExpress.XtraEditors.LookUpEdit
        Me.Label85 = New System.Windows.Forms.Label
        Me.GYLXBMX_XDM = New DevExpress.XtraEditors.TextEdit
        Me.Label104 = New System.Windows.Forms.Label
        Me.GYLXBMX_LZU = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_YSSZ = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_GHXS = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_LMQS = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_DWXZ = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_TDQS = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_LQZH = New DevExpress.XtraEditors.TextEdit
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.GYLXBMX_LB = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_ZLZS = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_MMZS = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_PJXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label77 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.GYLXBMX_YBD = New DevExpress.XtraEditors.TextEdit
        Me.Label83 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZBGD = New DevExpress.XtraEditors.TextEdit
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.GYLXBMX_JDSH = New DevExpress.XtraEditors.TextEdit
        Me.Label90 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.GYLXBMX_MMXJ = New DevExpress.XtraEditors.TextEdit
        Me.Label93 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.GYLXBMX_XBMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label95 = New System.Windows.Forms.Label
        Me.Label96 = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.GYLXBMX_XB = New DevExpress.XtraEditors.TextEdit
        Me.GYLXBMX_ZU = New DevExpress.XtraEditors.TextEdit
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label105 = New System.Windows.Forms.Label
        Me.GYLXBMX_PJSG = New DevExpress.XtraEditors.TextEdit
        Me.Label106 = New System.Windows.Forms.Label
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GYLXBMX_LL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_QSZMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_BHDJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SSFQ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_STQWMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_QY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PW.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XDM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LZU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_YSSZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GHXS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LMQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWXZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_TDQS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LQZH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZLZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_MMZS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridBand3
        '
        Me.GridBand3.Caption = "gridBand3"
        Me.GridBand3.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand4})
        Me.GridBand3.Name = "GridBand3"
        '
        'GridBand4
        '
        Me.GridBand4.Caption = "gridBand2"
        Me.GridBand4.Name = "GridBand4"
        '
        'GridBand5
        '
        Me.GridBand5.Caption = "gridBand4"
        Me.GridBand5.Name = "GridBand5"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label4)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_NF)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_CUN)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_XIANG)
        Me.PanelControl1.Controls.Add(Me.GYLXBMX_DWMC)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.Label3)
        Me.PanelControl1.Controls.Add(Me.Label143)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(612, 42)
        Me.PanelControl1.TabIndex = 0
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(87, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(24, 16)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_NF
        '
        Me.GYLXBMX_NF.EditValue = ""
        Me.GYLXBMX_NF.Location = New System.Drawing.Point(545, 11)
        Me.GYLXBMX_NF.Name = "GYLXBMX_NF"
        Me.GYLXBMX_NF.Properties.Mask.EditMask = "\d{4}"
        Me.GYLXBMX_NF.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_NF.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_NF.Size = New System.Drawing.Size(56, 21)
        Me.GYLXBMX_NF.TabIndex = 27
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(427, 11)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(85, 21)
        Me.GYLXBMX_CUN.TabIndex = 26
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(279, 11)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(85, 21)
        Me.GYLXBMX_XIANG.TabIndex = 25
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(112, 11)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(93, 21)
        Me.GYLXBMX_DWMC.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(209, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 16)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "乡(镇、场)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(372, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 16)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "村(工区)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(521, 13)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 16)
        Me.Label143.TabIndex = 30
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "单位名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.SimpleButton1)
        Me.PanelControl2.Controls.Add(Me.BTNCLOSE)
        Me.PanelControl2.Controls.Add(Me.BTNSAVE)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl2.Location = New System.Drawing.Point(0, 474)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(612, 46)
        Me.PanelControl2.TabIndex = 1
        Me.PanelControl2.Text = "PanelControl2"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(313, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(84, 23)
        Me.SimpleButton1.TabIndex = 2
        Me.SimpleButton1.Text = "查看小班图.."
        '
        'BTNCLOSE
        '
        Me.BTNCLOSE.Location = New System.Drawing.Point(503, 9)
        Me.BTNCLOSE.Name = "BTNCLOSE"
        Me.BTNCLOSE.TabIndex = 1
        Me.BTNCLOSE.Text = "关闭"
        '
        'BTNSAVE
        '
        Me.BTNSAVE.Location = New System.Drawing.Point(416, 9)
        Me.BTNSAVE.Name = "BTNSAVE"
        Me.BTNSAVE.TabIndex = 0
        Me.BTNSAVE.Text = "保存"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LL)
        Me.PanelControl3.Controls.Add(Me.Label5)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_QSZMC)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_BHDJ)
        Me.PanelControl3.Controls.Add(Me.Label19)
        Me.PanelControl3.Controls.Add(Me.Label18)
        Me.PanelControl3.Controls.Add(Me.Label16)
        Me.PanelControl3.Controls.Add(Me.Label14)
        Me.PanelControl3.Controls.Add(Me.Label10)
        Me.PanelControl3.Controls.Add(Me.Label9)
        Me.PanelControl3.Controls.Add(Me.Label12)
        Me.PanelControl3.Controls.Add(Me.Label13)
        Me.PanelControl3.Controls.Add(Me.Label8)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_STQWMC)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_SSFQ)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_STQW)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_STQWMS)
        Me.PanelControl3.Controls.Add(Me.Label141)
        Me.PanelControl3.Controls.Add(Me.Label140)
        Me.PanelControl3.Controls.Add(Me.Label97)
        Me.PanelControl3.Controls.Add(Me.Label98)
        Me.PanelControl3.Controls.Add(Me.Label80)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_SZJG)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_QY)
        Me.PanelControl3.Controls.Add(Me.Label82)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LZ)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_DL)
        Me.PanelControl3.Controls.Add(Me.Label101)
        Me.PanelControl3.Controls.Add(Me.Label102)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_PX)
        Me.PanelControl3.Controls.Add(Me.Label86)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_PD)
        Me.PanelControl3.Controls.Add(Me.Label99)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_PW)
        Me.PanelControl3.Controls.Add(Me.Label85)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_XDM)
        Me.PanelControl3.Controls.Add(Me.Label104)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LZU)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_YSSZ)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_GHXS)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LMQS)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_DWXZ)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_TDQS)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LQZH)
        Me.PanelControl3.Controls.Add(Me.Label88)
        Me.PanelControl3.Controls.Add(Me.Label72)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_LB)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_ZLZS)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_MMZS)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_PJXJ)
        Me.PanelControl3.Controls.Add(Me.Label76)
        Me.PanelControl3.Controls.Add(Me.Label77)
        Me.PanelControl3.Controls.Add(Me.Label79)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_YBD)
        Me.PanelControl3.Controls.Add(Me.Label83)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_ZBGD)
        Me.PanelControl3.Controls.Add(Me.Label84)
        Me.PanelControl3.Controls.Add(Me.Label87)
        Me.PanelControl3.Controls.Add(Me.Label89)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_JDSH)
        Me.PanelControl3.Controls.Add(Me.Label90)
        Me.PanelControl3.Controls.Add(Me.Label91)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_MMXJ)
        Me.PanelControl3.Controls.Add(Me.Label93)
        Me.PanelControl3.Controls.Add(Me.Label94)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_XBMJ)
        Me.PanelControl3.Controls.Add(Me.Label95)
        Me.PanelControl3.Controls.Add(Me.Label96)
        Me.PanelControl3.Controls.Add(Me.Label100)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_XB)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_ZU)
        Me.PanelControl3.Controls.Add(Me.Label103)
        Me.PanelControl3.Controls.Add(Me.Label105)
        Me.PanelControl3.Controls.Add(Me.GYLXBMX_PJSG)
        Me.PanelControl3.Controls.Add(Me.Label106)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 42)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(612, 432)
        Me.PanelControl3.TabIndex = 2
        Me.PanelControl3.Text = "PanelControl3"
        '
        'GYLXBMX_LL
        '
        Me.GYLXBMX_LL.EditValue = ""
        Me.GYLXBMX_LL.Location = New System.Drawing.Point(471, 182)
        Me.GYLXBMX_LL.Name = "GYLXBMX_LL"
        Me.GYLXBMX_LL.Properties.Mask.EditMask = "\d{1,20}"
        Me.GYLXBMX_LL.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_LL.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_LL.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LL.TabIndex = 461
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(407, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 16)
        Me.Label5.TabIndex = 460
        Me.Label5.Text = "林龄"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_QSZMC
        '
        Me.GYLXBMX_QSZMC.EditValue = "多个权属者时，请用""，""号隔开！"
        Me.GYLXBMX_QSZMC.Location = New System.Drawing.Point(296, 37)
        Me.GYLXBMX_QSZMC.Name = "GYLXBMX_QSZMC"
        Me.GYLXBMX_QSZMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_QSZMC.Size = New System.Drawing.Size(296, 21)
        Me.GYLXBMX_QSZMC.TabIndex = 459
        '
        'GYLXBMX_BHDJ
        '
        Me.GYLXBMX_BHDJ.Location = New System.Drawing.Point(89, 37)
        Me.GYLXBMX_BHDJ.Name = "GYLXBMX_BHDJ"
        Me.GYLXBMX_BHDJ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_BHDJ.Properties.NullText = ""
        Me.GYLXBMX_BHDJ.Size = New System.Drawing.Size(112, 21)
        Me.GYLXBMX_BHDJ.TabIndex = 458
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(217, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(72, 23)
        Me.Label19.TabIndex = 457
        Me.Label19.Text = "权属者名称"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 16)
        Me.Label18.TabIndex = 456
        Me.Label18.Text = "公益林等级"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(192, 271)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 16)
        Me.Label16.TabIndex = 455
        Me.Label16.Text = "株"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(568, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 16)
        Me.Label14.TabIndex = 453
        Me.Label14.Text = "米"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(568, 271)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 16)
        Me.Label10.TabIndex = 452
        Me.Label10.Text = "株"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(168, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 15)
        Me.Label9.TabIndex = 450
        Me.Label9.Text = "亩"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(168, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 449
        Me.Label12.Text = "度"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(360, 213)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 16)
        Me.Label13.TabIndex = 448
        Me.Label13.Text = "厘米"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(360, 271)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 16)
        Me.Label8.TabIndex = 447
        Me.Label8.Text = "立方米"
        '
        'GYLXBMX_STQWMC
        '
        Me.GYLXBMX_STQWMC.EditValue = ""
        Me.GYLXBMX_STQWMC.Location = New System.Drawing.Point(471, 298)
        Me.GYLXBMX_STQWMC.Name = "GYLXBMX_STQWMC"
        Me.GYLXBMX_STQWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_STQWMC.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_STQWMC.TabIndex = 399
        '
        'GYLXBMX_SSFQ
        '
        Me.GYLXBMX_SSFQ.Location = New System.Drawing.Point(471, 327)
        Me.GYLXBMX_SSFQ.Name = "GYLXBMX_SSFQ"
        Me.GYLXBMX_SSFQ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_SSFQ.Properties.NullText = ""
        Me.GYLXBMX_SSFQ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_SSFQ.TabIndex = 401
        '
        'GYLXBMX_STQW
        '
        Me.GYLXBMX_STQW.Location = New System.Drawing.Point(279, 298)
        Me.GYLXBMX_STQW.Name = "GYLXBMX_STQW"
        Me.GYLXBMX_STQW.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_STQW.Properties.NullText = ""
        Me.GYLXBMX_STQW.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_STQW.TabIndex = 398
        '
        'GYLXBMX_STQWMS
        '
        Me.GYLXBMX_STQWMS.EditValue = ""
        Me.GYLXBMX_STQWMS.Location = New System.Drawing.Point(89, 327)
        Me.GYLXBMX_STQWMS.Name = "GYLXBMX_STQWMS"
        Me.GYLXBMX_STQWMS.Size = New System.Drawing.Size(312, 21)
        Me.GYLXBMX_STQWMS.TabIndex = 400
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(16, 329)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 16)
        Me.Label141.TabIndex = 444
        Me.Label141.Text = "区位描述"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(407, 300)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(64, 16)
        Me.Label140.TabIndex = 443
        Me.Label140.Text = "区位名称"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(217, 300)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(62, 16)
        Me.Label97.TabIndex = 442
        Me.Label97.Text = "生态区位"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(407, 329)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(64, 16)
        Me.Label98.TabIndex = 441
        Me.Label98.Text = "所属分区"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(217, 184)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(59, 16)
        Me.Label80.TabIndex = 440
        Me.Label80.Text = "树种组成"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_SZJG
        '
        Me.GYLXBMX_SZJG.EditValue = ""
        Me.GYLXBMX_SZJG.Location = New System.Drawing.Point(279, 182)
        Me.GYLXBMX_SZJG.Name = "GYLXBMX_SZJG"
        Me.GYLXBMX_SZJG.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_SZJG.TabIndex = 384
        '
        'GYLXBMX_QY
        '
        Me.GYLXBMX_QY.Location = New System.Drawing.Point(89, 182)
        Me.GYLXBMX_QY.Name = "GYLXBMX_QY"
        Me.GYLXBMX_QY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_QY.Properties.NullText = ""
        Me.GYLXBMX_QY.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_QY.TabIndex = 383
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(16, 184)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(51, 16)
        Me.Label82.TabIndex = 439
        Me.Label82.Text = "起源"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_LZ
        '
        Me.GYLXBMX_LZ.Location = New System.Drawing.Point(279, 153)
        Me.GYLXBMX_LZ.Name = "GYLXBMX_LZ"
        Me.GYLXBMX_LZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_LZ.Properties.NullText = ""
        Me.GYLXBMX_LZ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LZ.TabIndex = 381
        '
        'GYLXBMX_DL
        '
        Me.GYLXBMX_DL.Location = New System.Drawing.Point(89, 153)
        Me.GYLXBMX_DL.Name = "GYLXBMX_DL"
        Me.GYLXBMX_DL.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DL.Properties.NullText = ""
        Me.GYLXBMX_DL.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_DL.TabIndex = 380
        '
        'Label101
        '
        Me.Label101.Location = New System.Drawing.Point(16, 155)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(56, 16)
        Me.Label101.TabIndex = 438
        Me.Label101.Text = "地类"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.Location = New System.Drawing.Point(217, 155)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(48, 16)
        Me.Label102.TabIndex = 437
        Me.Label102.Text = "亚林种"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_PX
        '
        Me.GYLXBMX_PX.Location = New System.Drawing.Point(279, 95)
        Me.GYLXBMX_PX.Name = "GYLXBMX_PX"
        Me.GYLXBMX_PX.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_PX.Properties.NullText = ""
        Me.GYLXBMX_PX.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_PX.TabIndex = 375
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(217, 97)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(48, 16)
        Me.Label86.TabIndex = 436
        Me.Label86.Text = "坡向"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_PD
        '
        Me.GYLXBMX_PD.EditValue = ""
        Me.GYLXBMX_PD.Location = New System.Drawing.Point(89, 124)
        Me.GYLXBMX_PD.Name = "GYLXBMX_PD"
        Me.GYLXBMX_PD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_PD.Size = New System.Drawing.Size(79, 21)
        Me.GYLXBMX_PD.TabIndex = 377
        '
        'Label99
        '
        Me.Label99.Location = New System.Drawing.Point(16, 126)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 16)
        Me.Label99.TabIndex = 435
        Me.Label99.Text = "坡度"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_PW
        '
        Me.GYLXBMX_PW.Location = New System.Drawing.Point(471, 95)
        Me.GYLXBMX_PW.Name = "GYLXBMX_PW"
        Me.GYLXBMX_PW.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_PW.Properties.NullText = ""
        Me.GYLXBMX_PW.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_PW.TabIndex = 376
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(407, 97)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(48, 16)
        Me.Label85.TabIndex = 434
        Me.Label85.Text = "坡位"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XDM
        '
        Me.GYLXBMX_XDM.EditValue = ""
        Me.GYLXBMX_XDM.Location = New System.Drawing.Point(89, 66)
        Me.GYLXBMX_XDM.Name = "GYLXBMX_XDM"
        Me.GYLXBMX_XDM.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_XDM.TabIndex = 371
        '
        'Label104
        '
        Me.Label104.Location = New System.Drawing.Point(16, 68)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 16)
        Me.Label104.TabIndex = 433
        Me.Label104.Text = "小地名"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_LZU
        '
        Me.GYLXBMX_LZU.Location = New System.Drawing.Point(89, 211)
        Me.GYLXBMX_LZU.Name = "GYLXBMX_LZU"
        Me.GYLXBMX_LZU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_LZU.Properties.NullText = ""
        Me.GYLXBMX_LZU.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LZU.TabIndex = 385
        '
        'GYLXBMX_YSSZ
        '
        Me.GYLXBMX_YSSZ.Location = New System.Drawing.Point(89, 240)
        Me.GYLXBMX_YSSZ.Name = "GYLXBMX_YSSZ"
        Me.GYLXBMX_YSSZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_YSSZ.Properties.NullText = ""
        Me.GYLXBMX_YSSZ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_YSSZ.TabIndex = 388
        '
        'GYLXBMX_GHXS
        '
        Me.GYLXBMX_GHXS.Location = New System.Drawing.Point(89, 298)
        Me.GYLXBMX_GHXS.Name = "GYLXBMX_GHXS"
        Me.GYLXBMX_GHXS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_GHXS.Properties.NullText = ""
        Me.GYLXBMX_GHXS.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_GHXS.TabIndex = 396
        '
        'GYLXBMX_LMQS
        '
        Me.GYLXBMX_LMQS.Location = New System.Drawing.Point(471, 124)
        Me.GYLXBMX_LMQS.Name = "GYLXBMX_LMQS"
        Me.GYLXBMX_LMQS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_LMQS.Properties.NullText = ""
        Me.GYLXBMX_LMQS.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LMQS.TabIndex = 379
        '
        'GYLXBMX_DWXZ
        '
        Me.GYLXBMX_DWXZ.Location = New System.Drawing.Point(471, 66)
        Me.GYLXBMX_DWXZ.Name = "GYLXBMX_DWXZ"
        Me.GYLXBMX_DWXZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWXZ.Properties.NullText = ""
        Me.GYLXBMX_DWXZ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_DWXZ.TabIndex = 373
        '
        'GYLXBMX_TDQS
        '
        Me.GYLXBMX_TDQS.Location = New System.Drawing.Point(279, 124)
        Me.GYLXBMX_TDQS.Name = "GYLXBMX_TDQS"
        Me.GYLXBMX_TDQS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_TDQS.Properties.NullText = ""
        Me.GYLXBMX_TDQS.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_TDQS.TabIndex = 378
        '
        'GYLXBMX_LQZH
        '
        Me.GYLXBMX_LQZH.EditValue = ""
        Me.GYLXBMX_LQZH.Location = New System.Drawing.Point(471, 153)
        Me.GYLXBMX_LQZH.Name = "GYLXBMX_LQZH"
        Me.GYLXBMX_LQZH.Properties.Mask.EditMask = "\d{1,20}"
        Me.GYLXBMX_LQZH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_LQZH.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_LQZH.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LQZH.TabIndex = 382
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(407, 155)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(64, 16)
        Me.Label88.TabIndex = 432
        Me.Label88.Text = "林权证号"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(16, 10)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(47, 16)
        Me.Label72.TabIndex = 430
        Me.Label72.Text = "林班号"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_LB
        '
        Me.GYLXBMX_LB.EditValue = ""
        Me.GYLXBMX_LB.Location = New System.Drawing.Point(89, 8)
        Me.GYLXBMX_LB.Name = "GYLXBMX_LB"
        Me.GYLXBMX_LB.Properties.Mask.EditMask = "\d{2}"
        Me.GYLXBMX_LB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_LB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_LB.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_LB.TabIndex = 368
        '
        'GYLXBMX_ZLZS
        '
        Me.GYLXBMX_ZLZS.EditValue = ""
        Me.GYLXBMX_ZLZS.Location = New System.Drawing.Point(471, 269)
        Me.GYLXBMX_ZLZS.Name = "GYLXBMX_ZLZS"
        Me.GYLXBMX_ZLZS.Properties.Mask.EditMask = "\d{1,15}"
        Me.GYLXBMX_ZLZS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_ZLZS.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_ZLZS.Size = New System.Drawing.Size(95, 21)
        Me.GYLXBMX_ZLZS.TabIndex = 394
        '
        'GYLXBMX_MMZS
        '
        Me.GYLXBMX_MMZS.EditValue = ""
        Me.GYLXBMX_MMZS.Location = New System.Drawing.Point(89, 269)
        Me.GYLXBMX_MMZS.Name = "GYLXBMX_MMZS"
        Me.GYLXBMX_MMZS.Properties.Mask.EditMask = "\d{1,15}"
        Me.GYLXBMX_MMZS.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_MMZS.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_MMZS.Size = New System.Drawing.Size(97, 21)
        Me.GYLXBMX_MMZS.TabIndex = 391
        '
        'GYLXBMX_PJXJ
        '
        Me.GYLXBMX_PJXJ.EditValue = ""
        Me.GYLXBMX_PJXJ.Location = New System.Drawing.Point(279, 211)
        Me.GYLXBMX_PJXJ.Name = "GYLXBMX_PJXJ"
        Me.GYLXBMX_PJXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_PJXJ.Size = New System.Drawing.Size(79, 21)
        Me.GYLXBMX_PJXJ.TabIndex = 386
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(217, 213)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(64, 16)
        Me.Label76.TabIndex = 426
        Me.Label76.Text = "平均胸径"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Location = New System.Drawing.Point(16, 213)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(46, 16)
        Me.Label77.TabIndex = 424
        Me.Label77.Text = "龄组"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(16, 242)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(64, 16)
        Me.Label79.TabIndex = 423
        Me.Label79.Text = "优势树种"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_YBD
        '
        Me.GYLXBMX_YBD.EditValue = ""
        Me.GYLXBMX_YBD.Location = New System.Drawing.Point(471, 240)
        Me.GYLXBMX_YBD.Name = "GYLXBMX_YBD"
        Me.GYLXBMX_YBD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_YBD.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_YBD.TabIndex = 390
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(407, 242)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(48, 16)
        Me.Label83.TabIndex = 421
        Me.Label83.Text = "郁闭度"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_ZBGD
        '
        Me.GYLXBMX_ZBGD.EditValue = ""
        Me.GYLXBMX_ZBGD.Location = New System.Drawing.Point(279, 240)
        Me.GYLXBMX_ZBGD.Name = "GYLXBMX_ZBGD"
        Me.GYLXBMX_ZBGD.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_ZBGD.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_ZBGD.TabIndex = 389
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(217, 242)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(64, 16)
        Me.Label84.TabIndex = 420
        Me.Label84.Text = "植被盖度"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(16, 300)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(64, 16)
        Me.Label87.TabIndex = 419
        Me.Label87.Text = "管护形式"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label89
        '
        Me.Label89.Location = New System.Drawing.Point(407, 126)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(64, 16)
        Me.Label89.TabIndex = 418
        Me.Label89.Text = "林木权属"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_JDSH
        '
        Me.GYLXBMX_JDSH.EditValue = ""
        Me.GYLXBMX_JDSH.Location = New System.Drawing.Point(279, 66)
        Me.GYLXBMX_JDSH.Name = "GYLXBMX_JDSH"
        Me.GYLXBMX_JDSH.Properties.Mask.EditMask = "\d{1,20}"
        Me.GYLXBMX_JDSH.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_JDSH.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_JDSH.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_JDSH.TabIndex = 372
        '
        'Label90
        '
        Me.Label90.Location = New System.Drawing.Point(217, 68)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(64, 16)
        Me.Label90.TabIndex = 417
        Me.Label90.Text = "界定书号"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label91.Location = New System.Drawing.Point(407, 271)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(72, 16)
        Me.Label91.TabIndex = 416
        Me.Label91.Text = "竹林株数"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_MMXJ
        '
        Me.GYLXBMX_MMXJ.EditValue = ""
        Me.GYLXBMX_MMXJ.Location = New System.Drawing.Point(279, 269)
        Me.GYLXBMX_MMXJ.Name = "GYLXBMX_MMXJ"
        Me.GYLXBMX_MMXJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_MMXJ.Size = New System.Drawing.Size(79, 21)
        Me.GYLXBMX_MMXJ.TabIndex = 392
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label93.Location = New System.Drawing.Point(217, 271)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(64, 16)
        Me.Label93.TabIndex = 414
        Me.Label93.Text = "每亩蓄积"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(407, 68)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(72, 16)
        Me.Label94.TabIndex = 413
        Me.Label94.Text = "单位性质"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XBMJ
        '
        Me.GYLXBMX_XBMJ.EditValue = ""
        Me.GYLXBMX_XBMJ.Location = New System.Drawing.Point(89, 95)
        Me.GYLXBMX_XBMJ.Name = "GYLXBMX_XBMJ"
        Me.GYLXBMX_XBMJ.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_XBMJ.Size = New System.Drawing.Size(79, 21)
        Me.GYLXBMX_XBMJ.TabIndex = 374
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(16, 97)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 16)
        Me.Label95.TabIndex = 412
        Me.Label95.Text = "小班面积"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label96.Location = New System.Drawing.Point(16, 271)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(72, 16)
        Me.Label96.TabIndex = 411
        Me.Label96.Text = "每亩株数"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(217, 126)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 16)
        Me.Label100.TabIndex = 410
        Me.Label100.Text = "林地权属"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_XB
        '
        Me.GYLXBMX_XB.EditValue = ""
        Me.GYLXBMX_XB.Location = New System.Drawing.Point(471, 8)
        Me.GYLXBMX_XB.Name = "GYLXBMX_XB"
        Me.GYLXBMX_XB.Properties.Mask.EditMask = "\d{2}"
        Me.GYLXBMX_XB.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Regular
        Me.GYLXBMX_XB.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.GYLXBMX_XB.Properties.MaxLength = 2
        Me.GYLXBMX_XB.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_XB.TabIndex = 370
        '
        'GYLXBMX_ZU
        '
        Me.GYLXBMX_ZU.EditValue = ""
        Me.GYLXBMX_ZU.Location = New System.Drawing.Point(279, 8)
        Me.GYLXBMX_ZU.Name = "GYLXBMX_ZU"
        Me.GYLXBMX_ZU.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_ZU.TabIndex = 369
        '
        'Label103
        '
        Me.Label103.Location = New System.Drawing.Point(407, 10)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(47, 16)
        Me.Label103.TabIndex = 409
        Me.Label103.Text = "小班号"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Location = New System.Drawing.Point(217, 10)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(48, 16)
        Me.Label105.TabIndex = 408
        Me.Label105.Text = "村民组"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GYLXBMX_PJSG
        '
        Me.GYLXBMX_PJSG.EditValue = ""
        Me.GYLXBMX_PJSG.Location = New System.Drawing.Point(471, 211)
        Me.GYLXBMX_PJSG.Name = "GYLXBMX_PJSG"
        Me.GYLXBMX_PJSG.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.GYLXBMX_PJSG.Size = New System.Drawing.Size(95, 21)
        Me.GYLXBMX_PJSG.TabIndex = 387
        '
        'Label106
        '
        Me.Label106.Location = New System.Drawing.Point(407, 213)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 16)
        Me.Label106.TabIndex = 425
        Me.Label106.Text = "平均树高"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormGYLEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(612, 520)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公益林小班修改"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GYLXBMX_NF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GYLXBMX_LL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_QSZMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_BHDJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SSFQ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_STQWMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SZJG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_QY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PW.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XDM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LZU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_YSSZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GHXS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LMQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWXZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_TDQS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LQZH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_LB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZLZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_MMZS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_YBD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZBGD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_JDSH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_MMXJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XBMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_PJSG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
