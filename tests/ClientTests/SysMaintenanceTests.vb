Imports System.Linq

''' <summary>
''' The system-maintenance jobs (系统维护): each test logs in, presses 系统维护 on the main menu and
''' works the tabs of FormSysMange and their dialogs, in a copy of the app folder (the year switch
''' copies the database and ends the program).
''' </summary>
Public Class SysMaintenanceTests
    Inherits AppCopyTests

    Public Sub New()
        MyBase.New("sysmange")
        Directory.CreateDirectory(Path.Combine(Root, "data", "image", "2026"))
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
                     UI.Press(sys, "SimpleButton2",
                           Sub(f)
                               UI.Press(f, "SimpleButtonOK")
                               Assert.Equal("请输入名称!", UI.Find(f, "LabelErrMsg").Text)
                               UI.Press(f, "SimpleButtonCancel")
                           End Sub)
                     tree.SelectedNode = east
                     UI.Press(sys, "SimpleButton3",
                           Sub(f)
                               UI.Find(f, "TextBoxOrgName").Text = "东风乡"
                               UI.Press(f, "SimpleButtonOK")
                           End Sub)
                     Assert.Equal("东风乡", east.Text)
                     tree.SelectedNode = east.Nodes(0)
                     UI.Press(sys, "SimpleButton4", UI.Answer(DialogResult.Yes))
                     Assert.Equal(0, east.Nodes.Count)
                 End Sub,
                 Sub(county)
                     ' first run: no unit yet, so the county is picked from the national code list
                     Pick(county, "LookUpEditSheng", "示例省")
                     Pick(county, "LookUpEditDi", "示例市")
                     Pick(county, "LookUpEditXian", "示例县")
                     UI.Press(county, "SimpleButtonOK")
                 End Sub)
        Assert.Equal({"990101|示例县", "990101001|东风乡", "990101002|西乡"}, Rows("SELECT distcode, distname FROM ts_district ORDER BY distcode"))
    End Sub

    <Fact>
    Public Sub Units_FirstRunCustomCounty_UsedCodeRefused()
        Maintain(Sub(sys) Assert.Equal("自定县", CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0).Text),
                 Sub(county)
                     UI.Press(county, "SimpleButtonZDMC",
                           Sub(custom)
                               UI.Find(custom, "TextEditName").Text = "自定县"
                               UI.Find(custom, "TextEditCode").Text = "990101"
                               UI.Press(custom, "SimpleButtonOK", UI.Answer(DialogResult.OK))
                               UI.Find(custom, "TextEditCode").Text = "990102"
                               UI.Press(custom, "SimpleButtonOK")
                           End Sub)
                 End Sub)
        Assert.Equal("此代码已被　示例县　所用！", UI.Messages.Single())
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
                     UI.Press(sys, "SimpleButtonIpt",
                           Sub(dialog) ChooseFile(dialog, xls),
                           UI.Answer(DialogResult.OK))
                     Dim north As TreeNode = CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0).Nodes(2)
                     Assert.Equal({"北一村", "北二村"}, north.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                 End Sub)
        Assert.Equal("数据导入成功！", UI.Messages.Single())
        Assert.Equal({"990101003|北乡", "990101003001|北一村", "990101003002|北二村"}, Rows("SELECT distcode, distname FROM ts_district WHERE distcode LIKE ? ORDER BY distcode", "990101003%"))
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
                         UI.Press(sys, "BTNaddQW", Sub(f) EditLocation(f, name))
                     Next
                     ' the mistake: a name the category already has
                     source.TreeView.SelectedNode = source
                     UI.Press(sys, "BTNaddQW",
                           Sub(f)
                               EditLocation(f, "甲源", UI.Answer(DialogResult.OK))
                               UI.Press(f, "BTNNO")
                           End Sub)
                     Dim added As TreeNode = source.Nodes(2)
                     Assert.Equal("乙源", added.Text)
                     source.TreeView.SelectedNode = added
                     UI.Press(sys, "BTNupdataQW", Sub(f) EditLocation(f, "丙源"))
                     Assert.Equal({"示例江河源头", "甲源", "丙源"}, source.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                 End Sub)
        Assert.Equal("生态区位 :江河源头(示例) 中，已含有名称为甲源的区位！ ", UI.Messages.Single())
        Assert.Equal({"1101001|示例江河源头", "1101002|甲源", "1101003|丙源"}, Rows("SELECT stqwmcid, stqwmc FROM STQW WHERE mcid = '110100' ORDER BY stqwmcid"))
        ' the renamed zone keeps the description '0' that adding stores, not the figure typed
        Assert.Equal({"0", "0", "0"}, Rows("SELECT qwms FROM STQW WHERE mcid = '110100' ORDER BY stqwmcid"))
    End Sub

    <Fact>
    Public Sub Users_AddTwoChangePasswordDeleteOne_WrongOldPasswordRefused()
        Maintain(Sub(sys)
                     Tab(sys, "用户管理")
                     Dim users As ListView = CType(UI.Find(sys, "ListViewUser"), ListView)
                     For Each account As String In {"zhang", "li"}
                         UI.Press(sys, "SimpleButtonAdd",
                               Sub(f)
                                   UI.Find(f, "TextBoxAcc").Text = account
                                   UI.Find(f, "TextBoxName").Text = account & "名"
                                   ' a trailing space is part of the password, also as the old one
                                   UI.Find(f, "TextBoxPsw").Text = "p1 "
                                   UI.Find(f, "TextBoxPswCheck").Text = "p1 "
                                   UI.Press(f, "SimpleButtonOK")
                               End Sub)
                     Next
                     Assert.Equal({"li名", "zhang名", "管理员"}, users.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                     users.Items(1).Selected = True
                     UI.Press(sys, "SimpleButtonModify",
                           Sub(f)
                               UI.Find(f, "TextBoxPswOld").Text = "wrong"
                               UI.Find(f, "TextBoxPsw").Text = "p2"
                               UI.Find(f, "TextBoxPswCheck").Text = "p2"
                               UI.Press(f, "SimpleButtonOK")
                               Assert.Equal("旧密码不正确!", UI.Find(f, "LabelErrMsg").Text)
                               UI.Find(f, "TextBoxPswOld").Text = "p1 "
                               UI.Press(f, "SimpleButtonOK")
                           End Sub)
                     users.Items(0).Selected = True
                     UI.Press(sys, "SimpleButtonDel", UI.Answer(DialogResult.Yes))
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
        Sql(Root, "INSERT INTO gylxbmx (cun, lb, xb, nf) VALUES (?, ?, ?, ?)", "990101001001", "1", "1", 2026)
        Sql(Root, "INSERT INTO fybzjf (xiang, cun, nf) VALUES (?, ?, ?)", "990101001", "990101001001", 2026)
        File.WriteAllText(Path.Combine(Root, "data", "image", "2026", "99010100100111.jpg"), "jpg")
        Maintain(Sub(sys)
                     Tab(sys, "切换数据库")
                     UI.Find(sys, "TextEditYear").Text = "1999"
                     UI.Press(sys, "SimpleButtonYear", UI.Answer(DialogResult.OK))
                     UI.Find(sys, "TextEditYear").Text = "2028"
                     UI.Press(sys, "SimpleButtonYear", UI.Answer(DialogResult.OK), UI.Answer(DialogResult.OK))
                     Assert.Null(UI.Shown(Of FormSampleInterface)())
                 End Sub)
        Assert.Equal({"年份应在2000年以后！", "确定要修改当前系统数据年份吗？", "当前系统数据年份设置成功！公益林管理系统将被关闭。"}, UI.Messages)
        Assert.Equal({"2028", "6"}, File.ReadAllLines(Path.Combine(Root, "config", "SYS.config")))
        Assert.True(File.Exists(Path.Combine(Root, "data", "image", "2028", "99010100100111.jpg")))
        ' the next start works on GYL2028.mdb: the parcel carried over with the new year, the fund rows emptied
        Assert.Equal({"990101001001|2028"}, Rows("SELECT cun, nf FROM gylxbmx"))
        Assert.Empty(Rows("SELECT * FROM fybzjf"))
        Maintain(Sub(sys) Assert.Equal("2028", UI.Find(sys, "TextEditYear").Text))
    End Sub

    <Fact>
    Public Sub Options_CompressionLevel_IsSavedToTheSettings()
        Maintain(Sub(sys)
                     Tab(sys, "选项")
                     Pick(sys, "ComboBoxEditCompress", "9")
                     UI.Press(sys, "SimpleButtonCompressSet", UI.Answer(DialogResult.OK))
                 End Sub)
        Assert.Equal({"压缩比设置成功！"}, UI.Messages)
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
                         UI.Press(sys, "BtnADD", If(item = "一组", {UI.Answer(DialogResult.OK)}, {}))
                     Next
                     ' rename 三组 to 四组, then delete 二组
                     list.SelectedItem = "三组"
                     UI.Find(sys, "TxtTJ").Text = "四组"
                     UI.Press(sys, "BtnUpdate", UI.Answer(DialogResult.OK))
                     list.SelectedItem = "二组"
                     UI.Press(sys, "BtnDel", UI.Answer(DialogResult.Yes), UI.Answer(DialogResult.OK))
                     Assert.Equal({"一组", "四组"}, list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                     Pick(sys, "CobWH", "树种组成")
                     ' after picking an item the button reads 新增 and first returns to add mode
                     Assert.Equal("新增", UI.Find(sys, "BtnADD").Text)
                     UI.Press(sys, "BtnADD")
                     UI.Find(sys, "TxtTJ").Text = "马尾松"
                     UI.Press(sys, "BtnADD")
                     Assert.Equal({"示例树种组成", "马尾松"}, list.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                 End Sub)
        Assert.Equal({"字段村民组中，已存在‘一组’项！", "修改成功！", "是否确定删除此信息？", "删除成功！"}, UI.Messages)
        Assert.Equal({"村民组|一组", "村民组|四组", "树种组成|示例树种组成", "树种组成|马尾松"}, Rows("SELECT dlb, jtlx FROM zdwh ORDER BY dlb, jtlx"))
    End Sub

    ' Runs the steps on FormSysMange opened from the main menu in the copy; the first-run handlers
    ' get the windows that show before it (FormCountyAdd when there is no unit yet).
    Private Sub Maintain(ByVal steps As Action(Of Form), ByVal ParamArray firstRun() As Action(Of Form))
        If firstRun.Length > 0 Then Sql(Root, "DELETE FROM ts_district")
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
                   UI.Press(menu, "MaintenanceButton", handlers.ToArray())
               End Sub)
    End Sub

    ' Chooses the entry shown as text in a drop-down (LookUpEdit, ComboBoxEdit) as a user would.
    Private Shared Sub Pick(ByVal f As Control, ByVal editor As String, ByVal text As String)
        Dim box As ComboBox = UI.Find(f, editor).Controls.OfType(Of ComboBox)().Single()
        box.SelectedIndex = box.Items.IndexOf(text)
        Assert.NotEqual(-1, box.SelectedIndex)
    End Sub

    ' Fills FormQWAdd (name, and 12 as the figure of the description) and presses 确定.
    Private Shared Sub EditLocation(ByVal f As Form, ByVal name As String, ByVal ParamArray handlers() As Action(Of Form))
        UI.Find(f, "TextEditQWMC").Text = name
        UI.Find(f, "TextBoxFW").Text = "12"
        UI.Press(f, "BTNOK", handlers)
    End Sub

    Private Shared Sub Tab(ByVal sys As Form, ByVal caption As String)
        Dim tabs As TabControl = CType(UI.Find(sys, "TabControlCnfg"), TabControl)
        tabs.SelectedTab = tabs.TabPages.Cast(Of TabPage).Single(Function(p) p.Text = caption)
    End Sub

    ' Adds a unit named name under parent through 添加新单位.. and FormOrgAdd.
    Private Sub AddUnit(ByVal sys As Form, ByVal parent As TreeNode, ByVal name As String)
        parent.TreeView.SelectedNode = parent
        UI.Press(sys, "SimpleButton2",
              Sub(f)
                  UI.Find(f, "TextBoxOrgName").Text = name
                  UI.Press(f, "SimpleButtonOK")
              End Sub)
    End Sub

    ' The rows of a query on the copy's year database, columns joined by "|".
    Private Function Rows(ByVal query As String, ByVal ParamArray values() As Object) As String()
        Return Sql(Root, query, values).Rows.Cast(Of System.Data.DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ' 选项 → 查看日志文件: Notepad (its stand-in) is started on ..\data\Log.txt in the program's folder, and the program goes on.
    <Fact>
    Public Sub Options_ViewLogFile_StartsNotepadOnTheLog()
        Maintain(Sub(sys)
                     Tab(sys, "选项")
                     UI.Press(sys, "SimpleButtonOpenLog")
                     Dim notepad As Process = UI.Started("..\data\Log.txt", Path.Combine(Root, "bin"))
                     Assert.NotNull(notepad)
                     notepad.Kill()
                     Assert.True(sys.Visible)
                 End Sub)
    End Sub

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
                     UI.Press(sys, "SimpleButtonIpt", Sub(dialog) ChooseFile(dialog, xls), UI.Answer(DialogResult.OK))
                     AddUnit(sys, CType(UI.Find(sys, "twOrg"), TreeView).Nodes(0), "东乡")
                 End Sub)
        Assert.Equal("第3行数据单位名称过长或单位代码不是数值，不能导入！", UI.Messages.Single())
        Assert.Equal({"990101003|东乡"}, Rows("SELECT distcode, distname FROM ts_district WHERE distcode LIKE ?", "990101003%"))
    End Sub
End Class
