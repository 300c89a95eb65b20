<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProtectedForestEntryForm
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

    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GYLXBMX_NRBCZMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_AJCS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_ZZYLDMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_WFZZYLDMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_QTCFMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_GXCFMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_BCHMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_SLHZMJ As DevExpress.XtraEditors.TextEdit

    '注意: 以下过程是 Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GYLXBMX_CUN = New DevExpress.XtraEditors.LookUpEdit
        Me.GYLXBMX_XIANG = New DevExpress.XtraEditors.LookUpEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.GYLXBMX_DWMC = New DevExpress.XtraEditors.LookUpEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.GYLXBMX_NRBCZMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label5 = New System.Windows.Forms.Label
        Me.GYLXBMX_AJCS = New DevExpress.XtraEditors.TextEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GYLXBMX_WFZZYLDMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GYLXBMX_ZZYLDMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GYLXBMX_QTCFMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GYLXBMX_GXCFMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GYLXBMX_BCHMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.GYLXBMX_SLHZMJ = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnList = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_NRBCZMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_AJCS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.GYLXBMX_WFZZYLDMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_ZZYLDMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GYLXBMX_QTCFMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_GXCFMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_BCHMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GYLXBMX_SLHZMJ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GYLXBMX_CUN
        '
        Me.GYLXBMX_CUN.Location = New System.Drawing.Point(424, 9)
        Me.GYLXBMX_CUN.Name = "GYLXBMX_CUN"
        Me.GYLXBMX_CUN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_CUN.Properties.NullText = ""
        Me.GYLXBMX_CUN.Size = New System.Drawing.Size(120, 25)
        Me.GYLXBMX_CUN.TabIndex = 7
        '
        'GYLXBMX_XIANG
        '
        Me.GYLXBMX_XIANG.Location = New System.Drawing.Point(264, 9)
        Me.GYLXBMX_XIANG.Name = "GYLXBMX_XIANG"
        Me.GYLXBMX_XIANG.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_XIANG.Properties.NullText = ""
        Me.GYLXBMX_XIANG.Size = New System.Drawing.Size(120, 25)
        Me.GYLXBMX_XIANG.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(392, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 17)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "村"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(232, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "乡"
        '
        'GYLXBMX_DWMC
        '
        Me.GYLXBMX_DWMC.Location = New System.Drawing.Point(88, 9)
        Me.GYLXBMX_DWMC.Name = "GYLXBMX_DWMC"
        Me.GYLXBMX_DWMC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GYLXBMX_DWMC.Properties.NullText = ""
        Me.GYLXBMX_DWMC.Size = New System.Drawing.Size(136, 25)
        Me.GYLXBMX_DWMC.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "单位名称"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 18)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "纳入补偿总面积"
        '
        'GYLXBMX_NRBCZMJ
        '
        Me.GYLXBMX_NRBCZMJ.EditValue = ""
        Me.GYLXBMX_NRBCZMJ.Location = New System.Drawing.Point(128, 40)
        Me.GYLXBMX_NRBCZMJ.Name = "GYLXBMX_NRBCZMJ"
        Me.GYLXBMX_NRBCZMJ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_NRBCZMJ.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(288, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 18)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "发生林政案件次数"
        '
        'GYLXBMX_AJCS
        '
        Me.GYLXBMX_AJCS.EditValue = ""
        Me.GYLXBMX_AJCS.Location = New System.Drawing.Point(408, 40)
        Me.GYLXBMX_AJCS.Name = "GYLXBMX_AJCS"
        Me.GYLXBMX_AJCS.Size = New System.Drawing.Size(112, 21)
        Me.GYLXBMX_AJCS.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(248, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 18)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "(亩)"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(520, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 19)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "(次)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GYLXBMX_WFZZYLDMJ)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.GYLXBMX_ZZYLDMJ)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(538, 56)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "林地逆转"
        '
        'GYLXBMX_WFZZYLDMJ
        '
        Me.GYLXBMX_WFZZYLDMJ.EditValue = ""
        Me.GYLXBMX_WFZZYLDMJ.Location = New System.Drawing.Point(392, 24)
        Me.GYLXBMX_WFZZYLDMJ.Name = "GYLXBMX_WFZZYLDMJ"
        Me.GYLXBMX_WFZZYLDMJ.Size = New System.Drawing.Size(112, 21)
        Me.GYLXBMX_WFZZYLDMJ.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(504, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "(亩)"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(272, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 17)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "违法征占用林地面积"
        '
        'GYLXBMX_ZZYLDMJ
        '
        Me.GYLXBMX_ZZYLDMJ.EditValue = ""
        Me.GYLXBMX_ZZYLDMJ.Location = New System.Drawing.Point(112, 24)
        Me.GYLXBMX_ZZYLDMJ.Name = "GYLXBMX_ZZYLDMJ"
        Me.GYLXBMX_ZZYLDMJ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_ZZYLDMJ.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 17)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "征占用林地面积"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(232, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "(亩)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GYLXBMX_QTCFMJ)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.GYLXBMX_GXCFMJ)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 128)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(538, 56)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "采伐面积"
        '
        'GYLXBMX_QTCFMJ
        '
        Me.GYLXBMX_QTCFMJ.EditValue = ""
        Me.GYLXBMX_QTCFMJ.Location = New System.Drawing.Point(392, 24)
        Me.GYLXBMX_QTCFMJ.Name = "GYLXBMX_QTCFMJ"
        Me.GYLXBMX_QTCFMJ.Size = New System.Drawing.Size(112, 21)
        Me.GYLXBMX_QTCFMJ.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(504, 34)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 17)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "(亩)"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(264, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(120, 17)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "其 他 采 伐 面 积"
        '
        'GYLXBMX_GXCFMJ
        '
        Me.GYLXBMX_GXCFMJ.EditValue = ""
        Me.GYLXBMX_GXCFMJ.Location = New System.Drawing.Point(144, 24)
        Me.GYLXBMX_GXCFMJ.Name = "GYLXBMX_GXCFMJ"
        Me.GYLXBMX_GXCFMJ.Size = New System.Drawing.Size(88, 21)
        Me.GYLXBMX_GXCFMJ.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 17)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "经审核更新采伐面积"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(232, 34)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 17)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "(亩)"
        '
        'GYLXBMX_BCHMJ
        '
        Me.GYLXBMX_BCHMJ.EditValue = ""
        Me.GYLXBMX_BCHMJ.Location = New System.Drawing.Point(408, 192)
        Me.GYLXBMX_BCHMJ.Name = "GYLXBMX_BCHMJ"
        Me.GYLXBMX_BCHMJ.Size = New System.Drawing.Size(112, 21)
        Me.GYLXBMX_BCHMJ.TabIndex = 31
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(520, 200)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 17)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "(亩)"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(280, 196)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 17)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "林业病虫害面积"
        '
        'GYLXBMX_SLHZMJ
        '
        Me.GYLXBMX_SLHZMJ.EditValue = ""
        Me.GYLXBMX_SLHZMJ.Location = New System.Drawing.Point(128, 192)
        Me.GYLXBMX_SLHZMJ.Name = "GYLXBMX_SLHZMJ"
        Me.GYLXBMX_SLHZMJ.Size = New System.Drawing.Size(120, 21)
        Me.GYLXBMX_SLHZMJ.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(24, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 17)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "森林火灾面积"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(248, 200)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 17)
        Me.Label19.TabIndex = 29
        Me.Label19.Text = "(亩)"
        '
        'btnList
        '
        Me.btnList.Location = New System.Drawing.Point(264, 232)
        Me.btnList.Name = "btnList"
        Me.btnList.Size = New System.Drawing.Size(72, 25)
        Me.btnList.TabIndex = 43
        Me.btnList.Text = "列表"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(440, 232)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButton2.TabIndex = 45
        Me.SimpleButton2.Text = "关闭"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(352, 232)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 25)
        Me.SimpleButton1.TabIndex = 44
        Me.SimpleButton1.Text = "保存"
        '
        'ProtectedForestEntryForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(568, 274)
        Me.Controls.Add(Me.btnList)
        Me.Controls.Add(Me.SimpleButton2)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GYLXBMX_BCHMJ)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.GYLXBMX_SLHZMJ)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GYLXBMX_AJCS)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GYLXBMX_NRBCZMJ)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GYLXBMX_CUN)
        Me.Controls.Add(Me.GYLXBMX_XIANG)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GYLXBMX_DWMC)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGYLHGQK"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "重点公益林保护管理情况录入"
        Me.TopMost = True
        CType(Me.GYLXBMX_CUN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_XIANG.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_DWMC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_NRBCZMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_AJCS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.GYLXBMX_WFZZYLDMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_ZZYLDMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GYLXBMX_QTCFMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_GXCFMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_BCHMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GYLXBMX_SLHZMJ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
