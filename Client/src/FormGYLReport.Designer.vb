Partial Class FormGYLReport
    Inherits Client.FormDataEdit

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents GYLReportType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnViewReport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelReport As DevExpress.XtraEditors.PanelControl
    Friend WithEvents yearTxt As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelGLJB As System.Windows.Forms.Label
    Friend WithEvents yeartxtBox As System.Windows.Forms.TextBox
    Friend WithEvents HLYJF_gljb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ComboBoxEditGLJB As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SimpleButtonXls As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonView As DevExpress.XtraEditors.SimpleButton
    '窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '修改时请不要使用代码编辑器进行修改。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelReport = New DevExpress.XtraEditors.PanelControl()
        Me.GYLReportType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnViewReport = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SimpleButtonView = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButtonXls = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBoxEditGLJB = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.HLYJF_gljb = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelGLJB = New System.Windows.Forms.Label()
        Me.yeartxtBox = New System.Windows.Forms.TextBox()
        Me.yearTxt = New System.Windows.Forms.Label()
        CType(Me.PanelReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLReportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ComboBoxEditGLJB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HLYJF_gljb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelReport
        '
        Me.PanelReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelReport.Location = New System.Drawing.Point(0, 40)
        Me.PanelReport.Name = "PanelReport"
        Me.PanelReport.Size = New System.Drawing.Size(760, 461)
        Me.PanelReport.TabIndex = 4
        Me.PanelReport.Text = "PanelControl2"
        '
        'GYLReportType
        '
        Me.GYLReportType.EditValue = ""
        Me.GYLReportType.Location = New System.Drawing.Point(80, 8)
        Me.GYLReportType.Name = "GYLReportType"
        Me.GYLReportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLReportType.Properties.Items.AddRange(New Object() {"国家级公益林面积按权属分地类统计表", "国家级公益林面积按生态区位分地类统计表", "国家级公益林面积分级统计表"})
        Me.GYLReportType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.GYLReportType.Size = New System.Drawing.Size(200, 23)
        Me.GYLReportType.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 23)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "报表名称"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnViewReport
        '
        Me.btnViewReport.Location = New System.Drawing.Point(376, 8)
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Size = New System.Drawing.Size(40, 23)
        Me.btnViewReport.TabIndex = 37
        Me.btnViewReport.Text = "统计"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonView)
        Me.PanelControl1.Controls.Add(Me.SimpleButtonXls)
        Me.PanelControl1.Controls.Add(Me.ComboBoxEditGLJB)
        Me.PanelControl1.Controls.Add(Me.HLYJF_gljb)
        Me.PanelControl1.Controls.Add(Me.LabelGLJB)
        Me.PanelControl1.Controls.Add(Me.yeartxtBox)
        Me.PanelControl1.Controls.Add(Me.yearTxt)
        Me.PanelControl1.Controls.Add(Me.GYLReportType)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.btnViewReport)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(760, 40)
        Me.PanelControl1.TabIndex = 3
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Location = New System.Drawing.Point(657, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 34)
        Me.Label1.TabIndex = 416
        Me.Label1.Text = "面积单位：万亩"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SimpleButtonView
        '
        Me.SimpleButtonView.Enabled = False
        Me.SimpleButtonView.Location = New System.Drawing.Point(472, 16)
        Me.SimpleButtonView.Name = "SimpleButtonView"
        Me.SimpleButtonView.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButtonView.TabIndex = 415
        Me.SimpleButtonView.Text = "打印预览"
        Me.SimpleButtonView.Visible = False
        '
        'SimpleButtonXls
        '
        Me.SimpleButtonXls.Enabled = False
        Me.SimpleButtonXls.Location = New System.Drawing.Point(424, 8)
        Me.SimpleButtonXls.Name = "SimpleButtonXls"
        Me.SimpleButtonXls.Size = New System.Drawing.Size(64, 23)
        Me.SimpleButtonXls.TabIndex = 414
        Me.SimpleButtonXls.Text = "导出Excel"
        '
        'ComboBoxEditGLJB
        '
        Me.ComboBoxEditGLJB.EditValue = "所有级别"
        Me.ComboBoxEditGLJB.Location = New System.Drawing.Point(560, 8)
        Me.ComboBoxEditGLJB.Name = "ComboBoxEditGLJB"
        Me.ComboBoxEditGLJB.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditGLJB.Properties.Items.AddRange(New Object() {"所有级别", "国家级重点", "省级", "市级", "县级"})
        Me.ComboBoxEditGLJB.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEditGLJB.Size = New System.Drawing.Size(96, 23)
        Me.ComboBoxEditGLJB.TabIndex = 413
        '
        'HLYJF_gljb
        '
        Me.HLYJF_gljb.Location = New System.Drawing.Point(592, 8)
        Me.HLYJF_gljb.Name = "HLYJF_gljb"
        Me.HLYJF_gljb.Properties.Appearance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HLYJF_gljb.Properties.Appearance.Options.UseForeColor = True
        Me.HLYJF_gljb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.HLYJF_gljb.Properties.NullText = ""
        Me.HLYJF_gljb.Size = New System.Drawing.Size(144, 23)
        Me.HLYJF_gljb.TabIndex = 412
        '
        'LabelGLJB
        '
        Me.LabelGLJB.Location = New System.Drawing.Point(496, 8)
        Me.LabelGLJB.Name = "LabelGLJB"
        Me.LabelGLJB.Size = New System.Drawing.Size(62, 23)
        Me.LabelGLJB.TabIndex = 411
        Me.LabelGLJB.Text = "管理级别"
        Me.LabelGLJB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'yeartxtBox
        '
        Me.yeartxtBox.Location = New System.Drawing.Point(336, 8)
        Me.yeartxtBox.Name = "yeartxtBox"
        Me.yeartxtBox.Size = New System.Drawing.Size(32, 21)
        Me.yeartxtBox.TabIndex = 41
        Me.yeartxtBox.Text = ""
        '
        'yearTxt
        '
        Me.yearTxt.Location = New System.Drawing.Point(296, 8)
        Me.yearTxt.Name = "yearTxt"
        Me.yearTxt.Size = New System.Drawing.Size(32, 23)
        Me.yearTxt.TabIndex = 40
        Me.yearTxt.Text = "年份"
        Me.yearTxt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormGYLReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(760, 501)
        Me.Controls.Add(Me.PanelReport)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormGYLReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公益林统计报表"
        CType(Me.PanelReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLReportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ComboBoxEditGLJB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HLYJF_gljb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
