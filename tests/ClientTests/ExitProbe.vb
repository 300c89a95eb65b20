''' <summary>
''' Run as its own process by the exit test: starts the client through its Sub Main, logs in with
''' the seeded account and presses 退出 on the main menu. The client ends the process with code 0;
''' 3 means Sub Main came back, 2 that the main menu never showed within 60 s.
''' </summary>
Public Module ExitProbe
    <STAThread>
    Public Function Main() As Integer
        Dim started As Date = Now
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                                   Dim login As frmLogin = UI.Shown(Of frmLogin)()
                                   If Now > started.AddSeconds(60) Then
                                       Environment.Exit(2)
                                   ElseIf menu IsNot Nothing Then
                                       CType(UI.Find(menu, "Btn_GYlend"), Button).PerformClick()
                                   ElseIf login IsNot Nothing Then
                                       UI.Find(login, "txtUserAccount").Text = "admin"
                                       UI.Find(login, "txtPassWord").Text = "admin"
                                       CType(UI.Find(login, "btnLogin"), Button).PerformClick()
                                   End If
                               End Sub
        timer.Start()
        GetType(frmLogin).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Return 3
    End Function
End Module
