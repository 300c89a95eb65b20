Partial Class PublicForestModule
    Inherits Quanevo.SmartClient.BaseModule.UCBaseModule

    '窗体重写处置以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents NavBarControlMain As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGYL As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainerGYL As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents Pic_exit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents MaintenancePicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents StatisticsPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents InputPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents QueryPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents QueryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatisticsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InputButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Btn_GYlend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MaintenanceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergePicture As DevExpress.XtraEditors.PictureEdit
    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PublicForestModule))
        Me.NavBarControlMain = New DevExpress.XtraNavBar.NavBarControl()
        Me.NavBarGYL = New DevExpress.XtraNavBar.NavBarGroup()
        Me.NavBarGroupControlContainerGYL = New DevExpress.XtraNavBar.NavBarGroupControlContainer()
        Me.QueryPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.QueryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MergePicture = New DevExpress.XtraEditors.PictureEdit()
        Me.MergeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Pic_exit = New DevExpress.XtraEditors.PictureEdit()
        Me.Btn_GYlend = New DevExpress.XtraEditors.SimpleButton()
        Me.MaintenancePicture = New DevExpress.XtraEditors.PictureEdit()
        Me.MaintenanceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatisticsPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.StatisticsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.InputPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.InputButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.NavBarControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavBarControlMain.SuspendLayout()
        Me.NavBarGroupControlContainerGYL.SuspendLayout()
        CType(Me.QueryPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MergePicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_exit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaintenancePicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatisticsPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InputPicture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NavBarControlMain
        '
        Me.NavBarControlMain.ActiveGroup = Me.NavBarGYL
        Me.NavBarControlMain.AllowDrop = True
        Me.NavBarControlMain.Controls.Add(Me.NavBarGroupControlContainerGYL)
        Me.NavBarControlMain.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.NavBarGYL})
        Me.NavBarControlMain.Location = New System.Drawing.Point(0, 0)
        Me.NavBarControlMain.Name = "NavBarControlMain"
        Me.NavBarControlMain.Size = New System.Drawing.Size(328, 424)
        Me.NavBarControlMain.TabIndex = 1
        Me.NavBarControlMain.Text = "NavBarControl1"
        '
        'NavBarGYL
        '
        Me.NavBarGYL.Caption = "重点公益林管理"
        Me.NavBarGYL.ControlContainer = Me.NavBarGroupControlContainerGYL
        Me.NavBarGYL.Expanded = True
        Me.NavBarGYL.GroupClientHeight = 305
        Me.NavBarGYL.GroupStyle = DevExpress.XtraNavBar.NavBarGroupStyle.ControlContainer
        Me.NavBarGYL.Name = "NavBarGYL"
        '
        'NavBarGroupControlContainerGYL
        '
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.QueryPicture)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.QueryButton)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.MergePicture)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.MergeButton)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.Pic_exit)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.Btn_GYlend)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.MaintenancePicture)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.MaintenanceButton)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.StatisticsPicture)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.StatisticsButton)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.InputPicture)
        Me.NavBarGroupControlContainerGYL.Controls.Add(Me.InputButton)
        Me.NavBarGroupControlContainerGYL.Name = "NavBarGroupControlContainerGYL"
        Me.NavBarGroupControlContainerGYL.Size = New System.Drawing.Size(325, 304)
        Me.NavBarGroupControlContainerGYL.TabIndex = 0
        '
        'QueryPicture
        '
        Me.QueryPicture.EditValue = CType(resources.GetObject("Pic_sjcx.EditValue"), Object)
        Me.QueryPicture.Location = New System.Drawing.Point(128, 16)
        Me.QueryPicture.Name = "QueryPicture"
        Me.QueryPicture.Size = New System.Drawing.Size(64, 56)
        Me.QueryPicture.TabIndex = 27
        '
        'QueryButton
        '
        Me.QueryButton.Appearance.Options.UseTextOptions = True
        Me.QueryButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.QueryButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.QueryButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.QueryButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.QueryButton.Location = New System.Drawing.Point(120, 8)
        Me.QueryButton.Name = "QueryButton"
        Me.QueryButton.Size = New System.Drawing.Size(80, 104)
        Me.QueryButton.TabIndex = 26
        Me.QueryButton.Text = "公益林数据查询"
        '
        'MergePicture
        '
        Me.MergePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MergePicture.EditValue = CType(resources.GetObject("Pic_sjhb.EditValue"), Object)
        Me.MergePicture.Location = New System.Drawing.Point(24, 136)
        Me.MergePicture.Name = "MergePicture"
        Me.MergePicture.Size = New System.Drawing.Size(64, 56)
        Me.MergePicture.TabIndex = 25
        '
        'MergeButton
        '
        Me.MergeButton.Appearance.Options.UseTextOptions = True
        Me.MergeButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MergeButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.MergeButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MergeButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MergeButton.Location = New System.Drawing.Point(16, 128)
        Me.MergeButton.Name = "MergeButton"
        Me.MergeButton.Size = New System.Drawing.Size(80, 104)
        Me.MergeButton.TabIndex = 24
        Me.MergeButton.Text = "公益林数据合并"
        '
        'Pic_exit
        '
        Me.Pic_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_exit.EditValue = CType(resources.GetObject("Pic_exit.EditValue"), Object)
        Me.Pic_exit.Location = New System.Drawing.Point(232, 136)
        Me.Pic_exit.Name = "Pic_exit"
        Me.Pic_exit.Size = New System.Drawing.Size(64, 56)
        Me.Pic_exit.TabIndex = 23
        '
        'Btn_GYlend
        '
        Me.Btn_GYlend.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlend.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlend.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlend.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlend.Location = New System.Drawing.Point(224, 128)
        Me.Btn_GYlend.Name = "Btn_GYlend"
        Me.Btn_GYlend.Size = New System.Drawing.Size(80, 104)
        Me.Btn_GYlend.TabIndex = 22
        Me.Btn_GYlend.Text = "退             出           "
        '
        'MaintenancePicture
        '
        Me.MaintenancePicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaintenancePicture.EditValue = CType(resources.GetObject("Pic_xtwh.EditValue"), Object)
        Me.MaintenancePicture.Location = New System.Drawing.Point(128, 136)
        Me.MaintenancePicture.Name = "MaintenancePicture"
        Me.MaintenancePicture.Size = New System.Drawing.Size(64, 56)
        Me.MaintenancePicture.TabIndex = 21
        '
        'MaintenanceButton
        '
        Me.MaintenanceButton.Appearance.Options.UseTextOptions = True
        Me.MaintenanceButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MaintenanceButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.MaintenanceButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.MaintenanceButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MaintenanceButton.Location = New System.Drawing.Point(120, 128)
        Me.MaintenanceButton.Name = "MaintenanceButton"
        Me.MaintenanceButton.Size = New System.Drawing.Size(80, 104)
        Me.MaintenanceButton.TabIndex = 20
        Me.MaintenanceButton.Text = "公益林系统维护"
        '
        'StatisticsPicture
        '
        Me.StatisticsPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StatisticsPicture.EditValue = CType(resources.GetObject("Pic_gylxxtj.EditValue"), Object)
        Me.StatisticsPicture.Location = New System.Drawing.Point(232, 16)
        Me.StatisticsPicture.Name = "StatisticsPicture"
        Me.StatisticsPicture.Size = New System.Drawing.Size(64, 56)
        Me.StatisticsPicture.TabIndex = 15
        '
        'StatisticsButton
        '
        Me.StatisticsButton.Appearance.Options.UseTextOptions = True
        Me.StatisticsButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.StatisticsButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.StatisticsButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.StatisticsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StatisticsButton.Location = New System.Drawing.Point(224, 8)
        Me.StatisticsButton.Name = "StatisticsButton"
        Me.StatisticsButton.Size = New System.Drawing.Size(80, 104)
        Me.StatisticsButton.TabIndex = 14
        Me.StatisticsButton.Text = "公益林信息统计"
        '
        'InputPicture
        '
        Me.InputPicture.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InputPicture.EditValue = CType(resources.GetObject("Pic_xbsjlr.EditValue"), Object)
        Me.InputPicture.Location = New System.Drawing.Point(24, 16)
        Me.InputPicture.Name = "InputPicture"
        Me.InputPicture.Size = New System.Drawing.Size(64, 56)
        Me.InputPicture.TabIndex = 1
        '
        'InputButton
        '
        Me.InputButton.Appearance.Options.UseTextOptions = True
        Me.InputButton.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.InputButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.InputButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.InputButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InputButton.Location = New System.Drawing.Point(16, 8)
        Me.InputButton.Name = "InputButton"
        Me.InputButton.Size = New System.Drawing.Size(80, 104)
        Me.InputButton.TabIndex = 0
        Me.InputButton.Text = "公益林数据录入"
        '
        'PublicForestModule
        '
        Me.Controls.Add(Me.NavBarControlMain)
        Me.Name = "PublicForestModule"
        Me.Size = New System.Drawing.Size(704, 424)
        CType(Me.NavBarControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavBarControlMain.ResumeLayout(False)
        Me.NavBarGroupControlContainerGYL.ResumeLayout(False)
        CType(Me.QueryPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MergePicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_exit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaintenancePicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatisticsPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InputPicture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
