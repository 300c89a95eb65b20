Partial Class frmLogin
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnLogin As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddlOrgan As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ddlDept As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtPassWord As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtUserAccount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents RadioLogin As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents Label5 As System.Windows.Forms.Label
    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogin))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.RadioLogin = New DevExpress.XtraEditors.RadioGroup
        Me.lblMsg = New System.Windows.Forms.Label
        Me.ddlDept = New DevExpress.XtraEditors.LookUpEdit
        Me.ddlOrgan = New DevExpress.XtraEditors.LookUpEdit
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton
        Me.btnLogin = New DevExpress.XtraEditors.SimpleButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPassWord = New DevExpress.XtraEditors.TextEdit
        Me.txtUserAccount = New DevExpress.XtraEditors.TextEdit
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection
        Me.Label5 = New System.Windows.Forms.Label
        CType(Me.RadioLogin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlDept.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddlOrgan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassWord.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserAccount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Stardust"
        Me.DefaultLookAndFeel1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.DefaultLookAndFeel1.LookAndFeel.UseWindowsXPTheme = False
        '
        'RadioLogin
        '
        Me.RadioLogin.EditValue = "1"
        Me.RadioLogin.Location = New System.Drawing.Point(192, 160)
        Me.RadioLogin.Name = "RadioLogin"
        Me.RadioLogin.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RadioLogin.Properties.Appearance.Options.UseForeColor = True
        Me.RadioLogin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioLogin.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "登录本地"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "登录服务器")})
        Me.RadioLogin.Size = New System.Drawing.Size(288, 24)
        Me.RadioLogin.TabIndex = 13
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(144, 320)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(144, 16)
        Me.lblMsg.TabIndex = 12
        '
        'ddlDept
        '
        Me.ddlDept.EditValue = ""
        Me.ddlDept.Location = New System.Drawing.Point(232, 224)
        Me.ddlDept.Name = "ddlDept"
        Me.ddlDept.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlDept.Size = New System.Drawing.Size(248, 21)
        Me.ddlDept.TabIndex = 11
        '
        'ddlOrgan
        '
        Me.ddlOrgan.EditValue = ""
        Me.ddlOrgan.Location = New System.Drawing.Point(232, 192)
        Me.ddlOrgan.Name = "ddlOrgan"
        Me.ddlOrgan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ddlOrgan.Size = New System.Drawing.Size(248, 21)
        Me.ddlOrgan.TabIndex = 10
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(392, 320)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 24)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "关  闭"
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(304, 320)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.Size = New System.Drawing.Size(80, 24)
        Me.btnLogin.TabIndex = 8
        Me.btnLogin.Text = "登  录"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(160, 288)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "用户密码"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(160, 256)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "用户账号"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(160, 224)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "部门名称"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(160, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "单位名称"
        '
        'txtPassWord
        '
        Me.txtPassWord.EditValue = ""
        Me.txtPassWord.Location = New System.Drawing.Point(232, 288)
        Me.txtPassWord.Name = "txtPassWord"
        Me.txtPassWord.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassWord.Size = New System.Drawing.Size(248, 21)
        Me.txtPassWord.TabIndex = 3
        '
        'txtUserAccount
        '
        Me.txtUserAccount.EditValue = ""
        Me.txtUserAccount.Location = New System.Drawing.Point(232, 256)
        Me.txtUserAccount.Name = "txtUserAccount"
        Me.txtUserAccount.Size = New System.Drawing.Size(248, 21)
        Me.txtUserAccount.TabIndex = 0
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database Lo" & _
            "cking Mode=1;Jet OLEDB:Database Password=;Data Source=""E:\VSS_ZenriLia\Quanevo.Smart" & _
            "Client.Gongyilin\ClientGongyilin\data\GYL.mdb"";Password=;Jet OLEDB:Engine Type=5" & _
            ";Jet OLEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLE" & _
            "DB:System database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny Non" & _
            "e;Jet OLEDB:New Database Password=;Jet OLEDB:Create System Database=False;Jet OL" & _
            "EDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=" & _
            "False;User ID=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label5.Location = New System.Drawing.Point(376, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "版本号："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmLogin
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(498, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.txtUserAccount)
        Me.Controls.Add(Me.txtPassWord)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.RadioLogin)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.ddlOrgan)
        Me.Controls.Add(Me.ddlDept)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLogin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "国家级公益林管理系统（县级版）"
        Me.TopMost = True
        CType(Me.RadioLogin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlDept.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddlOrgan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassWord.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserAccount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
