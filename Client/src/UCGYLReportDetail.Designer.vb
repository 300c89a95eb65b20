<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReportDetail
    Inherits Client.UCGYLReportBase

    'UserControl 重写 Dispose，以清理组件列表。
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

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand17 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand18 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand19 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand20 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand21 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand22 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand25 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand26 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand27 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand28 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand29 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand30 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents DWMC_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TotalArea_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HYL_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents BHL_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GSL_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand31 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand32 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand33 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand34 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand35 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand36 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand37 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand38 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand39 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand40 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand41 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand42 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand43 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand44 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand45 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand46 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand47 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand48 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand49 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand50 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand51 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand52 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand53 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand54 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand55 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand56 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand57 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand58 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand59 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand60 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand61 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand62 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand63 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand64 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand65 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand66 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents HAL_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents HAL_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ZRBH_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GFL_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_YLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_SLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_GMLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_GCD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_WCLD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_YL_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_MPD_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents OTHER_Area_Column As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.DWMC_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.TotalArea_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HYL_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand20 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand21 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand22 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.BHL_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand25 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand26 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand27 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand28 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand29 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand30 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GSL_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand31 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand35 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand36 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand37 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand38 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand39 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand40 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand41 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand42 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.HAL_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand32 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand43 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand44 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand45 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand46 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand47 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand48 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand49 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand50 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ZRBH_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand33 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand51 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand52 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand53 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand54 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand55 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand56 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand57 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand58 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GFL_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand34 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand59 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_Area_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand60 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_YLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand61 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_SLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand62 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_GMLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand63 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_GCD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand64 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_WCLD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand65 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_YL_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand66 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OTHER_MPD_Column = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.BandedGridView2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.AdvBandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(584, 344)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1, Me.BandedGridView2})
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand2, Me.GridBand6, Me.GridBand3, Me.GridBand4, Me.GridBand31, Me.GridBand32, Me.GridBand33, Me.GridBand34})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.DWMC_Column, Me.TotalArea_Column, Me.GSL_GCD_Column, Me.GSL_YLD_Column, Me.GSL_SLD_Column, Me.GSL_GMLD_Column, Me.GSL_WCLD_Column, Me.GSL_YL_Column, Me.GSL_MPD_Column, Me.HYL_YLD_Column, Me.HYL_SLD_Column, Me.HYL_GMLD_Column, Me.HYL_GCD_Column, Me.HYL_WCLD_Column, Me.HYL_YL_Column, Me.HYL_MPD_Column, Me.BHL_YLD_Column, Me.BHL_SLD_Column, Me.BHL_GMLD_Column, Me.BHL_GCD_Column, Me.BHL_WCLD_Column, Me.BHL_YL_Column, Me.BHL_MPD_Column, Me.HYL_Area_Column, Me.BHL_Area_Column, Me.GSL_Area_Column, Me.HAL_YLD_Column, Me.HAL_SLD_Column, Me.HAL_GMLD_Column, Me.HAL_GCD_Column, Me.HAL_WCLD_Column, Me.HAL_YL_Column, Me.HAL_MPD_Column, Me.HAL_Area_Column, Me.ZRBH_YLD_Column, Me.ZRBH_SLD_Column, Me.ZRBH_GMLD_Column, Me.ZRBH_GCD_Column, Me.ZRBH_WCLD_Column, Me.ZRBH_YL_Column, Me.ZRBH_MPD_Column, Me.ZRBH_Area_Column, Me.GFL_YLD_Column, Me.GFL_SLD_Column, Me.GFL_GMLD_Column, Me.GFL_GCD_Column, Me.GFL_WCLD_Column, Me.GFL_YL_Column, Me.GFL_MPD_Column, Me.GFL_Area_Column, Me.OTHER_YLD_Column, Me.OTHER_SLD_Column, Me.OTHER_GMLD_Column, Me.OTHER_GCD_Column, Me.OTHER_WCLD_Column, Me.OTHER_YL_Column, Me.OTHER_MPD_Column, Me.OTHER_Area_Column})
        Me.AdvBandedGridView1.GridControl = Me.GridControl1
        Me.AdvBandedGridView1.GroupPanelText = "公益林统计"
        Me.AdvBandedGridView1.GroupRowHeight = 1
        Me.AdvBandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "单位"
        Me.GridBand1.Columns.Add(Me.DWMC_Column)
        Me.GridBand1.MinWidth = 20
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'DWMC_Column
        '
        Me.DWMC_Column.Caption = "1"
        Me.DWMC_Column.FieldName = "DWMC_Column"
        Me.DWMC_Column.Name = "DWMC_Column"
        Me.DWMC_Column.OptionsColumn.AllowEdit = False
        Me.DWMC_Column.Visible = True
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "面积总计"
        Me.GridBand2.Columns.Add(Me.TotalArea_Column)
        Me.GridBand2.MinWidth = 20
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 75
        '
        'TotalArea_Column
        '
        Me.TotalArea_Column.Caption = "2"
        Me.TotalArea_Column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TotalArea_Column.FieldName = "TotalArea"
        Me.TotalArea_Column.Name = "TotalArea_Column"
        Me.TotalArea_Column.OptionsColumn.AllowEdit = False
        Me.TotalArea_Column.Visible = True
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "水源涵养林"
        Me.GridBand6.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand7, Me.GridBand8, Me.GridBand10, Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand14, Me.GridBand15})
        Me.GridBand6.MinWidth = 20
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 600
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "合计"
        Me.GridBand7.Columns.Add(Me.HYL_Area_Column)
        Me.GridBand7.Name = "GridBand7"
        Me.GridBand7.Width = 75
        '
        'HYL_Area_Column
        '
        Me.HYL_Area_Column.Caption = "3"
        Me.HYL_Area_Column.FieldName = "HYL_Area_Column"
        Me.HYL_Area_Column.Name = "HYL_Area_Column"
        Me.HYL_Area_Column.OptionsColumn.AllowEdit = False
        Me.HYL_Area_Column.Visible = True
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "有林地"
        Me.GridBand8.Columns.Add(Me.HYL_YLD_Column)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 75
        '
        'HYL_YLD_Column
        '
        Me.HYL_YLD_Column.Caption = "4"
        Me.HYL_YLD_Column.FieldName = "HYL_YLD_Column"
        Me.HYL_YLD_Column.Name = "HYL_YLD_Column"
        Me.HYL_YLD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_YLD_Column.Visible = True
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "疏林地"
        Me.GridBand10.Columns.Add(Me.HYL_SLD_Column)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 75
        '
        'HYL_SLD_Column
        '
        Me.HYL_SLD_Column.Caption = "5"
        Me.HYL_SLD_Column.FieldName = "HYL_SLD_Column"
        Me.HYL_SLD_Column.Name = "HYL_SLD_Column"
        Me.HYL_SLD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_SLD_Column.Visible = True
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "灌木林地"
        Me.GridBand11.Columns.Add(Me.HYL_GMLD_Column)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'HYL_GMLD_Column
        '
        Me.HYL_GMLD_Column.Caption = "6"
        Me.HYL_GMLD_Column.FieldName = "HYL_GMLD_Column"
        Me.HYL_GMLD_Column.Name = "HYL_GMLD_Column"
        Me.HYL_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_GMLD_Column.Visible = True
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "灌丛地"
        Me.GridBand12.Columns.Add(Me.HYL_GCD_Column)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        '
        'HYL_GCD_Column
        '
        Me.HYL_GCD_Column.Caption = "7"
        Me.HYL_GCD_Column.FieldName = "HYL_GCD_Column"
        Me.HYL_GCD_Column.Name = "HYL_GCD_Column"
        Me.HYL_GCD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_GCD_Column.Visible = True
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "未成林地"
        Me.GridBand13.Columns.Add(Me.HYL_WCLD_Column)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 75
        '
        'HYL_WCLD_Column
        '
        Me.HYL_WCLD_Column.Caption = "8"
        Me.HYL_WCLD_Column.FieldName = "HYL_WCLD_Column"
        Me.HYL_WCLD_Column.Name = "HYL_WCLD_Column"
        Me.HYL_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_WCLD_Column.Visible = True
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "宜林地"
        Me.GridBand14.Columns.Add(Me.HYL_YL_Column)
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 75
        '
        'HYL_YL_Column
        '
        Me.HYL_YL_Column.Caption = "9"
        Me.HYL_YL_Column.FieldName = "HYL_YL_Column"
        Me.HYL_YL_Column.Name = "HYL_YL_Column"
        Me.HYL_YL_Column.OptionsColumn.AllowEdit = False
        Me.HYL_YL_Column.Visible = True
        '
        'GridBand15
        '
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "苗圃地"
        Me.GridBand15.Columns.Add(Me.HYL_MPD_Column)
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 75
        '
        'HYL_MPD_Column
        '
        Me.HYL_MPD_Column.Caption = "10"
        Me.HYL_MPD_Column.FieldName = "HYL_MPD_Column"
        Me.HYL_MPD_Column.Name = "HYL_MPD_Column"
        Me.HYL_MPD_Column.OptionsColumn.AllowEdit = False
        Me.HYL_MPD_Column.Visible = True
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "水土保持林"
        Me.GridBand3.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand5, Me.GridBand16, Me.GridBand17, Me.GridBand18, Me.GridBand19, Me.GridBand20, Me.GridBand21, Me.GridBand22})
        Me.GridBand3.MinWidth = 20
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 600
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "合计"
        Me.GridBand5.Columns.Add(Me.BHL_Area_Column)
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 75
        '
        'BHL_Area_Column
        '
        Me.BHL_Area_Column.Caption = "11"
        Me.BHL_Area_Column.FieldName = "BHL_Area_Column"
        Me.BHL_Area_Column.Name = "BHL_Area_Column"
        Me.BHL_Area_Column.OptionsColumn.AllowEdit = False
        Me.BHL_Area_Column.Visible = True
        '
        'GridBand16
        '
        Me.GridBand16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand16.Caption = "有林地"
        Me.GridBand16.Columns.Add(Me.BHL_YLD_Column)
        Me.GridBand16.Name = "GridBand16"
        Me.GridBand16.Width = 75
        '
        'BHL_YLD_Column
        '
        Me.BHL_YLD_Column.Caption = "12"
        Me.BHL_YLD_Column.FieldName = "BHL_YLD_Column"
        Me.BHL_YLD_Column.Name = "BHL_YLD_Column"
        Me.BHL_YLD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_YLD_Column.Visible = True
        '
        'GridBand17
        '
        Me.GridBand17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand17.Caption = "疏林地"
        Me.GridBand17.Columns.Add(Me.BHL_SLD_Column)
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.Width = 75
        '
        'BHL_SLD_Column
        '
        Me.BHL_SLD_Column.Caption = "13"
        Me.BHL_SLD_Column.FieldName = "BHL_SLD_Column"
        Me.BHL_SLD_Column.Name = "BHL_SLD_Column"
        Me.BHL_SLD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_SLD_Column.Visible = True
        '
        'GridBand18
        '
        Me.GridBand18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand18.Caption = "灌木林地"
        Me.GridBand18.Columns.Add(Me.BHL_GMLD_Column)
        Me.GridBand18.Name = "GridBand18"
        Me.GridBand18.Width = 75
        '
        'BHL_GMLD_Column
        '
        Me.BHL_GMLD_Column.Caption = "14"
        Me.BHL_GMLD_Column.FieldName = "BHL_GMLD_Column"
        Me.BHL_GMLD_Column.Name = "BHL_GMLD_Column"
        Me.BHL_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_GMLD_Column.Visible = True
        '
        'GridBand19
        '
        Me.GridBand19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand19.Caption = "灌丛地"
        Me.GridBand19.Columns.Add(Me.BHL_GCD_Column)
        Me.GridBand19.Name = "GridBand19"
        Me.GridBand19.Width = 75
        '
        'BHL_GCD_Column
        '
        Me.BHL_GCD_Column.Caption = "15"
        Me.BHL_GCD_Column.FieldName = "BHL_GCD_Column"
        Me.BHL_GCD_Column.Name = "BHL_GCD_Column"
        Me.BHL_GCD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_GCD_Column.Visible = True
        '
        'GridBand20
        '
        Me.GridBand20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand20.Caption = "未成林地"
        Me.GridBand20.Columns.Add(Me.BHL_WCLD_Column)
        Me.GridBand20.Name = "GridBand20"
        Me.GridBand20.Width = 75
        '
        'BHL_WCLD_Column
        '
        Me.BHL_WCLD_Column.Caption = "16"
        Me.BHL_WCLD_Column.FieldName = "BHL_WCLD_Column"
        Me.BHL_WCLD_Column.Name = "BHL_WCLD_Column"
        Me.BHL_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_WCLD_Column.Visible = True
        '
        'GridBand21
        '
        Me.GridBand21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand21.Caption = "宜林地"
        Me.GridBand21.Columns.Add(Me.BHL_YL_Column)
        Me.GridBand21.Name = "GridBand21"
        Me.GridBand21.Width = 75
        '
        'BHL_YL_Column
        '
        Me.BHL_YL_Column.Caption = "17"
        Me.BHL_YL_Column.FieldName = "BHL_YL_Column"
        Me.BHL_YL_Column.Name = "BHL_YL_Column"
        Me.BHL_YL_Column.OptionsColumn.AllowEdit = False
        Me.BHL_YL_Column.Visible = True
        '
        'GridBand22
        '
        Me.GridBand22.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand22.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand22.Caption = "苗圃地"
        Me.GridBand22.Columns.Add(Me.BHL_MPD_Column)
        Me.GridBand22.Name = "GridBand22"
        Me.GridBand22.Width = 75
        '
        'BHL_MPD_Column
        '
        Me.BHL_MPD_Column.Caption = "18"
        Me.BHL_MPD_Column.FieldName = "BHL_MPD_Column"
        Me.BHL_MPD_Column.Name = "BHL_MPD_Column"
        Me.BHL_MPD_Column.OptionsColumn.AllowEdit = False
        Me.BHL_MPD_Column.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "防风固沙林"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand23, Me.GridBand24, Me.GridBand25, Me.GridBand26, Me.GridBand27, Me.GridBand28, Me.GridBand29, Me.GridBand30})
        Me.GridBand4.MinWidth = 20
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 600
        '
        'GridBand23
        '
        Me.GridBand23.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand23.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand23.Caption = "合计"
        Me.GridBand23.Columns.Add(Me.GSL_Area_Column)
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.Width = 75
        '
        'GSL_Area_Column
        '
        Me.GSL_Area_Column.Caption = "19"
        Me.GSL_Area_Column.FieldName = "GSL_Area_Column"
        Me.GSL_Area_Column.Name = "GSL_Area_Column"
        Me.GSL_Area_Column.OptionsColumn.AllowEdit = False
        Me.GSL_Area_Column.Visible = True
        '
        'GridBand24
        '
        Me.GridBand24.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand24.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand24.Caption = "有林地"
        Me.GridBand24.Columns.Add(Me.GSL_YLD_Column)
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 75
        '
        'GSL_YLD_Column
        '
        Me.GSL_YLD_Column.Caption = "20"
        Me.GSL_YLD_Column.FieldName = "GSL_YLD_Column"
        Me.GSL_YLD_Column.Name = "GSL_YLD_Column"
        Me.GSL_YLD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_YLD_Column.Visible = True
        '
        'GridBand25
        '
        Me.GridBand25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand25.Caption = "疏林地"
        Me.GridBand25.Columns.Add(Me.GSL_SLD_Column)
        Me.GridBand25.Name = "GridBand25"
        Me.GridBand25.Width = 75
        '
        'GSL_SLD_Column
        '
        Me.GSL_SLD_Column.Caption = "21"
        Me.GSL_SLD_Column.FieldName = "GSL_SLD_Column"
        Me.GSL_SLD_Column.Name = "GSL_SLD_Column"
        Me.GSL_SLD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_SLD_Column.Visible = True
        '
        'GridBand26
        '
        Me.GridBand26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand26.Caption = "灌木林地"
        Me.GridBand26.Columns.Add(Me.GSL_GMLD_Column)
        Me.GridBand26.Name = "GridBand26"
        Me.GridBand26.Width = 75
        '
        'GSL_GMLD_Column
        '
        Me.GSL_GMLD_Column.Caption = "22"
        Me.GSL_GMLD_Column.FieldName = "GSL_GMLD_Column"
        Me.GSL_GMLD_Column.Name = "GSL_GMLD_Column"
        Me.GSL_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_GMLD_Column.Visible = True
        '
        'GridBand27
        '
        Me.GridBand27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand27.Caption = "灌丛地"
        Me.GridBand27.Columns.Add(Me.GSL_GCD_Column)
        Me.GridBand27.Name = "GridBand27"
        Me.GridBand27.Width = 75
        '
        'GSL_GCD_Column
        '
        Me.GSL_GCD_Column.Caption = "23"
        Me.GSL_GCD_Column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GSL_GCD_Column.FieldName = "GSL_GCD_Column"
        Me.GSL_GCD_Column.Name = "GSL_GCD_Column"
        Me.GSL_GCD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_GCD_Column.Visible = True
        '
        'GridBand28
        '
        Me.GridBand28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand28.Caption = "未成林地"
        Me.GridBand28.Columns.Add(Me.GSL_WCLD_Column)
        Me.GridBand28.Name = "GridBand28"
        Me.GridBand28.Width = 75
        '
        'GSL_WCLD_Column
        '
        Me.GSL_WCLD_Column.Caption = "24"
        Me.GSL_WCLD_Column.FieldName = "GSL_WCLD_Column"
        Me.GSL_WCLD_Column.Name = "GSL_WCLD_Column"
        Me.GSL_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_WCLD_Column.Visible = True
        '
        'GridBand29
        '
        Me.GridBand29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand29.Caption = "宜林地"
        Me.GridBand29.Columns.Add(Me.GSL_YL_Column)
        Me.GridBand29.Name = "GridBand29"
        Me.GridBand29.Width = 75
        '
        'GSL_YL_Column
        '
        Me.GSL_YL_Column.Caption = "25"
        Me.GSL_YL_Column.FieldName = "GSL_YL_Column"
        Me.GSL_YL_Column.Name = "GSL_YL_Column"
        Me.GSL_YL_Column.OptionsColumn.AllowEdit = False
        Me.GSL_YL_Column.Visible = True
        '
        'GridBand30
        '
        Me.GridBand30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand30.Caption = "苗圃地"
        Me.GridBand30.Columns.Add(Me.GSL_MPD_Column)
        Me.GridBand30.Name = "GridBand30"
        Me.GridBand30.Width = 75
        '
        'GSL_MPD_Column
        '
        Me.GSL_MPD_Column.Caption = "26"
        Me.GSL_MPD_Column.FieldName = "GSL_MPD_Column"
        Me.GSL_MPD_Column.Name = "GSL_MPD_Column"
        Me.GSL_MPD_Column.OptionsColumn.AllowEdit = False
        Me.GSL_MPD_Column.Visible = True
        '
        'GridBand31
        '
        Me.GridBand31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand31.Caption = "护岸林"
        Me.GridBand31.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand35, Me.GridBand36, Me.GridBand37, Me.GridBand38, Me.GridBand39, Me.GridBand40, Me.GridBand41, Me.GridBand42})
        Me.GridBand31.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.GridBand31.Name = "GridBand31"
        Me.GridBand31.Width = 600
        '
        'GridBand35
        '
        Me.GridBand35.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand35.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand35.Caption = "总计"
        Me.GridBand35.Columns.Add(Me.HAL_Area_Column)
        Me.GridBand35.Name = "GridBand35"
        Me.GridBand35.Width = 75
        '
        'HAL_Area_Column
        '
        Me.HAL_Area_Column.Caption = "27"
        Me.HAL_Area_Column.FieldName = "HAL_Area_Column"
        Me.HAL_Area_Column.Name = "HAL_Area_Column"
        Me.HAL_Area_Column.OptionsColumn.AllowEdit = False
        Me.HAL_Area_Column.Visible = True
        '
        'GridBand36
        '
        Me.GridBand36.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand36.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand36.Caption = "有林地"
        Me.GridBand36.Columns.Add(Me.HAL_YLD_Column)
        Me.GridBand36.Name = "GridBand36"
        Me.GridBand36.Width = 75
        '
        'HAL_YLD_Column
        '
        Me.HAL_YLD_Column.Caption = "28"
        Me.HAL_YLD_Column.FieldName = "HAL_YLD_Column"
        Me.HAL_YLD_Column.Name = "HAL_YLD_Column"
        Me.HAL_YLD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_YLD_Column.Visible = True
        '
        'GridBand37
        '
        Me.GridBand37.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand37.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand37.Caption = "疏林地　"
        Me.GridBand37.Columns.Add(Me.HAL_SLD_Column)
        Me.GridBand37.Name = "GridBand37"
        Me.GridBand37.Width = 75
        '
        'HAL_SLD_Column
        '
        Me.HAL_SLD_Column.Caption = "29"
        Me.HAL_SLD_Column.FieldName = "HAL_SLD_Column"
        Me.HAL_SLD_Column.Name = "HAL_SLD_Column"
        Me.HAL_SLD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_SLD_Column.Visible = True
        '
        'GridBand38
        '
        Me.GridBand38.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand38.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand38.Caption = "灌木林地"
        Me.GridBand38.Columns.Add(Me.HAL_GMLD_Column)
        Me.GridBand38.Name = "GridBand38"
        Me.GridBand38.Width = 75
        '
        'HAL_GMLD_Column
        '
        Me.HAL_GMLD_Column.Caption = "30"
        Me.HAL_GMLD_Column.FieldName = "HAL_GMLD_Column"
        Me.HAL_GMLD_Column.Name = "HAL_GMLD_Column"
        Me.HAL_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_GMLD_Column.Visible = True
        '
        'GridBand39
        '
        Me.GridBand39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand39.Caption = "灌丛地"
        Me.GridBand39.Columns.Add(Me.HAL_GCD_Column)
        Me.GridBand39.Name = "GridBand39"
        Me.GridBand39.Width = 75
        '
        'HAL_GCD_Column
        '
        Me.HAL_GCD_Column.Caption = "31"
        Me.HAL_GCD_Column.FieldName = "HAL_GCD_Column"
        Me.HAL_GCD_Column.Name = "HAL_GCD_Column"
        Me.HAL_GCD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_GCD_Column.Visible = True
        '
        'GridBand40
        '
        Me.GridBand40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand40.Caption = "未成林地"
        Me.GridBand40.Columns.Add(Me.HAL_WCLD_Column)
        Me.GridBand40.Name = "GridBand40"
        Me.GridBand40.Width = 75
        '
        'HAL_WCLD_Column
        '
        Me.HAL_WCLD_Column.Caption = "32"
        Me.HAL_WCLD_Column.FieldName = "HAL_WCLD_Column"
        Me.HAL_WCLD_Column.Name = "HAL_WCLD_Column"
        Me.HAL_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_WCLD_Column.Visible = True
        '
        'GridBand41
        '
        Me.GridBand41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand41.Caption = "宜林地"
        Me.GridBand41.Columns.Add(Me.HAL_YL_Column)
        Me.GridBand41.Name = "GridBand41"
        Me.GridBand41.Width = 75
        '
        'HAL_YL_Column
        '
        Me.HAL_YL_Column.Caption = "33"
        Me.HAL_YL_Column.FieldName = "HAL_YL_Column"
        Me.HAL_YL_Column.Name = "HAL_YL_Column"
        Me.HAL_YL_Column.OptionsColumn.AllowEdit = False
        Me.HAL_YL_Column.Visible = True
        '
        'GridBand42
        '
        Me.GridBand42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand42.Caption = "苗圃地"
        Me.GridBand42.Columns.Add(Me.HAL_MPD_Column)
        Me.GridBand42.Name = "GridBand42"
        Me.GridBand42.Width = 75
        '
        'HAL_MPD_Column
        '
        Me.HAL_MPD_Column.Caption = "34"
        Me.HAL_MPD_Column.FieldName = "HAL_MPD_Column"
        Me.HAL_MPD_Column.Name = "HAL_MPD_Column"
        Me.HAL_MPD_Column.OptionsColumn.AllowEdit = False
        Me.HAL_MPD_Column.Visible = True
        '
        'GridBand32
        '
        Me.GridBand32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand32.Caption = "自然保护林"
        Me.GridBand32.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand43, Me.GridBand44, Me.GridBand45, Me.GridBand46, Me.GridBand47, Me.GridBand48, Me.GridBand49, Me.GridBand50})
        Me.GridBand32.Name = "GridBand32"
        Me.GridBand32.Width = 600
        '
        'GridBand43
        '
        Me.GridBand43.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand43.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand43.Caption = "合计"
        Me.GridBand43.Columns.Add(Me.ZRBH_Area_Column)
        Me.GridBand43.Name = "GridBand43"
        Me.GridBand43.Width = 75
        '
        'ZRBH_Area_Column
        '
        Me.ZRBH_Area_Column.Caption = "35"
        Me.ZRBH_Area_Column.FieldName = "ZRBH_Area_Column"
        Me.ZRBH_Area_Column.Name = "ZRBH_Area_Column"
        Me.ZRBH_Area_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_Area_Column.Visible = True
        '
        'GridBand44
        '
        Me.GridBand44.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand44.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand44.Caption = "有林地"
        Me.GridBand44.Columns.Add(Me.ZRBH_YLD_Column)
        Me.GridBand44.Name = "GridBand44"
        Me.GridBand44.Width = 75
        '
        'ZRBH_YLD_Column
        '
        Me.ZRBH_YLD_Column.Caption = "36"
        Me.ZRBH_YLD_Column.FieldName = "ZRBH_YLD_Column"
        Me.ZRBH_YLD_Column.Name = "ZRBH_YLD_Column"
        Me.ZRBH_YLD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_YLD_Column.Visible = True
        '
        'GridBand45
        '
        Me.GridBand45.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand45.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand45.Caption = "疏林地"
        Me.GridBand45.Columns.Add(Me.ZRBH_SLD_Column)
        Me.GridBand45.Name = "GridBand45"
        Me.GridBand45.Width = 75
        '
        'ZRBH_SLD_Column
        '
        Me.ZRBH_SLD_Column.Caption = "37"
        Me.ZRBH_SLD_Column.FieldName = "ZRBH_SLD_Column"
        Me.ZRBH_SLD_Column.Name = "ZRBH_SLD_Column"
        Me.ZRBH_SLD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_SLD_Column.Visible = True
        '
        'GridBand46
        '
        Me.GridBand46.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand46.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand46.Caption = "灌木林地"
        Me.GridBand46.Columns.Add(Me.ZRBH_GMLD_Column)
        Me.GridBand46.Name = "GridBand46"
        Me.GridBand46.Width = 75
        '
        'ZRBH_GMLD_Column
        '
        Me.ZRBH_GMLD_Column.Caption = "38"
        Me.ZRBH_GMLD_Column.FieldName = "ZRBH_GMLD_Column"
        Me.ZRBH_GMLD_Column.Name = "ZRBH_GMLD_Column"
        Me.ZRBH_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_GMLD_Column.Visible = True
        '
        'GridBand47
        '
        Me.GridBand47.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand47.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand47.Caption = "灌丛地"
        Me.GridBand47.Columns.Add(Me.ZRBH_GCD_Column)
        Me.GridBand47.Name = "GridBand47"
        Me.GridBand47.Width = 75
        '
        'ZRBH_GCD_Column
        '
        Me.ZRBH_GCD_Column.Caption = "39"
        Me.ZRBH_GCD_Column.FieldName = "ZRBH_GCD_Column"
        Me.ZRBH_GCD_Column.Name = "ZRBH_GCD_Column"
        Me.ZRBH_GCD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_GCD_Column.Visible = True
        '
        'GridBand48
        '
        Me.GridBand48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand48.Caption = "未成林地"
        Me.GridBand48.Columns.Add(Me.ZRBH_WCLD_Column)
        Me.GridBand48.Name = "GridBand48"
        Me.GridBand48.Width = 75
        '
        'ZRBH_WCLD_Column
        '
        Me.ZRBH_WCLD_Column.Caption = "40"
        Me.ZRBH_WCLD_Column.FieldName = "ZRBH_WCLD_Column"
        Me.ZRBH_WCLD_Column.Name = "ZRBH_WCLD_Column"
        Me.ZRBH_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_WCLD_Column.Visible = True
        '
        'GridBand49
        '
        Me.GridBand49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand49.Caption = "宜林地"
        Me.GridBand49.Columns.Add(Me.ZRBH_YL_Column)
        Me.GridBand49.Name = "GridBand49"
        Me.GridBand49.Width = 75
        '
        'ZRBH_YL_Column
        '
        Me.ZRBH_YL_Column.Caption = "41"
        Me.ZRBH_YL_Column.FieldName = "ZRBH_YL_Column"
        Me.ZRBH_YL_Column.Name = "ZRBH_YL_Column"
        Me.ZRBH_YL_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_YL_Column.Visible = True
        '
        'GridBand50
        '
        Me.GridBand50.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand50.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand50.Caption = "苗圃地"
        Me.GridBand50.Columns.Add(Me.ZRBH_MPD_Column)
        Me.GridBand50.Name = "GridBand50"
        Me.GridBand50.Width = 75
        '
        'ZRBH_MPD_Column
        '
        Me.ZRBH_MPD_Column.Caption = "42"
        Me.ZRBH_MPD_Column.FieldName = "ZRBH_MPD_Column"
        Me.ZRBH_MPD_Column.Name = "ZRBH_MPD_Column"
        Me.ZRBH_MPD_Column.OptionsColumn.AllowEdit = False
        Me.ZRBH_MPD_Column.Visible = True
        '
        'GridBand33
        '
        Me.GridBand33.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand33.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand33.Caption = "国防林"
        Me.GridBand33.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand51, Me.GridBand52, Me.GridBand53, Me.GridBand54, Me.GridBand55, Me.GridBand56, Me.GridBand57, Me.GridBand58})
        Me.GridBand33.Name = "GridBand33"
        Me.GridBand33.Width = 600
        '
        'GridBand51
        '
        Me.GridBand51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand51.Caption = "合计"
        Me.GridBand51.Columns.Add(Me.GFL_Area_Column)
        Me.GridBand51.Name = "GridBand51"
        Me.GridBand51.Width = 75
        '
        'GFL_Area_Column
        '
        Me.GFL_Area_Column.Caption = "43"
        Me.GFL_Area_Column.FieldName = "GFL_Area_Column"
        Me.GFL_Area_Column.Name = "GFL_Area_Column"
        Me.GFL_Area_Column.OptionsColumn.AllowEdit = False
        Me.GFL_Area_Column.Visible = True
        '
        'GridBand52
        '
        Me.GridBand52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand52.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand52.Caption = "有林地"
        Me.GridBand52.Columns.Add(Me.GFL_YLD_Column)
        Me.GridBand52.Name = "GridBand52"
        Me.GridBand52.Width = 75
        '
        'GFL_YLD_Column
        '
        Me.GFL_YLD_Column.Caption = "44"
        Me.GFL_YLD_Column.FieldName = "GFL_YLD_Column"
        Me.GFL_YLD_Column.Name = "GFL_YLD_Column"
        Me.GFL_YLD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_YLD_Column.Visible = True
        '
        'GridBand53
        '
        Me.GridBand53.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand53.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand53.Caption = "疏林地"
        Me.GridBand53.Columns.Add(Me.GFL_SLD_Column)
        Me.GridBand53.Name = "GridBand53"
        Me.GridBand53.Width = 75
        '
        'GFL_SLD_Column
        '
        Me.GFL_SLD_Column.Caption = "45"
        Me.GFL_SLD_Column.FieldName = "GFL_SLD_Column"
        Me.GFL_SLD_Column.Name = "GFL_SLD_Column"
        Me.GFL_SLD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_SLD_Column.Visible = True
        '
        'GridBand54
        '
        Me.GridBand54.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand54.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand54.Caption = "灌木林地"
        Me.GridBand54.Columns.Add(Me.GFL_GMLD_Column)
        Me.GridBand54.Name = "GridBand54"
        Me.GridBand54.Width = 75
        '
        'GFL_GMLD_Column
        '
        Me.GFL_GMLD_Column.Caption = "46"
        Me.GFL_GMLD_Column.FieldName = "GFL_GMLD_Column"
        Me.GFL_GMLD_Column.Name = "GFL_GMLD_Column"
        Me.GFL_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_GMLD_Column.Visible = True
        '
        'GridBand55
        '
        Me.GridBand55.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand55.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand55.Caption = "灌丛地"
        Me.GridBand55.Columns.Add(Me.GFL_GCD_Column)
        Me.GridBand55.Name = "GridBand55"
        Me.GridBand55.Width = 75
        '
        'GFL_GCD_Column
        '
        Me.GFL_GCD_Column.Caption = "47"
        Me.GFL_GCD_Column.FieldName = "GFL_GCD_Column"
        Me.GFL_GCD_Column.Name = "GFL_GCD_Column"
        Me.GFL_GCD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_GCD_Column.Visible = True
        '
        'GridBand56
        '
        Me.GridBand56.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand56.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand56.Caption = "未成林地"
        Me.GridBand56.Columns.Add(Me.GFL_WCLD_Column)
        Me.GridBand56.Name = "GridBand56"
        Me.GridBand56.Width = 75
        '
        'GFL_WCLD_Column
        '
        Me.GFL_WCLD_Column.Caption = "48"
        Me.GFL_WCLD_Column.FieldName = "GFL_WCLD_Column"
        Me.GFL_WCLD_Column.Name = "GFL_WCLD_Column"
        Me.GFL_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_WCLD_Column.Visible = True
        '
        'GridBand57
        '
        Me.GridBand57.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand57.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand57.Caption = "宜林地"
        Me.GridBand57.Columns.Add(Me.GFL_YL_Column)
        Me.GridBand57.Name = "GridBand57"
        Me.GridBand57.Width = 75
        '
        'GFL_YL_Column
        '
        Me.GFL_YL_Column.Caption = "49"
        Me.GFL_YL_Column.FieldName = "GFL_YL_Column"
        Me.GFL_YL_Column.Name = "GFL_YL_Column"
        Me.GFL_YL_Column.OptionsColumn.AllowEdit = False
        Me.GFL_YL_Column.Visible = True
        '
        'GridBand58
        '
        Me.GridBand58.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand58.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand58.Caption = "苗圃地"
        Me.GridBand58.Columns.Add(Me.GFL_MPD_Column)
        Me.GridBand58.Name = "GridBand58"
        Me.GridBand58.Width = 75
        '
        'GFL_MPD_Column
        '
        Me.GFL_MPD_Column.Caption = "50"
        Me.GFL_MPD_Column.FieldName = "GFL_MPD_Column"
        Me.GFL_MPD_Column.Name = "GFL_MPD_Column"
        Me.GFL_MPD_Column.OptionsColumn.AllowEdit = False
        Me.GFL_MPD_Column.Visible = True
        '
        'GridBand34
        '
        Me.GridBand34.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand34.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand34.Caption = "其他林种"
        Me.GridBand34.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand59, Me.GridBand60, Me.GridBand61, Me.GridBand62, Me.GridBand63, Me.GridBand64, Me.GridBand65, Me.GridBand66})
        Me.GridBand34.Name = "GridBand34"
        Me.GridBand34.Width = 600
        '
        'GridBand59
        '
        Me.GridBand59.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand59.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand59.Caption = "合计"
        Me.GridBand59.Columns.Add(Me.OTHER_Area_Column)
        Me.GridBand59.Name = "GridBand59"
        Me.GridBand59.Width = 75
        '
        'OTHER_Area_Column
        '
        Me.OTHER_Area_Column.Caption = "51"
        Me.OTHER_Area_Column.FieldName = "OTHER_Area_Column"
        Me.OTHER_Area_Column.Name = "OTHER_Area_Column"
        Me.OTHER_Area_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_Area_Column.Visible = True
        '
        'GridBand60
        '
        Me.GridBand60.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand60.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand60.Caption = "有林地"
        Me.GridBand60.Columns.Add(Me.OTHER_YLD_Column)
        Me.GridBand60.Name = "GridBand60"
        Me.GridBand60.Width = 75
        '
        'OTHER_YLD_Column
        '
        Me.OTHER_YLD_Column.Caption = "52"
        Me.OTHER_YLD_Column.FieldName = "OTHER_YLD_Column"
        Me.OTHER_YLD_Column.Name = "OTHER_YLD_Column"
        Me.OTHER_YLD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_YLD_Column.Visible = True
        '
        'GridBand61
        '
        Me.GridBand61.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand61.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand61.Caption = "疏林地"
        Me.GridBand61.Columns.Add(Me.OTHER_SLD_Column)
        Me.GridBand61.Name = "GridBand61"
        Me.GridBand61.Width = 75
        '
        'OTHER_SLD_Column
        '
        Me.OTHER_SLD_Column.Caption = "53"
        Me.OTHER_SLD_Column.FieldName = "OTHER_SLD_Column"
        Me.OTHER_SLD_Column.Name = "OTHER_SLD_Column"
        Me.OTHER_SLD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_SLD_Column.Visible = True
        '
        'GridBand62
        '
        Me.GridBand62.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand62.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand62.Caption = "灌木林地"
        Me.GridBand62.Columns.Add(Me.OTHER_GMLD_Column)
        Me.GridBand62.Name = "GridBand62"
        Me.GridBand62.Width = 75
        '
        'OTHER_GMLD_Column
        '
        Me.OTHER_GMLD_Column.Caption = "54"
        Me.OTHER_GMLD_Column.FieldName = "OTHER_GMLD_Column"
        Me.OTHER_GMLD_Column.Name = "OTHER_GMLD_Column"
        Me.OTHER_GMLD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_GMLD_Column.Visible = True
        '
        'GridBand63
        '
        Me.GridBand63.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand63.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand63.Caption = "灌丛地"
        Me.GridBand63.Columns.Add(Me.OTHER_GCD_Column)
        Me.GridBand63.Name = "GridBand63"
        Me.GridBand63.Width = 75
        '
        'OTHER_GCD_Column
        '
        Me.OTHER_GCD_Column.Caption = "55"
        Me.OTHER_GCD_Column.FieldName = "OTHER_GCD_Column"
        Me.OTHER_GCD_Column.Name = "OTHER_GCD_Column"
        Me.OTHER_GCD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_GCD_Column.Visible = True
        '
        'GridBand64
        '
        Me.GridBand64.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand64.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand64.Caption = "未成林地"
        Me.GridBand64.Columns.Add(Me.OTHER_WCLD_Column)
        Me.GridBand64.Name = "GridBand64"
        Me.GridBand64.Width = 75
        '
        'OTHER_WCLD_Column
        '
        Me.OTHER_WCLD_Column.Caption = "56"
        Me.OTHER_WCLD_Column.FieldName = "OTHER_WCLD_Column"
        Me.OTHER_WCLD_Column.Name = "OTHER_WCLD_Column"
        Me.OTHER_WCLD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_WCLD_Column.Visible = True
        '
        'GridBand65
        '
        Me.GridBand65.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand65.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand65.Caption = "宜林地"
        Me.GridBand65.Columns.Add(Me.OTHER_YL_Column)
        Me.GridBand65.Name = "GridBand65"
        Me.GridBand65.Width = 75
        '
        'OTHER_YL_Column
        '
        Me.OTHER_YL_Column.Caption = "57"
        Me.OTHER_YL_Column.FieldName = "OTHER_YL_Column"
        Me.OTHER_YL_Column.Name = "OTHER_YL_Column"
        Me.OTHER_YL_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_YL_Column.Visible = True
        '
        'GridBand66
        '
        Me.GridBand66.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand66.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand66.Caption = "苗圃地"
        Me.GridBand66.Columns.Add(Me.OTHER_MPD_Column)
        Me.GridBand66.Name = "GridBand66"
        Me.GridBand66.Width = 75
        '
        'OTHER_MPD_Column
        '
        Me.OTHER_MPD_Column.Caption = "58"
        Me.OTHER_MPD_Column.FieldName = "OTHER_MPD_Column"
        Me.OTHER_MPD_Column.Name = "OTHER_MPD_Column"
        Me.OTHER_MPD_Column.OptionsColumn.AllowEdit = False
        Me.OTHER_MPD_Column.Visible = True
        '
        'BandedGridView2
        '
        Me.BandedGridView2.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand9})
        Me.BandedGridView2.GridControl = Me.GridControl1
        Me.BandedGridView2.Name = "BandedGridView2"
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "GridBand9"
        Me.GridBand9.Name = "GridBand9"
        '
        'UCGYLReportDetail
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReportDetail"
        Me.Size = New System.Drawing.Size(584, 344)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
