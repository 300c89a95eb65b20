''' <summary>
''' Sets the shared gstrYear4Stat to "LastYear" when the first radio option is selected, otherwise
''' "ThisYear", and then closes the form.
''' </summary>
Public Class FormYearChoice
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If Me.RadioGroupYear.SelectedIndex = 0 Then
            gstrYear4Stat = "LastYear"
        Else
            gstrYear4Stat = "ThisYear"
        End If
        Me.Close()
    End Sub
End Class
