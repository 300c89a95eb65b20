Partial Class FormMainGYL
    Inherits FormDataEdit

#Region "Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Pic_sjcx As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlsjcx As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic_sjhb As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlsjhb As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic_exit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic_xtwh As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlxtwh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic_gylxxtj As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlxxtj As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Pic_xbsjlr As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents Btn_GYlsjlr As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelMain As System.Windows.Forms.Panel

#End Region

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormMainGYL))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.Pic_sjcx = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlsjcx = New DevExpress.XtraEditors.SimpleButton
        Me.Pic_sjhb = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlsjhb = New DevExpress.XtraEditors.SimpleButton
        Me.Pic_exit = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlend = New DevExpress.XtraEditors.SimpleButton
        Me.Pic_xtwh = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlxtwh = New DevExpress.XtraEditors.SimpleButton
        Me.Pic_gylxxtj = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlxxtj = New DevExpress.XtraEditors.SimpleButton
        Me.Pic_xbsjlr = New DevExpress.XtraEditors.PictureEdit
        Me.Btn_GYlsjlr = New DevExpress.XtraEditors.SimpleButton
        Me.PanelMain = New System.Windows.Forms.Panel
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Pic_sjcx.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_sjhb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_exit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_xtwh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gylxxtj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_xbsjlr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Pic_sjcx)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlsjcx)
        Me.PanelControl1.Controls.Add(Me.Pic_sjhb)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlsjhb)
        Me.PanelControl1.Controls.Add(Me.Pic_exit)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlend)
        Me.PanelControl1.Controls.Add(Me.Pic_xtwh)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlxtwh)
        Me.PanelControl1.Controls.Add(Me.Pic_gylxxtj)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlxxtj)
        Me.PanelControl1.Controls.Add(Me.Pic_xbsjlr)
        Me.PanelControl1.Controls.Add(Me.Btn_GYlsjlr)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(792, 94)
        Me.PanelControl1.TabIndex = 64
        Me.PanelControl1.Text = "PanelControl1"
        '
        'Pic_sjcx
        '
        Me.Pic_sjcx.EditValue = resources.GetObject("Pic_sjcx.EditValue")
        Me.Pic_sjcx.Location = New System.Drawing.Point(144, 9)
        Me.Pic_sjcx.Name = "Pic_sjcx"
        Me.Pic_sjcx.Size = New System.Drawing.Size(64, 42)
        Me.Pic_sjcx.TabIndex = 75
        '
        'Btn_GYlsjcx
        '
        Me.Btn_GYlsjcx.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlsjcx.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlsjcx.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlsjcx.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlsjcx.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlsjcx.Location = New System.Drawing.Point(136, 0)
        Me.Btn_GYlsjcx.Name = "Btn_GYlsjcx"
        Me.Btn_GYlsjcx.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlsjcx.TabIndex = 74
        Me.Btn_GYlsjcx.Text = "公益林数据查询"
        '
        'Pic_sjhb
        '
        Me.Pic_sjhb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_sjhb.EditValue = resources.GetObject("Pic_sjhb.EditValue")
        Me.Pic_sjhb.Location = New System.Drawing.Point(344, 9)
        Me.Pic_sjhb.Name = "Pic_sjhb"
        Me.Pic_sjhb.Size = New System.Drawing.Size(64, 42)
        Me.Pic_sjhb.TabIndex = 73
        '
        'Btn_GYlsjhb
        '
        Me.Btn_GYlsjhb.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlsjhb.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlsjhb.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlsjhb.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlsjhb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlsjhb.Location = New System.Drawing.Point(336, 0)
        Me.Btn_GYlsjhb.Name = "Btn_GYlsjhb"
        Me.Btn_GYlsjhb.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlsjhb.TabIndex = 72
        Me.Btn_GYlsjhb.Text = "公益林数据合并"
        '
        'Pic_exit
        '
        Me.Pic_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_exit.EditValue = resources.GetObject("Pic_exit.EditValue")
        Me.Pic_exit.Location = New System.Drawing.Point(552, 9)
        Me.Pic_exit.Name = "Pic_exit"
        Me.Pic_exit.Size = New System.Drawing.Size(64, 42)
        Me.Pic_exit.TabIndex = 71
        '
        'Btn_GYlend
        '
        Me.Btn_GYlend.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlend.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlend.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlend.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlend.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlend.Location = New System.Drawing.Point(544, 0)
        Me.Btn_GYlend.Name = "Btn_GYlend"
        Me.Btn_GYlend.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlend.TabIndex = 70
        Me.Btn_GYlend.Text = "退             出           "
        '
        'Pic_xtwh
        '
        Me.Pic_xtwh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_xtwh.EditValue = resources.GetObject("Pic_xtwh.EditValue")
        Me.Pic_xtwh.Location = New System.Drawing.Point(448, 9)
        Me.Pic_xtwh.Name = "Pic_xtwh"
        Me.Pic_xtwh.Size = New System.Drawing.Size(64, 42)
        Me.Pic_xtwh.TabIndex = 69
        '
        'Btn_GYlxtwh
        '
        Me.Btn_GYlxtwh.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlxtwh.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlxtwh.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlxtwh.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlxtwh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlxtwh.Location = New System.Drawing.Point(440, 0)
        Me.Btn_GYlxtwh.Name = "Btn_GYlxtwh"
        Me.Btn_GYlxtwh.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlxtwh.TabIndex = 68
        Me.Btn_GYlxtwh.Text = "公益林系统维护"
        '
        'Pic_gylxxtj
        '
        Me.Pic_gylxxtj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_gylxxtj.EditValue = resources.GetObject("Pic_gylxxtj.EditValue")
        Me.Pic_gylxxtj.Location = New System.Drawing.Point(248, 9)
        Me.Pic_gylxxtj.Name = "Pic_gylxxtj"
        Me.Pic_gylxxtj.Size = New System.Drawing.Size(64, 42)
        Me.Pic_gylxxtj.TabIndex = 67
        '
        'Btn_GYlxxtj
        '
        Me.Btn_GYlxxtj.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlxxtj.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlxxtj.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlxxtj.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlxxtj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlxxtj.Location = New System.Drawing.Point(240, 0)
        Me.Btn_GYlxxtj.Name = "Btn_GYlxxtj"
        Me.Btn_GYlxxtj.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlxxtj.TabIndex = 66
        Me.Btn_GYlxxtj.Text = "公益林信息统计"
        '
        'Pic_xbsjlr
        '
        Me.Pic_xbsjlr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Pic_xbsjlr.EditValue = resources.GetObject("Pic_xbsjlr.EditValue")
        Me.Pic_xbsjlr.Location = New System.Drawing.Point(40, 9)
        Me.Pic_xbsjlr.Name = "Pic_xbsjlr"
        Me.Pic_xbsjlr.Size = New System.Drawing.Size(64, 42)
        Me.Pic_xbsjlr.TabIndex = 65
        '
        'Btn_GYlsjlr
        '
        Me.Btn_GYlsjlr.Appearance.Options.UseTextOptions = True
        Me.Btn_GYlsjlr.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.Btn_GYlsjlr.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.Btn_GYlsjlr.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Btn_GYlsjlr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_GYlsjlr.Location = New System.Drawing.Point(32, 0)
        Me.Btn_GYlsjlr.Name = "Btn_GYlsjlr"
        Me.Btn_GYlsjlr.Size = New System.Drawing.Size(80, 86)
        Me.Btn_GYlsjlr.TabIndex = 64
        Me.Btn_GYlsjlr.Text = "公益林数据录入"
        '
        'PanelMain
        '
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 94)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(792, 519)
        Me.PanelMain.TabIndex = 65
        '
        'FormMainGYL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(792, 613)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.PanelControl1)
        Me.Name = "FormMainGYL"
        Me.Text = "公益林管理"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.Pic_sjcx.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_sjhb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_exit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_xtwh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gylxxtj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_xbsjlr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
