''' <summary>
''' The host window frmLogin opens after login: it shows the main-menu module PublicForestModule
''' under the module's title. Closing it ends the program.
''' </summary>
Public Class FormSampleInterface
    Inherits Form

    Public Sub New()
        Dim m As New PublicForestModule
        Me.Text = m.mModuleTitle
        Me.ClientSize = m.Size
        Me.StartPosition = FormStartPosition.CenterScreen
        m.Dock = DockStyle.Fill
        Me.Controls.Add(m)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        Application.Exit()
    End Sub
End Class
