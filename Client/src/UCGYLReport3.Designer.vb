<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReport3
    Inherits UCGYLReportBase

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand29 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.CA = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C0 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C2 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C3 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C4 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C5 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C6 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C7 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.C8 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridBand9 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand23 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand24 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand22 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand17 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand3 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand7 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand14 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand16 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand15 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'GridControl1.EmbeddedNavigator
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(664, 352)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1, Me.GridView2, Me.GridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.BandPanel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BandedGridView1.Appearance.BandPanel.Options.UseFont = True
        Me.BandedGridView1.Appearance.GroupPanel.Font = New System.Drawing.Font("黑体", 14.0!, System.Drawing.FontStyle.Bold)
        Me.BandedGridView1.Appearance.GroupPanel.Options.UseFont = True
        Me.BandedGridView1.Appearance.GroupPanel.Options.UseTextOptions = True
        Me.BandedGridView1.Appearance.GroupPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand29, Me.GridBand1, Me.GridBand4, Me.GridBand5})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.CA, Me.C0, Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.C6, Me.C7, Me.C8})
        Me.BandedGridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1218, 586, 212, 186)
        Me.BandedGridView1.GridControl = Me.GridControl1
        Me.BandedGridView1.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.BandedGridView1.GroupPanelText = "实验"
        Me.BandedGridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.BandedGridView1.OptionsBehavior.Editable = False
        Me.BandedGridView1.OptionsBehavior.UseNewCustomFilterDialog = True
        Me.BandedGridView1.OptionsCustomization.AllowChangeColumnParent = True
        Me.BandedGridView1.OptionsCustomization.AllowColumnMoving = False
        Me.BandedGridView1.OptionsCustomization.AllowRowSizing = True
        Me.BandedGridView1.OptionsDetail.AutoZoomDetail = True
        Me.BandedGridView1.OptionsView.AllowCellMerge = True
        '
        'GridBand29
        '
        Me.GridBand29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand29.Caption = "单位"
        Me.GridBand29.Columns.Add(Me.CA)
        Me.GridBand29.Name = "GridBand29"
        Me.GridBand29.Width = 75
        '
        'CA
        '
        Me.CA.AppearanceCell.Options.UseTextOptions = True
        Me.CA.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CA.AppearanceHeader.Options.UseTextOptions = True
        Me.CA.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CA.Caption = "甲"
        Me.CA.FieldName = "CA"
        Me.CA.Name = "CA"
        Me.CA.Visible = True
        '
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "权属"
        Me.GridBand1.Columns.Add(Me.C0)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'C0
        '
        Me.C0.AppearanceCell.Options.UseTextOptions = True
        Me.C0.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C0.AppearanceHeader.Options.UseTextOptions = True
        Me.C0.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C0.Caption = "乙"
        Me.C0.FieldName = "C0"
        Me.C0.Name = "C0"
        Me.C0.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "合计"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6, Me.GridBand8, Me.GridBand10, Me.GridBand11})
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 300
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "合计"
        Me.GridBand6.Columns.Add(Me.C1)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 75
        '
        'C1
        '
        Me.C1.AppearanceHeader.Options.UseTextOptions = True
        Me.C1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C1.Caption = "1"
        Me.C1.FieldName = "C1"
        Me.C1.Name = "C1"
        Me.C1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C1.Visible = True
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "一级"
        Me.GridBand8.Columns.Add(Me.C2)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 75
        '
        'C2
        '
        Me.C2.AppearanceHeader.Options.UseTextOptions = True
        Me.C2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C2.Caption = "2"
        Me.C2.FieldName = "C2"
        Me.C2.Name = "C2"
        Me.C2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C2.Visible = True
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "二级"
        Me.GridBand10.Columns.Add(Me.C3)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 75
        '
        'C3
        '
        Me.C3.AppearanceHeader.Options.UseTextOptions = True
        Me.C3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C3.Caption = "3"
        Me.C3.FieldName = "C3"
        Me.C3.Name = "C3"
        Me.C3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C3.Visible = True
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "三级"
        Me.GridBand11.Columns.Add(Me.C4)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'C4
        '
        Me.C4.AppearanceHeader.Options.UseTextOptions = True
        Me.C4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C4.Caption = "4"
        Me.C4.FieldName = "C4"
        Me.C4.Name = "C4"
        Me.C4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C4.Visible = True
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "其中：天保工程区内"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand12, Me.GridBand13, Me.GridBand18, Me.GridBand19})
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 300
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "合计"
        Me.GridBand12.Columns.Add(Me.C5)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        '
        'C5
        '
        Me.C5.AppearanceHeader.Options.UseTextOptions = True
        Me.C5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C5.Caption = "5"
        Me.C5.FieldName = "C5"
        Me.C5.Name = "C5"
        Me.C5.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C5.Visible = True
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "一级"
        Me.GridBand13.Columns.Add(Me.C6)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 75
        '
        'C6
        '
        Me.C6.AppearanceHeader.Options.UseTextOptions = True
        Me.C6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C6.Caption = "6"
        Me.C6.FieldName = "C6"
        Me.C6.Name = "C6"
        Me.C6.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C6.Visible = True
        '
        'GridBand18
        '
        Me.GridBand18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand18.Caption = "二级"
        Me.GridBand18.Columns.Add(Me.C7)
        Me.GridBand18.Name = "GridBand18"
        Me.GridBand18.Width = 75
        '
        'C7
        '
        Me.C7.AppearanceHeader.Options.UseTextOptions = True
        Me.C7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C7.Caption = "7"
        Me.C7.FieldName = "C7"
        Me.C7.Name = "C7"
        Me.C7.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C7.Visible = True
        '
        'GridBand19
        '
        Me.GridBand19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand19.Caption = "三级"
        Me.GridBand19.Columns.Add(Me.C8)
        Me.GridBand19.Name = "GridBand19"
        Me.GridBand19.Width = 75
        '
        'C8
        '
        Me.C8.AppearanceHeader.Options.UseTextOptions = True
        Me.C8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.C8.Caption = "8"
        Me.C8.FieldName = "C8"
        Me.C8.Name = "C8"
        Me.C8.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.C8.Visible = True
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15})
        Me.GridView2.CustomizationFormBounds = New System.Drawing.Rectangle(1218, 586, 212, 186)
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView2.GroupPanelText = "实验"
        Me.GridView2.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsBehavior.UseNewCustomFilterDialog = True
        Me.GridView2.OptionsCustomization.AllowColumnMoving = False
        Me.GridView2.OptionsCustomization.AllowRowSizing = True
        Me.GridView2.OptionsDetail.AutoZoomDetail = True
        Me.GridView2.OptionsView.AllowCellMerge = True
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "甲"
        Me.GridColumn1.FieldName = "C0"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 20
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "1"
        Me.GridColumn2.FieldName = "C1"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 59
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "2"
        Me.GridColumn3.FieldName = "C2"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 44
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "3"
        Me.GridColumn4.FieldName = "C3"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 3
        Me.GridColumn4.Width = 48
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "4"
        Me.GridColumn5.FieldName = "C4"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 4
        Me.GridColumn5.Width = 58
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "5"
        Me.GridColumn6.FieldName = "C5"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 5
        Me.GridColumn6.Width = 26
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "6"
        Me.GridColumn7.FieldName = "C6"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 6
        Me.GridColumn7.Width = 26
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "7"
        Me.GridColumn8.FieldName = "C7"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 7
        Me.GridColumn8.Width = 57
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "8"
        Me.GridColumn9.FieldName = "C8"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 8
        Me.GridColumn9.Width = 37
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "9"
        Me.GridColumn10.FieldName = "C9"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 9
        Me.GridColumn10.Width = 38
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "10"
        Me.GridColumn11.FieldName = "C10"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 10
        Me.GridColumn11.Width = 39
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "11"
        Me.GridColumn12.FieldName = "C11"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 11
        Me.GridColumn12.Width = 41
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "12"
        Me.GridColumn13.FieldName = "C12"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 12
        Me.GridColumn13.Width = 43
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "13"
        Me.GridColumn14.FieldName = "C13"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 13
        Me.GridColumn14.Width = 47
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "14"
        Me.GridColumn15.FieldName = "C14"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 14
        Me.GridColumn15.Width = 64
        '
        'GridView1
        '
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        '
        'GridBand9
        '
        Me.GridBand9.Caption = "gridBand6"
        Me.GridBand9.Name = "GridBand9"
        Me.GridBand9.Width = 45
        '
        'GridBand23
        '
        Me.GridBand23.Caption = "gridBand1"
        Me.GridBand23.Name = "GridBand23"
        Me.GridBand23.Width = 59
        '
        'GridBand24
        '
        Me.GridBand24.Caption = "gridBand2"
        Me.GridBand24.Name = "GridBand24"
        Me.GridBand24.Width = 44
        '
        'GridBand22
        '
        Me.GridBand22.Caption = "gridBand1"
        Me.GridBand22.Name = "GridBand22"
        Me.GridBand22.Width = 59
        '
        'GridBand17
        '
        Me.GridBand17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand17.Caption = "疏林地"
        Me.GridBand17.Name = "GridBand17"
        Me.GridBand17.Width = 48
        '
        'GridBand2
        '
        Me.GridBand2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand2.Caption = "合计"
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.Width = 59
        '
        'GridBand3
        '
        Me.GridBand3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand3.Caption = "有林地"
        Me.GridBand3.Name = "GridBand3"
        Me.GridBand3.Width = 44
        '
        'GridBand7
        '
        Me.GridBand7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand7.Caption = "合计"
        Me.GridBand7.Name = "GridBand7"
        '
        'GridBand14
        '
        Me.GridBand14.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand14.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand14.Caption = "其他"
        Me.GridBand14.Name = "GridBand14"
        Me.GridBand14.Width = 50
        '
        'GridBand16
        '
        Me.GridBand16.Caption = "gridBand1"
        Me.GridBand16.Name = "GridBand16"
        '
        'GridBand15
        '
        Me.GridBand15.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand15.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand15.Caption = "公益林占地面积％"
        Me.GridBand15.Name = "GridBand15"
        Me.GridBand15.Width = 45
        '
        'UCGYLReport3
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReport3"
        Me.Size = New System.Drawing.Size(664, 352)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridBand15 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand16 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents GridBand7 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand14 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand2 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand3 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand17 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand22 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand23 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand24 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridBand9 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand29 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand4 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand5 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand6 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand8 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand10 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand11 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand12 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand13 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand18 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand19 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents CA As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C0 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C2 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C3 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C4 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C5 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C6 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C7 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents C8 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
End Class
