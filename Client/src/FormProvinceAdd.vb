''' <summary>
''' Dialog for adding a province-level unit. It first checks the name and code on the form, then
''' looks the code up in ts_district_china through dbClass. Only when no row comes back does it
''' insert the unit into ts_district and close with DialogResult.OK. A failed check or an occupied
''' code keeps the dialog open, with focus on the box at fault, and a database exception shows its
''' message and also leaves it open.
''' </summary>
Public Class FormProvinceAdd
    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        '-------------------验证录入数据
        '名称录入不可空
        If Trim(Me.TextEditName.Text) = "" Or Trim(Me.TextEditCode.Text) = "" Then
            MsgBox("名称和代码不可空！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Me.TextEditName.Focus()
            Exit Sub
        End If
        '代码只能由六位数字组成，的后四位是零
        If IsNumeric(Me.TextEditCode.Text) = False Or Len(Me.TextEditCode.Text) <> 6 Or Strings.Right(Me.TextEditCode.Text, 4) <> "0000" Then
            MsgBox("代码输入不正确！省级单位代码后四位必须是0000。", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Me.TextEditCode.Focus()
            Exit Sub
        End If

        '----------------开始操作数据库
        Try
            '----------验证指定的单位代码是否被占用
            Dim db As New dbClass
            Dim dwrs As DataSet = db.getds("SELECT distname " & _
                                             "FROM ts_district_china " & _
                                             "WHERE distcode = '" & S2D(Trim(Me.TextEditCode.Text)) & "'")

            ' Any returned row means the code is taken; the body exits on its first pass, so only
            ' the first matching name is shown.
            For Each rdw As DataRow In dwrs.Tables(0).Rows
                MsgBox("此代码已被　" + dwrs.Tables(0).Rows(0).Item(0) + "　所用！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                Me.TextEditCode.Focus()
                Exit Sub
            Next
            '-----------若没有被占用，此单位加入ts_district数据至
            Dim sql As String = "INSERT INTO ts_district " & _
                                    "VALUES ('','" & _
                                                S2D(Trim(Me.TextEditName.Text)) & "','" & _
                                                S2D(Trim(Me.TextEditCode.Text)) & "','','')"
            db.exeole(sql)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
