Imports System.Linq
Imports System.Threading

' The tests share one UI thread and the process's current directory.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the client's own windows as a user would, on one UI thread shared by the tests, from the client's
''' app folder (its ..\config and ..\data).
''' </summary>
Friend Module UI
    Friend ReadOnly AppBin As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "001_Client", "app", "bin"))

    ' One UI thread for all tests: Mono's WinForms keeps per-thread state that a second UI thread trips over.
    Private Work As System.Collections.Concurrent.BlockingCollection(Of Action) = StartWorker()

    Private Function StartWorker() As System.Collections.Concurrent.BlockingCollection(Of Action)
        Dim queue As New System.Collections.Concurrent.BlockingCollection(Of Action)
        Dim t As New Thread(Sub()
                                For Each a As Action In queue.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return queue
    End Function

    ' Runs the steps on the UI thread and rethrows what they throw. The windows they leave open are
    ' disposed, not closed: closing the main menu would end the program.
    Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Environment.CurrentDirectory = AppBin
                         steps()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(120000) Then
            ' Stuck in a dialog: closing the dialogs frees the UI thread for the next test; if
            ' that fails, the next tests get a new UI thread.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                f.BeginInvoke(New Action(AddressOf f.Close))
            Next
            If Not done.Wait(10000) Then
                Work.CompleteAdding()
                Work = StartWorker()
            End If
            Assert.True(False, "the UI thread did not finish")
        End If
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Function Find(ByVal root As Control, ByVal name As String) As Control
        For Each c As Control In root.Controls
            If c.Name = name Then Return c
            Dim found As Control = Find(c, name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    ' Shows the login window, types the account and password and presses 登录.
    Function LogIn(ByVal account As String, ByVal password As String) As frmLogin
        Dim f As New frmLogin
        f.Show()
        Application.DoEvents()
        Find(f, "txtUserAccount").Text = account
        Find(f, "txtPassWord").Text = password
        CType(Find(f, "btnLogin"), Button).PerformClick()
        Application.DoEvents()
        Return f
    End Function

    ' Presses the button and waits (30 s at most) for a window of the named class, closing it when
    ' it shows (modal ones too). A message box on the way fails with its text.
    Function Opens(ByVal button As Button, ByVal windowClass As String) As Boolean
        Dim seen As Boolean
        Dim message As String = Nothing
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible Then Continue For
                                       If f.GetType().Name = windowClass Then
                                           seen = True
                                           f.Close()
                                       ElseIf f.GetType().Name = "MessageBoxForm" Then
                                           Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           message = f.Text & ": " & If(field Is Nothing, "", CStr(field.GetValue(f)))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            button.PerformClick()
        Catch
            timer.Stop() ' a timer left running would close the next tests' message boxes
            Throw
        End Try
        Dim deadline As Date = Now.AddSeconds(30)
        Do Until seen OrElse message IsNot Nothing OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        timer.Stop()
        Assert.True(message Is Nothing, "message box: " & message)
        Return seen
    End Function
End Module
