''' <summary>
''' Validates a name and six-digit code entered on the form, checks the ts_district_china table for
''' an existing use of that code, and only then inserts a new ts_district row. On success the dialog
''' closes with OK; Cancel just closes it.
''' </summary>
Public Class FormZhiShuDW
    Inherits FormDataEdit

    Private Sub SimpleButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        If (Trim(TextEditName.Text) = "") Or (Trim(TextEditCode.Text) = "") Then
            MsgBox("名称和代码不可空！", MsgBoxStyle.Information, "提示")
            TextEditName.Focus()
        ElseIf IsNumeric(TextEditCode.Text) = False Or Len(TextEditCode.Text) <> 6 Then
            MsgBox("代码输入不正确！", MsgBoxStyle.Information, "提示")
            TextEditCode.Focus()
        ElseIf Mid(TextEditCode.Text, 3, 2) = "00" Or Mid(TextEditCode.Text, 5, 2) = "00" Then
            MsgBox("代码的中间两位和后两位不允许为　00　！", MsgBoxStyle.Information, "提示")
            TextEditCode.Focus()
        Else
            Try
                Dim clsdb As New dbClass
                Dim SQL As String
                Dim cDataRow As DataRow
                Dim ds As DataSet
                SQL = "SELECT distname FROM ts_district_china WHERE distcode = '" & S2D(Trim(TextEditCode.Text)) & "'"
                ds = clsdb.getds(SQL)
                ' Any matching row means the code is taken; the first row's name is reported and
                ' the method exits without inserting.
                For Each cDataRow In ds.Tables(0).Rows
                    MsgBox("此代码已被　" + ds.Tables(0).Rows(0).Item(0) + "　所用！", MsgBoxStyle.Information, "提示")
                    TextEditCode.Focus()
                    '此代码已被　河南省　所用
                    Exit Sub
                Next
                ' The first, fourth and fifth columns are written as empty strings.
                Dim strSQL As String = "INSERT INTO ts_district VALUES ('','" & S2D(Trim(TextEditName.Text)) & "','" & S2D(Trim(TextEditCode.Text)) & "','','')"
                clsdb.exeole(strSQL)
                ' OK is set only after a successful insert, so the caller can tell a row was
                ' added.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Catch ex As Exception
                ' A failed lookup or insert shows the message and leaves the form open.
                MsgBox(ex.Message)
            End Try

        End If
    End Sub


    Private Sub SimpleButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub
End Class
