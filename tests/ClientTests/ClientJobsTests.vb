''' <summary>The client's jobs: start, local login, the main menu's windows, exit.</summary>
Public Class ClientJobsTests

    <Fact>
    Public Sub Start_ShowsTheLoginWindow()
        ' This is set only from the timer's tick, which runs inside the login window's message
        ' loop on the same thread, and it is read after the run ends. It stays False if the window
        ' never appears.
        Dim seen As Boolean
        UI.Run(Sub()
                   ' The timer is started before the entry point is invoked because that call does
                   ' not return until the login window is closed. Polling every 200 ms from inside
                   ' its message loop lets the test both see the window and close it.
                   Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
                   AddHandler timer.Tick, Sub()
                                              Dim f As frmLogin = UI.Shown(Of frmLogin)()
                                              ' Ticks that come before the window appears just
                                              ' return and leave the timer running for the next
                                              ' tick.
                                              If f Is Nothing Then Return
                                              seen = True
                                              timer.Stop()
                                              f.Close()
                                          End Sub
                   timer.Start()
                   ' Sub Main of Client.exe: it returns once the login window is closed.
                   GetType(frmLogin).Assembly.EntryPoint.Invoke(Nothing, Nothing)
               End Sub)
        Assert.True(seen)
    End Sub

    <Fact>
    Public Sub LocalLogin_SeededAdmin_OpensTheMainMenu()
        UI.Run(Sub()
                   Dim login As frmLogin = UI.LogIn("admin", "admin")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   Assert.NotNull(menu)
                   Assert.Equal("公益林管理", menu.Text)
                   ' Only visibility is checked, so the login form may still exist while hidden.
                   Assert.False(login.Visible)
               End Sub)
    End Sub

    ' A wrong password finds the account's hash unequal; an empty account finds no row at all.
    <Theory>
    <InlineData("admin", "wrong")>
    <InlineData("", "")>
    Public Sub LocalLogin_WrongPasswordOrEmptyAccount_IsRefused(ByVal account As String, ByVal password As String)
        UI.Run(Sub()
                   Dim login As frmLogin = UI.LogIn(account, password)
                   Assert.Equal("用户名或密码不正确！", UI.Find(login, "lblMsg").Text)
                   Assert.Null(UI.Shown(Of FormSampleInterface)())
               End Sub)
    End Sub

    <Theory>
    <InlineData("InputButton", "FormGYLInputMain")>
    <InlineData("StatisticsButton", "FormGYLReport")>
    <InlineData("QueryButton", "FormGYLDataQuery")>
    <InlineData("MergeButton", "FormDataCombin")>
    Public Sub MainMenuButton_OpensItsWindow(ByVal button As String, ByVal window As String)
        UI.Run(Sub()
                   UI.LogIn("admin", "admin")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   UI.Press(menu, button, Sub(f)
                                              Assert.Equal(window, f.GetType().Name)
                                              f.Close()
                                          End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub MainMenuExit_EndsTheProgram()
        ' ExitProbe starts Client.exe's Sub Main in a process of its own, logs in and presses 退出.
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ClientTests.exe") & """") With {
            .WorkingDirectory = UI.AppBin, .UseShellExecute = False})
        ' Ninety seconds bounds the whole child run, and a normal exit with code 0 is required.
        ' The Finally kills the child if it is still running, so a hung client cannot outlive the
        ' test.
        Try
            Assert.True(p.WaitForExit(90000), "the program kept running")
            Assert.Equal(0, p.ExitCode)
        Finally
            If Not p.HasExited Then p.Kill()
        End Try
    End Sub
End Class
