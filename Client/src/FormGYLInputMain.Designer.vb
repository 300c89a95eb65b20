<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGYLInputMain
    Inherits FormDataEdit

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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormGYLInputMain))
        Me.PanelCommand = New DevExpress.XtraEditors.PanelControl
        Me.SupervisorFundButton = New DevExpress.XtraEditors.SimpleButton
        Me.BTNDingDianLR = New DevExpress.XtraEditors.SimpleButton
        Me.btnXiaoban = New DevExpress.XtraEditors.SimpleButton
        Me.HouseholdCompensationButton = New DevExpress.XtraEditors.SimpleButton
        Me.ForestGuardFundButton = New DevExpress.XtraEditors.SimpleButton
        Me.TendingReplantFundButton = New DevExpress.XtraEditors.SimpleButton
        Me.PublicAdminExpenseButton = New DevExpress.XtraEditors.SimpleButton
        Me.ProtectionManagementButton = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonXBdaimaluru = New DevExpress.XtraEditors.SimpleButton
        Me.PanelQuery = New DevExpress.XtraEditors.PanelControl
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.YearTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.VillageLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.TownshipLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.UnitNameLookUp = New DevExpress.XtraEditors.LookUpEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label143 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PanelList = New System.Windows.Forms.Panel
        CType(Me.PanelCommand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCommand.SuspendLayout()
        CType(Me.PanelQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelQuery.SuspendLayout()
        CType(Me.YearTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TownshipLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCommand
        '
        Me.PanelCommand.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.PanelCommand.Appearance.Options.UseBackColor = True
        Me.PanelCommand.Controls.Add(Me.SupervisorFundButton)
        Me.PanelCommand.Controls.Add(Me.BTNDingDianLR)
        Me.PanelCommand.Controls.Add(Me.btnXiaoban)
        Me.PanelCommand.Controls.Add(Me.HouseholdCompensationButton)
        Me.PanelCommand.Controls.Add(Me.ForestGuardFundButton)
        Me.PanelCommand.Controls.Add(Me.TendingReplantFundButton)
        Me.PanelCommand.Controls.Add(Me.PublicAdminExpenseButton)
        Me.PanelCommand.Controls.Add(Me.ProtectionManagementButton)
        Me.PanelCommand.Controls.Add(Me.SimpleButtonXBdaimaluru)
        Me.PanelCommand.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelCommand.Location = New System.Drawing.Point(0, 0)
        Me.PanelCommand.Name = "PanelCommand"
        Me.PanelCommand.Size = New System.Drawing.Size(96, 500)
        Me.PanelCommand.TabIndex = 0
        Me.PanelCommand.Text = "PanelControl1"
        '
        'SupervisorFundButton
        '
        Me.SupervisorFundButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupervisorFundButton.Appearance.Options.UseFont = True
        Me.SupervisorFundButton.Appearance.Options.UseTextOptions = True
        Me.SupervisorFundButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.SupervisorFundButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SupervisorFundButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SupervisorFundButton.Location = New System.Drawing.Point(16, 181)
        Me.SupervisorFundButton.Name = "btnjgrjf"
        Me.SupervisorFundButton.Size = New System.Drawing.Size(65, 37)
        Me.SupervisorFundButton.TabIndex = 70
        Me.SupervisorFundButton.Text = "护林员监管 经 费"
        '
        'BTNDingDianLR
        '
        Me.BTNDingDianLR.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTNDingDianLR.Appearance.Options.UseFont = True
        Me.BTNDingDianLR.Appearance.Options.UseTextOptions = True
        Me.BTNDingDianLR.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BTNDingDianLR.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BTNDingDianLR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BTNDingDianLR.Location = New System.Drawing.Point(16, 346)
        Me.BTNDingDianLR.Name = "BTNDingDianLR"
        Me.BTNDingDianLR.Size = New System.Drawing.Size(65, 37)
        Me.BTNDingDianLR.TabIndex = 68
        Me.BTNDingDianLR.Text = "定点监测数     据"
        '
        'btnXiaoban
        '
        Me.btnXiaoban.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnXiaoban.Appearance.Options.UseFont = True
        Me.btnXiaoban.Appearance.Options.UseTextOptions = True
        Me.btnXiaoban.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.btnXiaoban.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.btnXiaoban.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnXiaoban.Location = New System.Drawing.Point(16, 16)
        Me.btnXiaoban.Name = "btnXiaoban"
        Me.btnXiaoban.Size = New System.Drawing.Size(65, 37)
        Me.btnXiaoban.TabIndex = 63
        Me.btnXiaoban.Text = "小  班        数  据"
        '
        'HouseholdCompensationButton
        '
        Me.HouseholdCompensationButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HouseholdCompensationButton.Appearance.Options.UseFont = True
        Me.HouseholdCompensationButton.Appearance.Options.UseTextOptions = True
        Me.HouseholdCompensationButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HouseholdCompensationButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.HouseholdCompensationButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HouseholdCompensationButton.Location = New System.Drawing.Point(16, 71)
        Me.HouseholdCompensationButton.Name = "btnnhbc"
        Me.HouseholdCompensationButton.Size = New System.Drawing.Size(65, 37)
        Me.HouseholdCompensationButton.TabIndex = 64
        Me.HouseholdCompensationButton.Text = "农户补偿   资   金"
        '
        'ForestGuardFundButton
        '
        Me.ForestGuardFundButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForestGuardFundButton.Appearance.Options.UseFont = True
        Me.ForestGuardFundButton.Appearance.Options.UseTextOptions = True
        Me.ForestGuardFundButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ForestGuardFundButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ForestGuardFundButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ForestGuardFundButton.Location = New System.Drawing.Point(16, 126)
        Me.ForestGuardFundButton.Name = "btnhlyjf"
        Me.ForestGuardFundButton.Size = New System.Drawing.Size(65, 37)
        Me.ForestGuardFundButton.TabIndex = 65
        Me.ForestGuardFundButton.Text = "护 林 员     经    费"
        '
        'TendingReplantFundButton
        '
        Me.TendingReplantFundButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TendingReplantFundButton.Appearance.Options.UseFont = True
        Me.TendingReplantFundButton.Appearance.Options.UseTextOptions = True
        Me.TendingReplantFundButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.TendingReplantFundButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TendingReplantFundButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TendingReplantFundButton.Location = New System.Drawing.Point(16, 236)
        Me.TendingReplantFundButton.Name = "btnfybz"
        Me.TendingReplantFundButton.Size = New System.Drawing.Size(65, 37)
        Me.TendingReplantFundButton.TabIndex = 66
        Me.TendingReplantFundButton.Text = "抚育补植经    费"
        '
        'PublicAdminExpenseButton
        '
        Me.PublicAdminExpenseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PublicAdminExpenseButton.Appearance.Options.UseFont = True
        Me.PublicAdminExpenseButton.Appearance.Options.UseTextOptions = True
        Me.PublicAdminExpenseButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.PublicAdminExpenseButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.PublicAdminExpenseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PublicAdminExpenseButton.Location = New System.Drawing.Point(16, 291)
        Me.PublicAdminExpenseButton.Name = "Btnggglzc"
        Me.PublicAdminExpenseButton.Size = New System.Drawing.Size(65, 37)
        Me.PublicAdminExpenseButton.TabIndex = 67
        Me.PublicAdminExpenseButton.Text = "公共管理支出项目"
        '
        'ProtectionManagementButton
        '
        Me.ProtectionManagementButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProtectionManagementButton.Appearance.Options.UseFont = True
        Me.ProtectionManagementButton.Appearance.Options.UseTextOptions = True
        Me.ProtectionManagementButton.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ProtectionManagementButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ProtectionManagementButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ProtectionManagementButton.Location = New System.Drawing.Point(16, 401)
        Me.ProtectionManagementButton.Name = "BTNBHGLQK"
        Me.ProtectionManagementButton.Size = New System.Drawing.Size(65, 37)
        Me.ProtectionManagementButton.TabIndex = 69
        Me.ProtectionManagementButton.Text = "保护管理情    况"
        '
        'SimpleButtonXBdaimaluru
        '
        Me.SimpleButtonXBdaimaluru.Location = New System.Drawing.Point(11, 451)
        Me.SimpleButtonXBdaimaluru.Name = "SimpleButtonXBdaimaluru"
        Me.SimpleButtonXBdaimaluru.TabIndex = 0
        Me.SimpleButtonXBdaimaluru.Text = "小班代码录入"
        Me.SimpleButtonXBdaimaluru.Visible = False
        '
        'PanelQuery
        '
        Me.PanelQuery.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.PanelQuery.Appearance.Options.UseBackColor = True
        Me.PanelQuery.Controls.Add(Me.Label8)
        Me.PanelQuery.Controls.Add(Me.Label7)
        Me.PanelQuery.Controls.Add(Me.Label6)
        Me.PanelQuery.Controls.Add(Me.Label5)
        Me.PanelQuery.Controls.Add(Me.Label4)
        Me.PanelQuery.Controls.Add(Me.YearTextEdit)
        Me.PanelQuery.Controls.Add(Me.VillageLookUp)
        Me.PanelQuery.Controls.Add(Me.TownshipLookUp)
        Me.PanelQuery.Controls.Add(Me.UnitNameLookUp)
        Me.PanelQuery.Controls.Add(Me.Label2)
        Me.PanelQuery.Controls.Add(Me.Label3)
        Me.PanelQuery.Controls.Add(Me.Label143)
        Me.PanelQuery.Controls.Add(Me.Label1)
        Me.PanelQuery.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelQuery.Location = New System.Drawing.Point(96, 0)
        Me.PanelQuery.Name = "PanelQuery"
        Me.PanelQuery.Size = New System.Drawing.Size(692, 32)
        Me.PanelQuery.TabIndex = 1
        Me.PanelQuery.Text = "PanelControl2"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(633, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 16)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(528, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(8, 16)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "*"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(378, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 16)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(200, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(8, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "*"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(88, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 16)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "县"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'YearTextEdit
        '
        Me.YearTextEdit.EditValue = ""
        Me.YearTextEdit.Location = New System.Drawing.Point(576, 4)
        Me.YearTextEdit.Name = "GYLXBMX_NF"
        Me.YearTextEdit.Properties.Mask.EditMask = "\d{4}"
        Me.YearTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.YearTextEdit.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(0)
        Me.YearTextEdit.Size = New System.Drawing.Size(56, 23)
        Me.YearTextEdit.TabIndex = 4
        '
        'VillageLookUp
        '
        Me.VillageLookUp.Location = New System.Drawing.Point(448, 4)
        Me.VillageLookUp.Name = "GYLXBMX_CUN"
        Me.VillageLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VillageLookUp.Properties.NullText = ""
        Me.VillageLookUp.Size = New System.Drawing.Size(80, 23)
        Me.VillageLookUp.TabIndex = 3
        '
        'TownshipLookUp
        '
        Me.TownshipLookUp.Location = New System.Drawing.Point(293, 4)
        Me.TownshipLookUp.Name = "GYLXBMX_XIANG"
        Me.TownshipLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TownshipLookUp.Properties.NullText = ""
        Me.TownshipLookUp.Size = New System.Drawing.Size(85, 23)
        Me.TownshipLookUp.TabIndex = 2
        '
        'UnitNameLookUp
        '
        Me.UnitNameLookUp.Location = New System.Drawing.Point(108, 4)
        Me.UnitNameLookUp.Name = "GYLXBMX_DWMC"
        Me.UnitNameLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UnitNameLookUp.Properties.NullText = ""
        Me.UnitNameLookUp.Size = New System.Drawing.Size(92, 23)
        Me.UnitNameLookUp.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(216, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "乡 (镇、场)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(392, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "村(工区)"
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Location = New System.Drawing.Point(552, 7)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(24, 16)
        Me.Label143.TabIndex = 20
        Me.Label143.Text = "年"
        Me.Label143.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单位名称："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelList
        '
        Me.PanelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelList.Location = New System.Drawing.Point(96, 32)
        Me.PanelList.Name = "PanelList"
        Me.PanelList.Size = New System.Drawing.Size(692, 468)
        Me.PanelList.TabIndex = 3
        '
        'FormGYLInputMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(788, 500)
        Me.Controls.Add(Me.PanelList)
        Me.Controls.Add(Me.PanelQuery)
        Me.Controls.Add(Me.PanelCommand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormGYLInputMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公益林数据录入"
        CType(Me.PanelCommand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCommand.ResumeLayout(False)
        CType(Me.PanelQuery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelQuery.ResumeLayout(False)
        CType(Me.YearTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VillageLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TownshipLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnitNameLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelCommand As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelQuery As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents VillageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TownshipLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UnitNameLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnXiaoban As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelList As System.Windows.Forms.Panel
    Friend WithEvents BTNDingDianLR As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HouseholdCompensationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ForestGuardFundButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TendingReplantFundButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PublicAdminExpenseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents YearTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ProtectionManagementButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonXBdaimaluru As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SupervisorFundButton As DevExpress.XtraEditors.SimpleButton
End Class
