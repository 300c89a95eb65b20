Imports System.Linq
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base

''' <summary>
''' 数据查询 (query, delete, 详情) and 数据合并 as a user works them from the main menu, in a copy of
''' the app folder (config and year database).
''' </summary>
Public Class QueryMergeTests
    Implements IDisposable

    Private Const Village As String = "'990101','990101001','990101001001'"
    Private ReadOnly Root As String = UI.CopyApp("querymerge")
    Private ReadOnly Year As String
    Private ReadOnly Messages As New List(Of String)
    Private ReadOnly Seen As New HashSet(Of Form)

    Public Sub New()
        Year = File.ReadAllLines(Path.Combine(Root, "config", "SYS.config"))(0).Trim()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Root, True)
    End Sub

    ' A parcel of 苗圃地 (DL 150) at grade 20, the fewest fields the parcel module's save asks for.
    Private Function Parcel(ByVal xb As String, ByVal owner As String, ByVal xdm As String, Optional ByVal lb As String = "0902") As String
        Return "insert into GYLXBMX (DWMC,XIANG,CUN,LB,XB,NF,QSZMC,XDM,XBMJ,BHDJ,DWXZ,BAOHUDJ,TDQS,TDSYQS,LMQS,LMSYQS,DL,LZ,STQW,SSQW,STQWMC,SSFQ) values (" &
            Village & ",'" & lb & "','" & xb & "'," & Year & ",'" & owner & "','" & xdm & "',1.5,'20','1','1','1','1','1','1','150','111','110','江河源头(示例)','示例江河源头','01')"
    End Function

    ' Two rows of each category in the data year.
    Private Function Seed(ByVal category As Integer) As String()
        Select Case category
            Case 1 : Return {Parcel("1", "查询甲", "甲地"), Parcel("2", "查询乙", "乙地")}
            Case 2 : Return {9901, 9902}.Select(Function(i) "insert into NHBCZJ (NHID,NF,NHXM,DWMC,XIANG,CUN,GLJB,FHMJ) values (" & i & "," & Year & ",'查询户" & i & "'," & Village & ",'11',1)").ToArray()
            Case 3 : Return {9901, 9902}.Select(Function(i) "insert into HLYJF (HLYID,NF,HLYXM,DWMC,XIANG,CUN,GLJB,ZRQH,HLMJ) values (" & i & "," & Year & ",'查询员" & i & "'," & Village & ",'11','Z',1)").ToArray()
            Case 4 : Return {9901, 9902}.Select(Function(i) "insert into JGRJF (ID,NF,XIAN,JGRXM,GLJB,YSGZ) values (" & i & "," & Year & ",'990101','查询人" & i & "','11',1)").ToArray()
            Case 5 : Return {1, 2}.Select(Function(i) "insert into FYBZJF (DWMC,XIANG,NF,LX,GLJB,MJ) values ('990101','990101002'," & Year & ",'" & i & "','11',990" & i & ")").ToArray()
            Case 6 : Return {1, 2}.Select(Function(i) "insert into GGGLZCXM (DWMC,NF,XMLB,GCDM,YWC,GGZB,SL,DW,GLJB) values ('990101'," & Year & ",'1','0" & i & "','0','查询',990" & i & ",'个','11')").ToArray()
            Case Else : Return {9901, 9902}.Select(Function(i) "insert into BHGLQK (ID,NF,DWMC,AJCS,ZHMJ,BGMJ) values (" & i & "," & Year & ",'990101',1,0,0)").ToArray()
        End Select
    End Function

    ' Runs the statements in the year database of an app folder through the program's own dbClass.
    Private Sub Exec(ByVal folder As String, ByVal ParamArray statements() As String)
        InFolder(folder, Sub() Array.ForEach(statements, Sub(s) Assert.True(New dbClass().exeole(s), s)))
    End Sub

    Private Function Rows(ByVal folder As String, ByVal query As String) As IEnumerable(Of DataRow)
        Dim table As DataTable = Nothing
        InFolder(folder, Sub() table = New dbClass().getds(query).Tables(0))
        Return table.Rows.Cast(Of DataRow)()
    End Function

    Private Shared Sub InFolder(ByVal folder As String, ByVal steps As Action)
        Dim here As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = Path.Combine(folder, "bin")
        Try
            steps()
        Finally
            Environment.CurrentDirectory = here
        End Try
    End Sub

    ' Logs in from the copy's bin folder and runs the steps with the main menu, which is closed afterwards.
    Private Sub InApp(ByVal steps As Action(Of FormSampleInterface))
        UI.Run(Sub()
                   Environment.CurrentDirectory = Path.Combine(Root, "bin")
                   UI.LogIn("admin", "admin")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   Try
                       steps(menu)
                   Finally
                       menu.Close()
                   End Try
               End Sub)
    End Sub

    ' Presses the button. Meanwhile each message box of this thread is answered Yes and its text goes to
    ' Messages; a window of a class named in the map is handed to its action each time it shows.
    Private Sub Press(ByVal root As Control, ByVal button As String, Optional ByVal windows As Dictionary(Of String, Action(Of Form)) = Nothing)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Visible AndAlso Not o.InvokeRequired AndAlso Not Seen.Contains(o)).ToList()
                                       Dim name As String = f.GetType().Name
                                       If name <> "MessageBoxForm" AndAlso (windows Is Nothing OrElse Not windows.ContainsKey(name)) Then Continue For
                                       ' Once per showing: FormDataCover is shown again for the next parcel.
                                       Seen.Add(f)
                                       AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Seen.Remove(f)
                                       If name = "MessageBoxForm" Then
                                           Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = DialogResult.Yes
                                       Else
                                           f.BeginInvoke(New Action(Sub()
                                                                        Try
                                                                            windows(name)(f)
                                                                        Catch ex As Exception
                                                                            failure = ex
                                                                            f.Close()
                                                                        End Try
                                                                    End Sub))
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            CType(UI.Find(root, button), Button).PerformClick()
            Application.DoEvents()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ' 公益林数据查询 on the main menu, then the category and 查询 (typing the filters first).
    Private Function Query(ByVal menu As Form, ByVal category As Integer, ByVal ParamArray filters() As String) As FormGYLDataQuery
        Press(menu, "QueryButton")
        Dim q As FormGYLDataQuery = UI.Shown(Of FormGYLDataQuery)()
        CType(UI.Find(q, "ComboBoxEdit1"), ComboBoxEdit).SelectedIndex = category
        For i As Integer = 0 To filters.Length - 1 Step 2
            CType(UI.Find(q, filters(i)), BaseEdit).EditValue = filters(i + 1)
        Next
        Press(q, "BTNQUERY")
        Return q
    End Function

    Private Shared Function Grid(ByVal q As Form) As DataTable
        Return CType(CType(UI.Find(q, "GridControl1"), GridControl).DataSource, DataTable)
    End Function

    <Theory>
    <InlineData(1, "权属者名称", "查询甲", "查询乙")>
    <InlineData(2, "权属者名称", "查询户9901", "查询户9902")>
    <InlineData(3, "护林员姓名", "查询员9901", "查询员9902")>
    <InlineData(4, "监管人姓名", "查询人9901", "查询人9902")>
    <InlineData(5, "面积", "9901", "9902")>
    <InlineData(6, "数量", "9901", "9902")>
    <InlineData(8, "ID", "9901", "9902")>
    Public Sub Query_EachCategory_ShowsItsRowsOfTheYear(ByVal category As Integer, ByVal column As String, ByVal first As String, ByVal second As String)
        Exec(Root, Seed(category))
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, category)
                  Assert.Equivalent({first, second}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(column))).Where(Function(v) v = first OrElse v = second), strict:=True)
                  Assert.True(UI.Find(q, "BTNUPDATA").Enabled AndAlso UI.Find(q, "BTNDEL").Enabled)
                  Assert.Empty(Messages)
              End Sub)
    End Sub

    <Fact>
    Public Sub Query_ParcelOfACompartmentWithoutParcels_ShowsNoneAndDisablesDetailsAndDelete()
        Exec(Root, Seed(1))
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 1, "GYLXBMX_LB", "0999")
                  Assert.Equal(0, Grid(q).Rows.Count)
                  Assert.False(UI.Find(q, "BTNUPDATA").Enabled OrElse UI.Find(q, "BTNDEL").Enabled)
              End Sub)
    End Sub

    ' The two parcels of compartment 0902 queried under 小班数据查询, parcel 2 focused.
    Private Sub OnParcel2(ByVal steps As Action(Of FormGYLDataQuery), ByVal ParamArray linked() As String)
        Exec(Root, Seed(1).Concat(linked).ToArray())
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 1, "GYLXBMX_LB", "0902")
                  Dim rows As DataTable = Grid(q)
                  CType(CType(UI.Find(q, "GridControl1"), GridControl).MainView, ColumnView).FocusedRowHandle = rows.Rows.IndexOf(rows.Select("小班号='2'").Single())
                  steps(q)
              End Sub)
    End Sub

    <Fact>
    Public Sub Delete_Parcel_RemovesItLogsItAndSaysSo()
        OnParcel2(Sub(q)
                      Press(q, "BTNDEL")
                      Assert.Equal({"是否真要删除此数据？", "删除成功！"}, Messages)
                      Assert.Equal({"1"}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("小班号"))))
                  End Sub)
        Assert.Equal(1, Rows(Root, "select * from GYLXBMX where lb='0902'").Count())
        Dim logLine As String = File.ReadAllLines(Path.Combine(Root, "data", "Log.txt")).Last()
        Assert.Matches("admin\s+9901010010010902-2\s+删除", logLine)
    End Sub

    ' Parcel 2 has its owner's compensation and a ranger who looks after it: the query shows the ranger, the
    ' delete takes the compensation, the ranger and his parcel list with it.
    <Fact>
    Public Sub Delete_ParcelWithCompensationAndRanger_DeletesThemToo()
        OnParcel2(Sub(q)
                      Assert.Equal("查询员9901", Grid(q).Select("小班号='2'").Single()("护林员"))
                      Press(q, "BTNDEL")
                      Assert.Equal({"此小班已经做了补偿资金分配，且此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", "删除成功！"}, Messages)
                  End Sub,
                  "insert into NHBCZJ (NHID,NF,NHXM,DWMC,XIANG,CUN,GLJB,FHMJ) values (9901," & Year & ",'查询乙'," & Village & ",'20',1)",
                  Seed(3)(0), "insert into HLYghXBH (HLYID,GHXBH,NF) values (9901,'9901010010010902-2'," & Year & ")")
        Assert.Equal("1|0|0|0", Rows(Root, "select (select count(*) from GYLXBMX where lb='0902'), (select count(*) from NHBCZJ where nhid=9901), (select count(*) from HLYJF where hlyid=9901), (select count(*) from HLYghXBH where hlyid=9901)").Select(Function(r) r(0) & "|" & r(1) & "|" & r(2) & "|" & r(3)).Single())
    End Sub

    <Fact>
    Public Sub Details_Parcel_OpensTheRecordAndSavesAChangeTheQueryShows()
        OnParcel2(Sub(q)
                      Dim shown As String = Nothing
                      Press(q, "BTNUPDATA", New Dictionary(Of String, Action(Of Form)) From {
                            {"FormGYLChangeMain", Sub(f)
                                                      Dim xdm As BaseEdit = CType(UI.Find(f, "GYLXBMX_XDM"), BaseEdit)
                                                      shown = CType(UI.Find(f, "GYLXBMX_XB"), BaseEdit).EditValue & "|" & xdm.EditValue
                                                      xdm.EditValue = "改后地名"
                                                      Press(f, "btnSave")
                                                      Press(f, "btnAdd")
                                                  End Sub}})
                      Assert.Equal("2|乙地", shown)
                      Assert.Equal({"是否要修改数据？", "数据修改成功！"}, Messages)
                      ' The query runs again when the change window has closed.
                      Dim deadline As Date = Now.AddSeconds(10)
                      Do Until Grid(q) IsNot Nothing AndAlso Grid(q).Select("小地名='改后地名'").Length = 1 OrElse Now > deadline
                          Application.DoEvents()
                      Loop
                      Assert.Equivalent({"甲地", "改后地名"}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("小地名"))), strict:=True)
                  End Sub)
    End Sub

    ' The file to merge is the year database of a second app folder holding parcel 0902-1 (changed) and the new parcel
    ' 0902-3; the year database has 0902-1 and 0903-3, a parcel of the same number in another compartment.
    ' 是 overwrites 0902-1, 否 keeps it, 取消导入 writes nothing.
    <Theory>
    <InlineData("SimpleButtonYes", "数据导入完毕!", "0902-1|合并后,0902-3|丙地,0903-3|丁地")>
    <InlineData("SimpleButtonNo", "数据导入完毕!", "0902-1|甲地,0902-3|丙地,0903-3|丁地")>
    <InlineData("SimpleButtonCancel", "数据导入已被取消", "0902-1|甲地,0903-3|丁地")>
    Public Sub Merge_FileWithANewAndAnExistingParcel_AsksOnlyForTheExistingOne(ByVal answer As String, ByVal state As String, ByVal parcels As String)
        Dim other As String = UI.CopyApp("querymerge-other")
        Try
            Exec(other, "delete from GYLXBMX", Parcel("1", "查询甲", "合并后"), Parcel("3", "合并丙", "丙地"))
            Exec(Root, Parcel("1", "查询甲", "甲地"), Parcel("3", "查询丁", "丁地", "0903"))
            InApp(Sub(menu)
                      Dim prompts As New List(Of String)
                      Press(menu, "MergeButton", New Dictionary(Of String, Action(Of Form)) From {
                            {"FormDataCombin", Sub(f)
                                                   f.GetType().GetProperty("OpenFileDialogData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).InitialDirectory = Path.Combine(other, "data")
                                                   Press(f, "SimpleButtonOpen", New Dictionary(Of String, Action(Of Form)) From {
                                                         {"DialogForm", Sub(d)
                                                                            Dim dialog As Object = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                                                                            Dim field = Function(n As String) CType(GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Control)
                                                                            field("fileNameComboBox").Text = "GYL" & Year & ".mdb"
                                                                            CType(field("openSaveButton"), Button).PerformClick()
                                                                        End Sub}})
                                                   Press(f, "SimpleButtonCombine", New Dictionary(Of String, Action(Of Form)) From {
                                                         {"FormDataCover", Sub(c)
                                                                               prompts.Add(UI.Find(c, "Label1").Text)
                                                                               Press(c, answer)
                                                                           End Sub}})
                                                   Assert.Equal(state, UI.Find(f, "LabelState").Text)
                                                   Press(f, "SimpleButtonClose")
                                               End Sub}})
                      Assert.Equal({"是否覆盖原小班数据中示例县示例乡示例村1号小班" & Year & "年的数据？"}, prompts)
                  End Sub)
            Assert.Equal(parcels.Split(","c), Rows(Root, "select lb, xb, xdm from GYLXBMX where lb in ('0902','0903') order by lb, xb").Select(Function(r) r(0) & "-" & r(1) & "|" & r(2)))
        Finally
            Directory.Delete(other, True)
        End Try
    End Sub

    ' 查询 for 小班数据, then for 农户补偿资金 on the same screen: the grid shows the second category's headers and rows.
    <Fact>
    Public Sub Query_AnotherCategoryOnTheSameScreen_ShowsItsColumnsAndRows()
        Exec(Root, Seed(1).Concat(Seed(2)).ToArray())
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 1)
                  CType(UI.Find(q, "ComboBoxEdit1"), ComboBoxEdit).SelectedIndex = 2
                  Press(q, "BTNQUERY")
                  Dim shown As DataGridView = UI.Find(q, "GridControl1").Controls.OfType(Of DataGridView)().Single()
                  Assert.Equal({"村（工区）", "权属者名称", "分户面积", "预算金额", "拨付金额", "实发金额"}, shown.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
                  Assert.Equal({"查询户9901", "查询户9902"}, shown.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
              End Sub)
    End Sub

    ' 详情 on a compensation row: 数据修改 shows the owner's name in 权属者名称.
    <Fact>
    Public Sub Details_Compensation_ShowsTheOwnersName()
        Exec(Root, Seed(2))
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 2)
                  Dim shown As String = Nothing
                  Press(q, "BTNUPDATA", New Dictionary(Of String, Action(Of Form)) From {
                        {"FormGYLChangeMain", Sub(f)
                                                  shown = UI.Find(f, "NHBCZJ_NHXM").Controls.OfType(Of ComboBox)().Single().Text
                                                  f.Close()
                                              End Sub}})
                  Assert.Equal("查询户9901", shown)
              End Sub)
    End Sub
End Class
