Imports System.Linq
Imports System.Threading

' The tests share one UI thread and the process's current directory.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the client's own windows as a user would, on one UI thread shared by the tests, from the client's
''' app folder (its ..\config and ..\data).
''' </summary>
Friend Module UI
    Friend ReadOnly AppBin As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "Client", "app", "bin"))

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
    ' disposed, not closed: closing the main menu would end the program. A dialog left open for 60 s
    ' (nothing answers it) is closed by the UI thread itself and fails the test, so the steps come back
    ' and the next test finds the thread free.
    Sub Run(ByVal steps As Action)
        Dim failure As Exception = Nothing
        Dim stuck As String = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Dim shownSince As New Dictionary(Of Form, Date)
                     Dim watchdog As New System.Windows.Forms.Timer With {.Interval = 1000}
                     AddHandler watchdog.Tick, Sub()
                                                   Dim dialogs As List(Of Form) = Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Visible AndAlso w.Modal).Reverse().ToList()
                                                   For Each f As Form In shownSince.Keys.Except(dialogs).ToList()
                                                       shownSince.Remove(f)
                                                   Next
                                                   For Each f As Form In dialogs
                                                       If Not shownSince.ContainsKey(f) Then shownSince(f) = Now
                                                   Next
                                                   ' The top one only: Mono can hang hiding a dialog that has another one open over it.
                                                   Dim top As Form = dialogs.FirstOrDefault()
                                                   If top IsNot Nothing AndAlso Now > shownSince(top).AddSeconds(60) Then
                                                       If stuck Is Nothing Then stuck = top.GetType().Name & " """ & top.Text & """"
                                                       shownSince(top) = Now
                                                       top.Close()
                                                   End If
                                               End Sub
                     Try
                         Messages.Clear()
                         ' Mono's file dialog may start in the desktop folder (its last folder) and opens no file while that folder is missing.
                         Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                         Environment.CurrentDirectory = AppBin
                         watchdog.Start()
                         steps()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         watchdog.Dispose()
                         For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(240000) Then
            ' Still stuck: closing the top dialog from here may free the UI thread for the next test; if
            ' that fails, the next tests get a new UI thread.
            Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(w) w.Modal)
            If top IsNot Nothing Then top.BeginInvoke(New Action(AddressOf top.Close))
            If Not done.Wait(60000) Then
                Work.CompleteAdding()
                Work = StartWorker()
            End If
            Assert.True(False, "the UI thread did not finish")
        End If
        Assert.True(stuck Is Nothing, "a dialog was left open for 60 s and closed: " & stuck & If(failure Is Nothing, "", " (" & failure.Message & ")"))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' A copy of the app folder in temp for a test to run in (its config, year database and an empty bin); returns its path.
    Function CopyApp(ByVal name As String) As String
        Dim app As String = Path.GetDirectoryName(AppBin)
        Dim root As String = Path.Combine(Path.GetTempPath(), name & "-" & Guid.NewGuid().ToString("N"))
        For Each f As String In Directory.GetFiles(Path.Combine(app, "config")).Concat(Directory.GetFiles(Path.Combine(app, "data"), "*.mdb"))
            Directory.CreateDirectory(Path.GetDirectoryName(root & f.Substring(app.Length)))
            File.Copy(f, root & f.Substring(app.Length))
        Next
        Directory.CreateDirectory(Path.Combine(root, "bin"))
        Return root
    End Function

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

    ' The texts of the message boxes that Press handled in this test (Run empties it).
    Friend ReadOnly Messages As New List(Of String)

    ' Presses the named button; each window that shows until the click returns (a dialog or a message box, whose text
    ' goes to Messages) goes to the next handler, and every handler must be used; any other window fails.
    ' When the next window has not come in 30 s, the windows shown since the click are closed, the top
    ' one each second (the click may wait in one of them), and the test fails. Returns this click's texts.
    Function Press(ByVal root As Control, ByVal button As String, ByVal ParamArray handlers() As Action(Of Form)) As String()
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim known As New HashSet(Of Form)(before)
        Dim texts As New List(Of String)
        Dim used As Integer
        Dim failure As Exception = Nothing
        Dim deadline As Date = Now.AddSeconds(30)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If Now > deadline Then
                                       Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso Not before.Contains(x))
                                       If failure Is Nothing Then failure = New Exception("window " & (used + 1) & " of " & handlers.Length & " did not show in 30 s; open: " & If(top Is Nothing, "", top.GetType().Name & " " & top.Text) & " " & String.Join(" / ", texts))
                                       If top IsNot Nothing Then top.Close()
                                       deadline = Now.AddSeconds(1)
                                       Return
                                   End If
                                   Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso Not known.Contains(x))
                                   If f Is Nothing Then Return
                                   known.Add(f)
                                   timer.Stop()
                                   Try
                                       Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If field IsNot Nothing Then texts.Add(CStr(field.GetValue(f)))
                                       If field IsNot Nothing Then Messages.Add(texts.Last())
                                       If used = handlers.Length Then Throw New Exception("unexpected window " & f.GetType().Name & " " & f.Text & " " & String.Join(" / ", texts))
                                       used += 1
                                       handlers(used - 1)(f)
                                   Catch ex As Exception
                                       If failure Is Nothing Then failure = ex
                                       If f.Visible Then f.Close()
                                   End Try
                                   deadline = Now.AddSeconds(30)
                                   timer.Start()
                               End Sub
        timer.Start()
        Try
            CType(Find(root, button), Button).PerformClick()
            ' A window shown without waiting (Show) is handled after the click returns.
            Do While used < handlers.Length AndAlso failure Is Nothing AndAlso Now < deadline
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.Equal(handlers.Length, used)
        Return texts.ToArray()
    End Function

    Function Answer(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ' The process that the program started with arg among its arguments, in the folder dir (both read from /proc),
    ' waiting 30 s at most for it; Nothing if none.
    Function Started(ByVal arg As String, ByVal dir As String) As Process
        Dim deadline As Date = Now.AddSeconds(30)
        Do
            For Each p As Process In Process.GetProcesses()
                Try
                    If File.ReadAllText("/proc/" & p.Id & "/cmdline").Split(ChrW(0)).Contains(arg) AndAlso Mono.Unix.UnixPath.ReadLink("/proc/" & p.Id & "/cwd") = dir Then Return p
                Catch ' it ended meanwhile
                End Try
            Next
            Thread.Sleep(100)
        Loop While Now < deadline
        Return Nothing
    End Function
End Module

' A test class that works in a copy of the app folder of its own (UI.CopyApp), deleted afterwards.
Public MustInherit Class AppCopyTests
    Implements IDisposable

    Protected ReadOnly Root As String
    Protected ReadOnly Year As Integer ' the copy's data year

    Protected Sub New(ByVal name As String)
        Root = UI.CopyApp(name)
        Year = CInt(File.ReadAllLines(Path.Combine(Root, "config", "SYS.config"))(0))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Root, True)
    End Sub
End Class
