Imports Quanevo.MIS.DataOperator.DataService
Imports System.Data.OleDb
Imports Quanevo.MIS.DataOperator

''' <summary>
''' Login form that signs the user in either against a local database (RadioLogin index 0) or
''' through LoginService on a server (index 1), then hides itself and opens FormSampleInterface. It
''' shares state with the rest of the program through globals: gConnString and gLocal are set on
''' load, gDataOperator on success, and UserName on local success. In server mode, picking an
''' organisation fills the department lookup, whose value Login then uses. Selecting server mode is
''' currently turned back to local by RadioLogin_SelectedIndexChanged.
''' </summary>
Public Class frmLogin

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills the organisation lookup from the first table returned by GetOrgan, showing ORGNAME and
    ''' keeping ORGCODE as the value that ddlOrgan_EditValueChanged passes to GetDept; any failure
    ''' shows a network message and falls back to local mode.
    ''' </summary>
    Private Sub InsertOrgan()
        Try
            Dim svc As New LoginService
            Dim myDS As New DataSet
            myDS = svc.GetOrgan

            Me.ddlOrgan.Properties.DataSource = myDS.Tables(0)
            Me.ddlOrgan.Properties.DisplayMember = "ORGNAME"
            Me.ddlOrgan.Properties.ValueMember = "ORGCODE"
            ' Columns are cleared before adding so that repeated loads do not stack duplicate
            ' columns.
            Me.ddlOrgan.Properties.Columns.Clear()
            With Me.ddlOrgan.Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ORGNAME", "单位名称", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ORGCODE", "单位代码", 300))
            End With
        Catch ex As Exception
            MsgBox("连接错误,请检查网络！")
            Me.RadioLogin.SelectedIndex = 0
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label5.Text = "版本号：1.0.0.18"

        ''默认登录本地数据库
        Select Case Me.RadioLogin.SelectedIndex
            Case 0
                ' The connection string is read from configuration only when empty, so a value
                ' already set elsewhere is kept.
                If gConnString = "" Then
                    gConnString = Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
                End If
                gLocal = True

            Case 1
                Call InsertOrgan()
                gLocal = False
        End Select

    End Sub

    Private Sub ddlOrgan_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddlOrgan.EditValueChanged
        ' Departments are loaded only in server mode; index 0 or no selection (-1) leaves the
        ' lookup untouched.
        If Me.RadioLogin.SelectedIndex <= 0 Then
            Exit Sub
        End If

        Dim svc As New LoginService
        Dim myDS As New DataSet
        myDS = svc.GetDept(Me.ddlOrgan.EditValue)

        Me.ddlDept.Properties.DataSource = myDS.Tables(0)
        Me.ddlDept.Properties.DisplayMember = "ORGNAME"
        Me.ddlDept.Properties.ValueMember = "ORGCODE"
        Me.ddlDept.Properties.Columns.Clear()
        With Me.ddlDept.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ORGNAME", "单位名称", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ORGCODE", "单位代码", 300))
        End With

    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Select Case Me.RadioLogin.SelectedIndex
            Case 0
                '本地数据库登录

                '检查输入的用户名和密码
                Dim md5Str As String = GetMD5Str((Me.txtUserAccount.Text + Me.txtPassWord.Text).ToLower)

                Dim cn As OleDbConnection
                Dim cm As OleDbCommand
                Dim dr As OleDbDataReader
                Dim strSQL As String
                Dim CheckPassWord As String

                cn = New OleDbConnection
                cn.ConnectionString = gConnString
                cm = New OleDbCommand
                cm.Connection = cn
                strSQL = "Select USER_PASSWORD from T_USER Where USER_ACCOUNT = '" + S2D(Me.txtUserAccount.Text) + "'"
                cm.CommandText = strSQL
                Try
                    cn.Open()
                    ' ExecuteScalar returns the first column of the first matching row, so only
                    ' one stored password per account is compared.
                    CheckPassWord = cm.ExecuteScalar()
                    cn.Close()
                Catch ex As Exception
                    MsgBox("系统数据库缺失。系统将被关闭。" + Chr(13) + "请按照用户手册中的说明，恢复已备份的数据库到指定目录后再运行系统。" + Chr(13) + Chr(13) + "如果没有可用的备份数据库，请将系统卸载后重新安装。", MsgBoxStyle.Information, "提示")
                    Application.Exit()
                End Try

                ' The data operator is created before FormSampleInterface is constructed, so the
                ' new form can use gDataOperator at once.
                If CheckPassWord = md5Str Then
                    '实例化本地数据访问类
                    Dim do_factoryLocal As IDataOperatorFactory
                    do_factoryLocal = New DataOperatorFactoryLocal
                    gDataOperator = do_factoryLocal.FactoryCreate

                    UserName = Trim(Me.txtUserAccount.Text)
                    lblMsg.Text = "登录成功！"

                    Me.Hide()
                    Dim m_frmSampleInterface As New FormSampleInterface
                    ' Show is non-modal, so this handler returns immediately while the login form
                    ' stays hidden.
                    m_frmSampleInterface.Show()
                Else
                    lblMsg.Text = "用户名或密码不正确！"
                End If

            Case 1
                '服务器登录
                Dim mls As New LoginService
                Dim xOperator As New UserInfo

                ' The raw account, password and selected department code go to the service; a
                ' Nothing result means the login was refused.
                xOperator = mls.Login(txtUserAccount.Text, txtPassWord.Text, ddlDept.EditValue)
                If xOperator Is Nothing Then
                    lblMsg.Text = "用户名或密码不正确！"
                Else
                    '实例化远程数据访问类
                    Dim do_factoryService As IDataOperatorFactory
                    do_factoryService = New DataOperatorFactoryService
                    gDataOperator = do_factoryService.FactoryCreate

                    lblMsg.Text = "登录成功！"

                    Me.Hide()
                    Dim m_frmSampleInterface As New FormSampleInterface
                    m_frmSampleInterface.Show()

                End If
            Case Else
        End Select
    End Sub

    Private Sub RadioLogin_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioLogin.SelectedIndexChanged
        ' Choosing server mode resets the index to 0, which raises this event again and runs the
        ' Else branch, clearing both lookups and setting gLocal back to True.
        If Me.RadioLogin.SelectedIndex = 1 Then
            MsgBox("暂时不支持登陆服务器！", MsgBoxStyle.Information, "提示")
            Me.RadioLogin.SelectedIndex = 0
        Else
            Me.ddlOrgan.Properties.DataSource = Nothing
            Me.ddlDept.Properties.DataSource = Nothing
            gLocal = True
        End If
    End Sub

    Private Sub txtUserAccount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserAccount.KeyPress
        ' Enter in the account box moves to the password box, and Enter there calls btnLogin_Click
        ' directly, so the keyboard follows the same path as the button.
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.txtPassWord.Focus()
        End If
    End Sub

    Private Sub txtPassWord_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassWord.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            btnLogin_Click(sender, e)
        End If
    End Sub

End Class
