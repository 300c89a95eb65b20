''' <summary>
''' Form that adds a new user or edits an existing one, with the mode set by its comma-separated
''' Tag: "2" in the third field means edit, with account and name prefilled from the first two
''' fields. On OK it checks the inputs, then hashes the account and password. It builds an INSERT or
''' UPDATE on t_user, runs it through gDataOperator, and closes with OK.
''' </summary>
Public Class FormUserAdd
    Inherits FormDataEdit

    Private TagArray As System.Array  '用来分割显示回传的信息

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

#Region "窗体加载"

    Private Sub FormUserAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag must hold at least three comma-separated fields, or TagArray(2) throws; for example
        ' "alice,Alice,2" opens in edit mode.
        Me.TagArray = CStr(Me.Tag).Split(",")
        If Me.TagArray(2) = "2" Then '修改
            TextBoxAcc.Text = Me.TagArray(0)
            TextBoxName.Text = Me.TagArray(1)
            Me.Text = "用户信息修改"
        Else
            Me.Text = "用户添加"
        End If
    End Sub

#End Region

#Region "OK-Cancel"

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        If Trim(TextBoxName.Text) = "" Or Trim(TextBoxAcc.Text) = "" Or Trim(TextBoxPsw.Text) = "" Or Trim(TextBoxPswCheck.Text) = "" Then
            LabelErrMsg.Text = "用户信息均不可为空!"
            Exit Sub
        End If

        If Trim(TextBoxPsw.Text) <> Trim(TextBoxPswCheck.Text) Then
            LabelErrMsg.Text = "用户密码与确认不相同!"
            Exit Sub
        End If
        '定义数据集
        Dim ds As New DataSet
        Dim mysql As String
        ' The hash input is the untrimmed account followed by the password, lowercased: "Bob" and
        ' "Pw1" hash "bobpw1".
        Dim str As String = modBase.GetMD5Str((TextBoxAcc.Text + TextBoxPsw.Text).ToLower)

        With New Quanevo.MIS.DataOperator.SQLStringOperatorAccess
            ' Any third field other than "1" takes the UPDATE branch.
            If Me.TagArray(2) = "1" Then '添加
                mysql = "INSERT INTO t_user VALUES ('" + modBase.S2D(TextBoxAcc.Text) + "','" + _
                modBase.S2D(TextBoxName.Text) + "','" + str + "','','" + modBase.S2D(TextBoxAcc.Text) + "','')"
            Else '修改
                ' WHERE matches the old account from Tag, so the account itself can be renamed.
                mysql = "UPDATE t_user SET user_id = '" + modBase.S2D(TextBoxAcc.Text) + "',user_name = '" + modBase.S2D(TextBoxName.Text) + "',user_password = '" & _
                str + "',user_account = '" + modBase.S2D(TextBoxAcc.Text) + "' WHERE user_id = '" + modBase.S2D(Me.TagArray(0)) + "'"
            End If

            gDataOperator.ExecuteSQL(mysql)
        End With

        ' The caller can check DialogResult for OK to learn that a row was written.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub

#End Region


End Class
