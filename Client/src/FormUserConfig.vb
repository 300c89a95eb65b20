Partial Public Class FormUserConfig

    ''' <summary>
    ''' Holds the form's Tag split on commas: index 0 is the current account and index 1 the display
    ''' name, set at load and reused by the OK handler.
    ''' </summary>
    Dim TagArray As System.Array
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub FormUserConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller must set Tag to "account,name" before showing the form, because index 1 fails
        ' if there is no comma; for example "admin,Admin" locks both fields.
        TagArray = CStr(Me.Tag).Split(","c)
        If TagArray(0) = "admin" Then
            TextBoxAcc.ReadOnly = True
            TextBoxName.ReadOnly = True
        End If
        TextBoxAcc.Text = TagArray(0)
        TextBoxName.Text = TagArray(1)
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        Dim SQL$
        Dim ds As New DataSet
        Dim pswmd5 As String
        Dim pswmd5new As String
        ' The old hash is built from the original account plus the typed old password, while the
        ' new hash uses the edited account, so a rename changes the stored hash input.
        pswmd5 = GetMD5Str((TagArray(0) & TextBoxPswOld.Text).ToLower)
        '如果被编码的密码中含有中文,不同的字符集会出现不同的结果
        pswmd5new = GetMD5Str((TextBoxAcc.Text & TextBoxPsw.Text).ToLower)
        ' The query runs before validation, and Rows(0) assumes the original account row exists.
        ds = gDataOperator.GetDS("SELECT user_password FROM t_user WHERE user_id = '" & S2D(TagArray(0)) & "'")
        If (Trim(TextBoxName.Text) = "") Or (Trim(TextBoxAcc.Text) = "") Or (Trim(TextBoxPswOld.Text) = "") Or (Trim(TextBoxPsw.Text) = "") Or (Trim(TextBoxPswCheck.Text) = "") Then
            Me.LabelErrMsg.Text = "用户信息均不可为空!"
        ElseIf Trim(TextBoxPsw.Text) <> Trim(TextBoxPswCheck.Text) Then
            Me.LabelErrMsg.Text = "用户密码与确认不相同!"
        ElseIf ds.Tables(0).Rows(0)(0) <> pswmd5 Then
            Me.LabelErrMsg.Text = "旧密码不正确!"
        Else
            ' The WHERE clause keys on the original account, so user_id and user_account both take
            ' the new text together.
            SQL = "UPDATE t_user SET user_id = '" & S2D(TextBoxAcc.Text) & "'," & _
                "user_name = '" & S2D(TextBoxName.Text) & "'," & _
                "user_password = '" & pswmd5new & "'," & _
                "user_account = '" & S2D(TextBoxAcc.Text) & "' WHERE user_id = '" & S2D(TagArray(0)) & "'"
            gDataOperator.ExecuteSQL(SQL)
            ' OK tells the caller that the row was updated, while Cancel closes without setting
            ' it.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub


    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub
End Class
