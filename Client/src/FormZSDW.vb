''' <summary>
''' Prompt that names a parent unit missing from imported data, with Tag used both ways: the caller
''' sets Tag to the parent code before showing, Load puts it into the label, and OK replaces Tag
''' with the entered name and returns DialogResult.OK.
''' </summary>
Public Class FormZSDW
    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        If Trim(Me.TextEditName.Text) = "" Then
            MsgBox("名称不可空！", MsgBoxStyle.OKOnly, "提示")
            Me.TextEditName.Focus()
            Exit Sub
        End If

        Me.Tag = Me.TextEditName.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FormZSDW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = "要导入的数据在系统中没有上级单位，此上级单位的代码将被设定为 " + Me.Tag + " ，并请为此上级单位设定名称"
    End Sub
End Class
