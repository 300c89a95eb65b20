<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCGYLReport1
    Inherits UCGYLReportBase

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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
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
    Friend WithEvents GridBand20 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand21 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand25 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand26 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand27 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents GridBand28 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents OwnerColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents TotalAreaColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ForestAreaColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SparseForestColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ShrubColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents UnstockedForestColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents SuitableLandColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents NurseryColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedTotalColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedForestColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedSparseColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedShrubColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedUnstockedColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedSuitableColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents ProtectedNurseryColumn As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.OwnerColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand4 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand6 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.TotalAreaColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand8 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ForestAreaColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand10 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SparseForestColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand11 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ShrubColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridBand12 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.UnstockedForestColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand13 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.SuitableLandColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand18 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.NurseryColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand5 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.GridBand19 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedTotalColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand20 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedForestColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand21 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedSparseColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand25 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedShrubColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand26 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedUnstockedColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand27 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedSuitableColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        Me.GridBand28 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
        Me.ProtectedNurseryColumn = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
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
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.BandedGridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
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
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1, Me.GridBand4, Me.GridBand5})
        Me.BandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.OwnerColumn, Me.TotalAreaColumn, Me.ForestAreaColumn, Me.SparseForestColumn, Me.ShrubColumn, Me.UnstockedForestColumn, Me.SuitableLandColumn, Me.NurseryColumn, Me.ProtectedTotalColumn, Me.ProtectedForestColumn, Me.ProtectedSparseColumn, Me.ProtectedShrubColumn, Me.ProtectedUnstockedColumn, Me.ProtectedSuitableColumn, Me.ProtectedNurseryColumn})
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
        'GridBand1
        '
        Me.GridBand1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand1.Caption = "权属"
        Me.GridBand1.Columns.Add(Me.OwnerColumn)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.Width = 75
        '
        'OwnerColumn
        '
        Me.OwnerColumn.AppearanceCell.Options.UseTextOptions = True
        Me.OwnerColumn.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.OwnerColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.OwnerColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.OwnerColumn.Caption = "甲"
        Me.OwnerColumn.FieldName = "C0"
        Me.OwnerColumn.Name = "C0"
        Me.OwnerColumn.OptionsFilter.AllowFilter = False
        Me.OwnerColumn.Visible = True
        '
        'GridBand4
        '
        Me.GridBand4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand4.Caption = "合计"
        Me.GridBand4.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand6, Me.GridBand8, Me.GridBand10, Me.GridBand11, Me.GridBand12, Me.GridBand13, Me.GridBand18})
        Me.GridBand4.Name = "GridBand4"
        Me.GridBand4.Width = 525
        '
        'GridBand6
        '
        Me.GridBand6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand6.Caption = "合计"
        Me.GridBand6.Columns.Add(Me.TotalAreaColumn)
        Me.GridBand6.Name = "GridBand6"
        Me.GridBand6.Width = 75
        '
        'TotalAreaColumn
        '
        Me.TotalAreaColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.TotalAreaColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TotalAreaColumn.Caption = "1"
        Me.TotalAreaColumn.FieldName = "C1"
        Me.TotalAreaColumn.Name = "C1"
        Me.TotalAreaColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.TotalAreaColumn.OptionsFilter.AllowFilter = False
        Me.TotalAreaColumn.Visible = True
        '
        'GridBand8
        '
        Me.GridBand8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand8.Caption = "有林地"
        Me.GridBand8.Columns.Add(Me.ForestAreaColumn)
        Me.GridBand8.Name = "GridBand8"
        Me.GridBand8.Width = 75
        '
        'ForestAreaColumn
        '
        Me.ForestAreaColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ForestAreaColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ForestAreaColumn.Caption = "2"
        Me.ForestAreaColumn.FieldName = "C2"
        Me.ForestAreaColumn.Name = "C2"
        Me.ForestAreaColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ForestAreaColumn.OptionsFilter.AllowFilter = False
        Me.ForestAreaColumn.Visible = True
        '
        'GridBand10
        '
        Me.GridBand10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand10.Caption = "疏林地"
        Me.GridBand10.Columns.Add(Me.SparseForestColumn)
        Me.GridBand10.Name = "GridBand10"
        Me.GridBand10.Width = 75
        '
        'SparseForestColumn
        '
        Me.SparseForestColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SparseForestColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SparseForestColumn.Caption = "3"
        Me.SparseForestColumn.FieldName = "C3"
        Me.SparseForestColumn.Name = "C3"
        Me.SparseForestColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.SparseForestColumn.OptionsFilter.AllowFilter = False
        Me.SparseForestColumn.Visible = True
        '
        'GridBand11
        '
        Me.GridBand11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand11.Caption = "灌木林地"
        Me.GridBand11.Columns.Add(Me.ShrubColumn)
        Me.GridBand11.Name = "GridBand11"
        Me.GridBand11.Width = 75
        '
        'ShrubColumn
        '
        Me.ShrubColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ShrubColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ShrubColumn.Caption = "4"
        Me.ShrubColumn.FieldName = "C4"
        Me.ShrubColumn.Name = "C4"
        Me.ShrubColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ShrubColumn.OptionsFilter.AllowFilter = False
        Me.ShrubColumn.Visible = True
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'GridBand12
        '
        Me.GridBand12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand12.Caption = "未成林地"
        Me.GridBand12.Columns.Add(Me.UnstockedForestColumn)
        Me.GridBand12.Name = "GridBand12"
        Me.GridBand12.Width = 75
        '
        'UnstockedForestColumn
        '
        Me.UnstockedForestColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.UnstockedForestColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.UnstockedForestColumn.Caption = "5"
        Me.UnstockedForestColumn.FieldName = "C5"
        Me.UnstockedForestColumn.Name = "C5"
        Me.UnstockedForestColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.UnstockedForestColumn.OptionsFilter.AllowFilter = False
        Me.UnstockedForestColumn.Visible = True
        '
        'GridBand13
        '
        Me.GridBand13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand13.Caption = "宜林地"
        Me.GridBand13.Columns.Add(Me.SuitableLandColumn)
        Me.GridBand13.Name = "GridBand13"
        Me.GridBand13.Width = 75
        '
        'SuitableLandColumn
        '
        Me.SuitableLandColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.SuitableLandColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SuitableLandColumn.Caption = "6"
        Me.SuitableLandColumn.FieldName = "C6"
        Me.SuitableLandColumn.Name = "C6"
        Me.SuitableLandColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.SuitableLandColumn.OptionsFilter.AllowFilter = False
        Me.SuitableLandColumn.Visible = True
        '
        'GridBand18
        '
        Me.GridBand18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand18.Caption = "苗圃地"
        Me.GridBand18.Columns.Add(Me.NurseryColumn)
        Me.GridBand18.Name = "GridBand18"
        Me.GridBand18.Width = 75
        '
        'NurseryColumn
        '
        Me.NurseryColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.NurseryColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.NurseryColumn.Caption = "7"
        Me.NurseryColumn.FieldName = "C7"
        Me.NurseryColumn.Name = "C7"
        Me.NurseryColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.NurseryColumn.OptionsFilter.AllowFilter = False
        Me.NurseryColumn.Visible = True
        '
        'GridBand5
        '
        Me.GridBand5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand5.Caption = "其中：天保工程区内"
        Me.GridBand5.Children.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand19, Me.GridBand20, Me.GridBand21, Me.GridBand25, Me.GridBand26, Me.GridBand27, Me.GridBand28})
        Me.GridBand5.Name = "GridBand5"
        Me.GridBand5.Width = 525
        '
        'GridBand19
        '
        Me.GridBand19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand19.Caption = "合计"
        Me.GridBand19.Columns.Add(Me.ProtectedTotalColumn)
        Me.GridBand19.Name = "GridBand19"
        Me.GridBand19.Width = 75
        '
        'ProtectedTotalColumn
        '
        Me.ProtectedTotalColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedTotalColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedTotalColumn.Caption = "8"
        Me.ProtectedTotalColumn.FieldName = "C8"
        Me.ProtectedTotalColumn.Name = "C8"
        Me.ProtectedTotalColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedTotalColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedTotalColumn.Visible = True
        '
        'GridBand20
        '
        Me.GridBand20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand20.Caption = "有林地"
        Me.GridBand20.Columns.Add(Me.ProtectedForestColumn)
        Me.GridBand20.Name = "GridBand20"
        Me.GridBand20.Width = 75
        '
        'ProtectedForestColumn
        '
        Me.ProtectedForestColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedForestColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedForestColumn.Caption = "9"
        Me.ProtectedForestColumn.FieldName = "C9"
        Me.ProtectedForestColumn.Name = "C9"
        Me.ProtectedForestColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedForestColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedForestColumn.Visible = True
        '
        'GridBand21
        '
        Me.GridBand21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand21.Caption = "疏林地"
        Me.GridBand21.Columns.Add(Me.ProtectedSparseColumn)
        Me.GridBand21.Name = "GridBand21"
        Me.GridBand21.Width = 75
        '
        'ProtectedSparseColumn
        '
        Me.ProtectedSparseColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedSparseColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedSparseColumn.Caption = "10"
        Me.ProtectedSparseColumn.FieldName = "C10"
        Me.ProtectedSparseColumn.Name = "C10"
        Me.ProtectedSparseColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedSparseColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedSparseColumn.Visible = True
        '
        'GridBand25
        '
        Me.GridBand25.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand25.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand25.Caption = "灌木林地"
        Me.GridBand25.Columns.Add(Me.ProtectedShrubColumn)
        Me.GridBand25.Name = "GridBand25"
        Me.GridBand25.Width = 75
        '
        'ProtectedShrubColumn
        '
        Me.ProtectedShrubColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedShrubColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedShrubColumn.Caption = "11"
        Me.ProtectedShrubColumn.FieldName = "C11"
        Me.ProtectedShrubColumn.Name = "C11"
        Me.ProtectedShrubColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedShrubColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedShrubColumn.Visible = True
        '
        'GridBand26
        '
        Me.GridBand26.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand26.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand26.Caption = "未成林地"
        Me.GridBand26.Columns.Add(Me.ProtectedUnstockedColumn)
        Me.GridBand26.Name = "GridBand26"
        Me.GridBand26.Width = 75
        '
        'ProtectedUnstockedColumn
        '
        Me.ProtectedUnstockedColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedUnstockedColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedUnstockedColumn.Caption = "12"
        Me.ProtectedUnstockedColumn.FieldName = "C12"
        Me.ProtectedUnstockedColumn.Name = "C12"
        Me.ProtectedUnstockedColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedUnstockedColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedUnstockedColumn.Visible = True
        '
        'GridBand27
        '
        Me.GridBand27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand27.Caption = "宜林地"
        Me.GridBand27.Columns.Add(Me.ProtectedSuitableColumn)
        Me.GridBand27.Name = "GridBand27"
        Me.GridBand27.Width = 75
        '
        'ProtectedSuitableColumn
        '
        Me.ProtectedSuitableColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedSuitableColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedSuitableColumn.Caption = "13"
        Me.ProtectedSuitableColumn.FieldName = "C13"
        Me.ProtectedSuitableColumn.Name = "C13"
        Me.ProtectedSuitableColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedSuitableColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedSuitableColumn.Visible = True
        '
        'GridBand28
        '
        Me.GridBand28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridBand28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridBand28.Caption = "苗圃地"
        Me.GridBand28.Columns.Add(Me.ProtectedNurseryColumn)
        Me.GridBand28.Name = "GridBand28"
        Me.GridBand28.Width = 75
        '
        'ProtectedNurseryColumn
        '
        Me.ProtectedNurseryColumn.AppearanceHeader.Options.UseTextOptions = True
        Me.ProtectedNurseryColumn.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ProtectedNurseryColumn.Caption = "14"
        Me.ProtectedNurseryColumn.FieldName = "C14"
        Me.ProtectedNurseryColumn.Name = "C14"
        Me.ProtectedNurseryColumn.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.ProtectedNurseryColumn.OptionsFilter.AllowFilter = False
        Me.ProtectedNurseryColumn.Visible = True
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
        Me.GridColumn2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.GridColumn3.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.GridColumn4.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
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
        'UCGYLReport1
        '
        Me.Controls.Add(Me.GridControl1)
        Me.Name = "UCGYLReport1"
        Me.Size = New System.Drawing.Size(664, 352)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
