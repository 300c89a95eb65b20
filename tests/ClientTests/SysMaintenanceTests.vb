Imports System.Linq

''' <summary>
''' The system-maintenance jobs (系统维护): each test logs in, presses 系统维护 on the main menu and
''' works the tabs of FormSysMange and their dialogs, in a copy of the app folder (the year switch
''' copies the database and ends the program).
''' </summary>
Public Class SysMaintenanceTests
    Implements IDisposable

    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "sysmange-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Messages As New List(Of String)

    ' The copy gets the app's config and a year database made afresh from the schema and seed SQL.
    Public Sub New()
        For Each f As String In Directory.GetFiles(Path.Combine(UI.AppBin, "..", "config"))
            Directory.CreateDirectory(Path.Combine(Root, "config"))
            File.Copy(f, Path.Combine(Root, "config", Path.GetFileName(f)))
        Next
        Directory.CreateDirectory(Path.Combine(Root, "bin"))
        Directory.CreateDirectory(Path.Combine(Root, "data", "image", "2026"))
        Dim sql As String = Path.Combine(UI.AppBin, "..", "..", "data")
        Dim p As Process = Process.Start(New ProcessStartInfo("sh", "-c ""cat GYL_schema.sql GYL_seed.sql | sqlite3 -bail '" & Path.Combine(Root, "data", "GYL2026.mdb") & "'""") With {
            .WorkingDirectory = sql, .UseShellExecute = False})
        p.WaitForExit()
        Assert.Equal(0, p.ExitCode)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Root, True)
    End Sub

    <Fact>
    Public Sub Units_FirstRunCountyFromCodeList_AddRenameDelete_EmptyNameRefused()
        Maintain(Sub(sys)
                     Dim tree As TreeView = CType(UI.Find(sys, "twOrg"), TreeView)
                     Assert.Equal("示例县", tree.Nodes(0).Text)
                     Assert.Equal("990101", tree.Nodes(0).Tag)
                     ' two townships under the county, a village under the first
                     AddUnit(sys, tree.Nodes(0), "东乡")
                     AddUnit(sys, tree.Nodes(0), "西乡")
                     Dim east As TreeNode = tree.Nodes(0).Nodes(0)
                     Assert.Equal({"990101001", "990101002"}, tree.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) CStr(n.Tag)))
                     AddUnit(sys, east, "甲村")
                     Assert.Equal("990101001001", east.Nodes(0).Tag)
                     ' the mistake: an empty name
                     tree.SelectedNode = east
                     Modal(Sub() Click(sys, "SimpleButton2"),
                           Sub(f)
                               Click(f, "SimpleButtonOK")
                               Assert.Equal("请输入名称!", UI.Find(f, "LabelErrMsg").Text)
                               Click(f, "SimpleButtonCancel")
                           End Sub)
                     tree.SelectedNode = east
                     Modal(Sub() Click(sys, "SimpleButton3"),
                           Sub(f)
                               UI.Find(f, "TextBoxOrgName").Text = "东风乡"
                               Click(f, "SimpleButtonOK")
                           End Sub)
                     Assert.Equal("东风乡", east.Text)
                     tree.SelectedNode = east.Nodes(0)
                     Modal(Sub() Click(sys, "SimpleButton4"), Answer(DialogResult.Yes))
                     Assert.Equal(0, east.Nodes.Count)
                 End Sub,
                 Sub(county)
                     ' first run: no unit yet, so the county is picked from the national code list
                     Pick(county, "LookUpEditSheng", "示例省")
                     Pick(county, "LookUpEditDi", "示例市")
                     Pick(county, "LookUpEditXian", "示例县")
                     Click(county, "SimpleButtonOK")
                 End Sub)
        Assert.Equal({"990101|示例县", "990101001|东风乡", "990101002|西乡"}, Rows("SELECT distcode, distname FROM ts_district ORDER BY distcode"))
    End Sub

    <Fact>
    Public Sub Units_FirstRunCustomCounty_UsedCodeRefused()
        Maintain(Sub(sys) Assert.Equal("自定县", CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0).Text),
                 Sub(county)
                     Modal(Sub() Click(county, "SimpleButtonZDMC"),
                           Sub(custom)
                               UI.Find(custom, "TextEditName").Text = "自定县"
                               UI.Find(custom, "TextEditCode").Text = "990101"
                               Modal(Sub() Click(custom, "SimpleButtonOK"), Answer(DialogResult.OK))
                               UI.Find(custom, "TextEditCode").Text = "990102"
                               Click(custom, "SimpleButtonOK")
                           End Sub)
                 End Sub)
        Assert.Equal("提示: 此代码已被　示例县　所用！", Messages.Single())
        Assert.Equal({"990102|自定县"}, Rows("SELECT distcode, distname FROM ts_district"))
    End Sub

    <Fact>
    Public Sub Units_ImportTwoVillagesFromXls()
        Dim xls As String = Path.Combine(Root, "units.xls")
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet = book.CreateSheet("ts_district")
        Dim rowsIn()() As String = {New String() {"乡镇", "村", "代码"}, New String() {"北乡", "北一村", Nothing}, New String() {"北乡", "北二村", Nothing}}
        For r As Integer = 0 To rowsIn.Length - 1
            Dim row = sheet.CreateRow(r)
            For c As Integer = 0 To 2
                If rowsIn(r)(c) IsNot Nothing Then row.CreateCell(c).SetCellValue(rowsIn(r)(c))
            Next
        Next
        Using fs As New FileStream(xls, FileMode.Create)
            book.Write(fs)
        End Using
        Maintain(Sub(sys)
                     ' the file dialog starts in the copy, not in the folder it was left in last
                     sys.GetType().GetProperty("OpenFileDialogImp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sys).InitialDirectory = Root
                     Modal(Sub() Click(sys, "SimpleButtonIpt"),
                           Sub(dialog) ChooseFile(dialog, xls),
                           Answer(DialogResult.OK))
                     Dim north As TreeNode = CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0).Nodes(2)
                     Assert.Equal({"北一村", "北二村"}, north.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                 End Sub)
        Assert.Equal("提示: 数据导入成功！", Messages.Single())
        Assert.Equal({"990101003|北乡", "990101003001|北一村", "990101003002|北二村"}, Rows("SELECT distcode, distname FROM ts_district WHERE distcode LIKE '990101003%' ORDER BY distcode"))
    End Sub

    ' Types the file's path into the file dialog's name box and presses Open.
    Private Shared Sub ChooseFile(ByVal dialog As Form, ByVal file As String)
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Next
        dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
        dialog.Controls.OfType(Of Button)().Single(Function(b) b.Text = "Open").PerformClick()
    End Sub

    <Fact>
    Public Sub EcoLocationNames_AddTwoAndRename_DuplicateNameRefused()
        Maintain(Sub(sys)
                     Tab(sys, "区位名称管理")
                     Dim source As TreeNode = CType(UI.Find(sys, "TreeViewQW"), TreeView).Nodes(0).Nodes(0)
                     Assert.Equal("110100", source.Tag)
                     For Each name As String In {"甲源", "乙源"}
                         source.TreeView.SelectedNode = source
                         Modal(Sub() Click(sys, "BTNaddQW"), Sub(f) EditLocation(f, name))
                     Next
                     ' the mistake: a name the category already has
                     source.TreeView.SelectedNode = source
                     Modal(Sub() Click(sys, "BTNaddQW"),
                           Sub(f)
                               Modal(Sub() EditLocation(f, "甲源"), Answer(DialogResult.OK))
                               Click(f, "BTNNO")
                           End Sub)
                     Dim added As TreeNode = source.Nodes(2)
                     Assert.Equal("乙源", added.Text)
                     source.TreeView.SelectedNode = added
                     Modal(Sub() Click(sys, "BTNupdataQW"), Sub(f) EditLocation(f, "丙源"))
                     Assert.Equal({"示例江河源头", "甲源", "丙源"}, source.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                 End Sub)
        Assert.Equal("系统提示: 生态区位 :江河源头(示例) 中，已含有名称为甲源的区位！ ", Messages.Single())
        Assert.Equal({"1101001|示例江河源头", "1101002|甲源", "1101003|丙源"}, Rows("SELECT stqwmcid, stqwmc FROM STQW WHERE mcid = '110100' ORDER BY stqwmcid"))
    End Sub

    <Fact>
    Public Sub Users_AddTwoChangePasswordDeleteOne_WrongOldPasswordRefused()
        Maintain(Sub(sys)
                     Tab(sys, "用户管理")
                     Dim users As ListView = CType(UI.Find(sys, "ListViewUser"), ListView)
                     For Each account As String In {"zhang", "li"}
                         Modal(Sub() Click(sys, "SimpleButtonAdd"),
                               Sub(f)
                                   UI.Find(f, "TextBoxAcc").Text = account
                                   UI.Find(f, "TextBoxName").Text = account & "名"
                                   UI.Find(f, "TextBoxPsw").Text = "p1"
                                   UI.Find(f, "TextBoxPswCheck").Text = "p1"
                                   Click(f, "SimpleButtonOK")
                               End Sub)
                     Next
                     Assert.Equal({"li名", "zhang名", "管理员"}, users.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                     users.Items(1).Selected = True
                     Modal(Sub() Click(sys, "SimpleButtonModify"),
                           Sub(f)
                               UI.Find(f, "TextBoxPswOld").Text = "wrong"
                               UI.Find(f, "TextBoxPsw").Text = "p2"
                               UI.Find(f, "TextBoxPswCheck").Text = "p2"
                               Click(f, "SimpleButtonOK")
                               Assert.Equal("旧密码不正确!", UI.Find(f, "LabelErrMsg").Text)
                               UI.Find(f, "TextBoxPswOld").Text = "p1"
                               Click(f, "SimpleButtonOK")
                           End Sub)
                     users.Items(0).Selected = True
                     Modal(Sub() Click(sys, "SimpleButtonDel"), Answer(DialogResult.Yes))
                     Assert.Equal({"zhang名", "管理员"}, users.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                 End Sub)
        UI.Run(Sub()
                   Environment.CurrentDirectory = Path.Combine(Root, "bin")
                   UI.LogIn("zhang", "p2")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   Assert.NotNull(menu)
               End Sub)
    End Sub

    <Fact>
    Public Sub SwitchYear_CopiesTheNearestYearAndExits_YearOutOfRangeRefused()
        Exec("INSERT INTO gylxbmx (cun, lb, xb, nf) VALUES ('990101001001', '1', '1', 2026)")
        Exec("INSERT INTO fybzjf (xiang, cun, nf) VALUES ('990101001', '990101001001', 2026)")
        File.WriteAllText(Path.Combine(Root, "data", "image", "2026", "99010100100111.jpg"), "jpg")
        Maintain(Sub(sys)
                     Tab(sys, "切换数据库")
                     UI.Find(sys, "TextEditYear").Text = "1999"
                     Modal(Sub() Click(sys, "SimpleButtonYear"), Answer(DialogResult.OK))
                     UI.Find(sys, "TextEditYear").Text = "2028"
                     Modal(Sub() Click(sys, "SimpleButtonYear"), Answer(DialogResult.OK), Answer(DialogResult.OK))
                     Assert.Null(UI.Shown(Of FormSampleInterface)())
                 End Sub)
        Assert.Equal({"提示: 年份应在2000年以后！", "提示: 确定要修改当前系统数据年份吗？", "提示: 当前系统数据年份设置成功！公益林管理系统将被关闭。"}, Messages)
        Assert.Equal({"2028", "6"}, File.ReadAllLines(Path.Combine(Root, "config", "SYS.config")))
        Assert.True(File.Exists(Path.Combine(Root, "data", "image", "2028", "99010100100111.jpg")))
        ' the next start works on GYL2028.mdb: the parcel carried over with the new year, the fund rows emptied
        Assert.Equal({"990101001001|2028"}, Rows("SELECT cun, nf FROM gylxbmx"))
        Assert.Empty(Rows("SELECT * FROM fybzjf"))
        Maintain(Sub(sys) Assert.Equal("2028", UI.Find(sys, "TextEditYear").Text))
    End Sub

    <Fact>
    Public Sub ForestLandTotals_LoadAndSave()
        Exec("UPDATE ldzmj SET area = 12.5 WHERE kind = 'GY_YOU'")
        Maintain(Sub(sys)
                     Unhide(sys, "XtraTabPage5")
                     Assert.Equal("12.5", UI.Find(sys, "TextEditGY_YOU").Text)
                     Tab(sys, "林地总面积")
                     UI.Find(sys, "TextEditGY_YOU").Text = "100.25"
                     UI.Find(sys, "TextEditQT_MIAOPU").Text = "7"
                     Modal(Sub() Click(sys, "SimpleButtonSave"), Answer(DialogResult.OK))
                 End Sub)
        Assert.Equal("提示: 保存成功！", Messages.Single())
        Assert.Equal({"GY_YOU|100.25", "QT_MIAOPU|7"}, Rows("SELECT kind, area FROM ldzmj WHERE area <> 0 ORDER BY kind"))
    End Sub

    <Fact>
    Public Sub Options_UpdateUrlAndCompression_EmptyUrlRefused()
        Maintain(Sub(sys)
                     Tab(sys, "选项")
                     Unhide(sys, "GroupBox7")
                     Dim url As Control = UI.Find(sys, "TextEditUpdateUrl")
                     Assert.Equal("http://127.0.0.1/", url.Text)
                     url.Text = ""
                     Modal(Sub() Click(sys, "SimpleButtonUrl"), Answer(DialogResult.OK))
                     url.Text = "http://127.0.0.1/update/"
                     Modal(Sub() Click(sys, "SimpleButtonUrl"), Answer(DialogResult.OK))
                     Pick(sys, "ComboBoxEditCompress", "9")
                     Modal(Sub() Click(sys, "SimpleButtonCompressSet"), Answer(DialogResult.OK))
                 End Sub)
        Assert.Equal({"提示: 自动更新地址不允许为空！", "提示: 自动更新地址设置成功，将在下次启动时生效。", "提示: 压缩比设置成功！"}, Messages)
        Assert.Equal("http://127.0.0.1/update/", File.ReadAllLines(Path.Combine(Root, "config", "UpdateUrl.config"))(0))
        Assert.Equal({"2026", "9"}, File.ReadAllLines(Path.Combine(Root, "config", "SYS.config")))
    End Sub

    <Fact>
    Public Sub Options_FieldDictionaryAddRenameDelete_DuplicateRefused()
        Maintain(Sub(sys)
                     Tab(sys, "选项")
                     Dim list As ListBox = CType(UI.Find(sys, "ListBoxYY"), ListBox)
                     Pick(sys, "CobWH", "村民组")
                     Assert.Equal({"一组", "二组"}, list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                     For Each item As String In {"三组", "一组"}
                         UI.Find(sys, "TxtTJ").Text = item
                         Modal(Sub() Click(sys, "BtnADD"), If(item = "一组", {Answer(DialogResult.OK)}, {}))
                     Next
                     ' rename 三组 to 四组, then delete 二组
                     list.SelectedItem = "三组"
                     UI.Find(sys, "TxtTJ").Text = "四组"
                     Modal(Sub() Click(sys, "BtnUpdate"), Answer(DialogResult.OK))
                     list.SelectedItem = "二组"
                     Modal(Sub() Click(sys, "BtnDel"), Answer(DialogResult.Yes), Answer(DialogResult.OK))
                     Assert.Equal({"一组", "四组"}, list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                     Pick(sys, "CobWH", "树种组成")
                     ' after picking an item the button reads 新增 and first returns to add mode
                     Assert.Equal("新增", UI.Find(sys, "BtnADD").Text)
                     Click(sys, "BtnADD")
                     UI.Find(sys, "TxtTJ").Text = "马尾松"
                     Click(sys, "BtnADD")
                     Assert.Equal({"示例树种组成", "马尾松"}, list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                 End Sub)
        Assert.Equal({"提示: 字段村民组中，已存在‘一组’项！", "提示: 修改成功！", "提示: 是否确定删除此信息？", "提示: 删除成功！"}, Messages)
        Assert.Equal({"村民组|一组", "村民组|四组", "树种组成|示例树种组成", "树种组成|马尾松"}, Rows("SELECT dlb, jtlx FROM zdwh ORDER BY dlb, jtlx"))
    End Sub

    ' Runs the steps on FormSysMange opened from the main menu in the copy; the first-run handlers
    ' get the windows that show before it (FormCountyAdd when there is no unit yet).
    Private Sub Maintain(ByVal steps As Action(Of Form), ByVal ParamArray firstRun() As Action(Of Form))
        If firstRun.Length > 0 Then Exec("DELETE FROM ts_district")
        UI.Run(Sub()
                   Environment.CurrentDirectory = Path.Combine(Root, "bin")
                   ' As at a new start no entry or query window is open (other tests dispose theirs unclosed).
                   For Each counter As String In {"FormOpenNumber", "qwFormOpenNumber"}
                       GetType(frmLogin).Assembly.GetType("Client.modConst").GetField(counter).SetValue(Nothing, 0S)
                   Next
                   UI.LogIn("admin", "admin")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   Dim handlers As New List(Of Action(Of Form))(firstRun)
                   handlers.Add(Sub(f)
                                    Assert.Equal("系统维护", f.Text)
                                    Try
                                        steps(f)
                                    Finally
                                        f.Close()
                                    End Try
                                End Sub)
                   Modal(Sub() Click(menu, "MaintenanceButton"), handlers.ToArray())
               End Sub)
    End Sub

    ' Runs the click; each window that shows until it returns (a dialog or a message box, whose
    ' text is kept in Messages) goes to the next handler, and every handler must be used. When the
    ' next window has not come in 30 s, the windows shown since the click are closed, the top one
    ' each second (the click may wait in one of them), and the test fails.
    Private Sub Modal(ByVal clickIt As Action, ByVal ParamArray handlers() As Action(Of Form))
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim known As New HashSet(Of Form)(before)
        Dim used As Integer
        Dim failure As Exception = Nothing
        Dim deadline As Date = Now.AddSeconds(30)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   If Now > deadline Then
                                       Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso Not before.Contains(x))
                                       If failure Is Nothing Then failure = New Exception("window " & (used + 1) & " of " & handlers.Length & " did not show in 30 s; open: " & If(top Is Nothing, "", top.GetType().Name & " " & top.Text) & " " & String.Join(" / ", Messages))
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
                                       If field IsNot Nothing Then Messages.Add(f.Text & ": " & CStr(field.GetValue(f)))
                                       If used = handlers.Length Then Throw New Exception("unexpected window " & f.Text & " " & String.Join(" / ", Messages))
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
            clickIt()
            ' A window shown without waiting (Show) is handled after the click returns.
            Do While used < handlers.Length AndAlso failure Is Nothing AndAlso Now < deadline
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.Equal(handlers.Length, used)
    End Sub

    Private Shared Function Answer(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    Private Shared Sub Click(ByVal f As Control, ByVal button As String)
        CType(UI.Find(f, button), Button).PerformClick()
    End Sub

    ' Chooses the entry shown as text in a drop-down (LookUpEdit, ComboBoxEdit) as a user would.
    Private Shared Sub Pick(ByVal f As Control, ByVal editor As String, ByVal text As String)
        Dim box As ComboBox = UI.Find(f, editor).Controls.OfType(Of ComboBox)().Single()
        box.SelectedIndex = box.Items.IndexOf(text)
        Assert.NotEqual(-1, box.SelectedIndex)
    End Sub

    ' Fills FormQWAdd (name, and 12 as the figure of the description) and presses 确定.
    Private Shared Sub EditLocation(ByVal f As Form, ByVal name As String)
        UI.Find(f, "TextEditQWMC").Text = name
        UI.Find(f, "TextBoxFW").Text = "12"
        Click(f, "BTNOK")
    End Sub

    ' Shows a part that the designer hides (林地总面积, 自动更新地址: PageVisible/Visible False) to reach its button.
    Private Shared Sub Unhide(ByVal sys As Form, ByVal part As String)
        Dim c As Object = sys.GetType().GetProperty(part, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sys)
        If TypeOf c Is TabPage Then c.PageVisible = True Else c.Visible = True
    End Sub

    Private Shared Sub Tab(ByVal sys As Form, ByVal caption As String)
        Dim tabs As TabControl = CType(UI.Find(sys, "TabControlCnfg"), TabControl)
        tabs.SelectedTab = tabs.TabPages.Cast(Of TabPage).Single(Function(p) p.Text = caption)
    End Sub

    ' Adds a unit named name under parent through 添加新单位.. and FormOrgAdd.
    Private Sub AddUnit(ByVal sys As Form, ByVal parent As TreeNode, ByVal name As String)
        parent.TreeView.SelectedNode = parent
        Modal(Sub() Click(sys, "SimpleButton2"),
              Sub(f)
                  UI.Find(f, "TextBoxOrgName").Text = name
                  Click(f, "SimpleButtonOK")
              End Sub)
    End Sub

    ' The rows of a query on the copy's year database, columns joined by "|", through the client's dbClass.
    Private Function Rows(ByVal sql As String) As String()
        Return InCopy(Function(db) db.getds(sql).Tables(0).Rows.Cast(Of System.Data.DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Function

    Private Sub Exec(ByVal sql As String)
        Assert.True(InCopy(Function(db) db.exeole(sql)))
    End Sub

    Private Function InCopy(Of T)(ByVal work As Func(Of dbClass, T)) As T
        Environment.CurrentDirectory = Path.Combine(Root, "bin")
        Return work(New dbClass)
    End Function

    ' Row 2 good, row 3 with a letter in its code: the import is refused, none of the file is written, and 添加新单位
    ' writes to the year database after it.
    <Fact>
    Public Sub Units_ImportRefusedAtRow3_WritesNothingAndAddingWorks()
        Dim xls As String = Path.Combine(Root, "bad.xls")
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet = book.CreateSheet("ts_district")
        For Each r As String() In {New String() {"乡镇", "村", "代码"}, New String() {"北乡", "北一村", "990101003001"}, New String() {"北乡", "北二村", "99010100300X"}}
            Dim row = sheet.CreateRow(sheet.PhysicalNumberOfRows)
            Array.ForEach({0, 1, 2}, Sub(c) row.CreateCell(c).SetCellValue(r(c)))
        Next
        Using fs As New FileStream(xls, FileMode.Create)
            book.Write(fs)
        End Using
        Maintain(Sub(sys)
                     sys.GetType().GetProperty("OpenFileDialogImp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(sys).InitialDirectory = Root
                     Modal(Sub() Click(sys, "SimpleButtonIpt"), Sub(dialog) ChooseFile(dialog, xls), Answer(DialogResult.OK))
                     AddUnit(sys, CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0), "东乡")
                 End Sub)
        Assert.Equal("提示: 第3行数据单位名称过长或单位代码不是数值，不能导入！", Messages.Single())
        Assert.Equal({"990101003|东乡"}, Rows("SELECT distcode, distname FROM ts_district WHERE distcode LIKE '990101003%'"))
    End Sub
End Class
