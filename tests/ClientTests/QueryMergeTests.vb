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
    Inherits AppCopyTests

    ''' <summary>
    ''' Handler passed to UI.Press once per confirmation box, in the order the boxes appear. The
    ''' delete and save tests pass it twice, once for the question and once for the success box, and
    ''' compare the two texts that Press returns.
    ''' </summary>
    Private Shared ReadOnly Yes As Action(Of Form) = UI.Answer(DialogResult.Yes)

    Public Sub New()
        MyBase.New("querymerge")
    End Sub

    ' A row in the year database of an app folder.
    Private Shared Sub Insert(ByVal folder As String, ByVal table As String, ByVal columns As String, ByVal ParamArray values() As Object)
        ' Builds one positional "?" per value, so three values give "values (?,?,?)" and bind in
        ' order. The columns list must name exactly as many columns as there are values. The table
        ' and column text are joined into the SQL as they are, and every caller passes literals
        ' from this class.
        Sql(folder, "insert into " & table & " (" & columns & ") values (" & String.Join(",", values.Select(Function(v) "?")) & ")", values)
    End Sub

    ' A parcel of 苗圃地 (DL 150) at grade 20 in the seeded village, the fewest fields the parcel module's save asks for.
    Private Sub Parcel(ByVal folder As String, ByVal xb As String, ByVal owner As String, ByVal xdm As String)
        ' Every parcel falls in compartment 0902 of village 990101001001 for the data year, so
        ' only xb tells two parcels apart. The key the client logs is village + compartment + "-"
        ' + xb, for example 9901010010010902-2.
        Insert(folder, "GYLXBMX", "DWMC,XIANG,CUN,LB,XB,NF,QSZMC,XDM,XBMJ,BHDJ,DWXZ,BAOHUDJ,TDQS,TDSYQS,LMQS,LMSYQS,DL,LZ,STQW,SSQW,STQWMC,SSFQ",
               "990101", "990101001", "990101001001", "0902", xb, Year, owner, xdm, 1.5, "20", "1", "1", "1", "1", "1", "1", "150", "111", "110", "江河源头(示例)", "示例江河源头", "01")
    End Sub

    ' Two rows of each category in the data year.
    Private Sub Seed(ByVal category As Integer)
        ' Category 1 seeds only parcels 1 and 2 (owners 查询甲 and 查询乙) and returns before the id
        ' loop.
        If category = 1 Then
            Parcel(Root, "1", "查询甲", "甲地")
            Parcel(Root, "2", "查询乙", "乙地")
            Return
        End If
        ' Each id serves as the row id and as the value the theory looks for. Category 5 writes it
        ' into MJ and uses i-9900 ("1", "2") as LX. Category 6 writes it into SL and uses
        ' "01"/"02" as GCDM.
        For Each i As Integer In {9901, 9902}
            Select Case category
                Case 2 : Insert(Root, "NHBCZJ", "NHID,NF,NHXM,DWMC,XIANG,CUN,GLJB,FHMJ", i, Year, "查询户" & i, "990101", "990101001", "990101001001", "11", 1)
                Case 3 : Insert(Root, "HLYJF", "HLYID,NF,HLYXM,DWMC,XIANG,CUN,GLJB,ZRQH,HLMJ", i, Year, "查询员" & i, "990101", "990101001", "990101001001", "11", "Z", 1)
                Case 4 : Insert(Root, "JGRJF", "ID,NF,XIAN,JGRXM,GLJB,YSGZ", i, Year, "990101", "查询人" & i, "11", 1)
                Case 5 : Insert(Root, "FYBZJF", "DWMC,XIANG,NF,LX,GLJB,MJ", "990101", "990101002", Year, CStr(i - 9900), "11", i)
                Case 6 : Insert(Root, "GGGLZCXM", "DWMC,NF,XMLB,GCDM,YWC,GGZB,SL,DW,GLJB", "990101", Year, "1", "0" & (i - 9900), "0", "查询", i, "个", "11")
                ' Every category not listed above lands here. The theory reaches it with 8, which
                ' seeds BHGLQK rows whose ID column holds 9901 and 9902.
                Case Else : Insert(Root, "BHGLQK", "ID,NF,DWMC,AJCS,ZHMJ,BGMJ", i, Year, "990101", 1, 0, 0)
            End Select
        Next
    End Sub

    ' Logs in from the copy's bin folder and runs the steps with the main menu, which is closed afterwards.
    Private Sub InApp(ByVal steps As Action(Of FormSampleInterface))
        UI.Run(Sub()
                   ' Set inside the run, so any relative path the client resolves points into the
                   ' copied bin folder.
                   Environment.CurrentDirectory = Path.Combine(Root, "bin")
                   UI.LogIn("admin", "admin")
                   Dim menu As FormSampleInterface = UI.Shown(Of FormSampleInterface)()
                   Try
                       steps(menu)
                   Finally
                       ' In Finally so the menu closes even when an assertion in steps throws.
                       menu.Close()
                   End Try
               End Sub)
    End Sub

    ' 公益林数据查询 on the main menu, then the category and 查询 (typing the filters first).
    Private Function Query(ByVal menu As Form, ByVal category As Integer, ByVal ParamArray filters() As String) As FormGYLDataQuery
        UI.Press(menu, "QueryButton")
        Dim q As FormGYLDataQuery = UI.Shown(Of FormGYLDataQuery)()
        CType(UI.Find(q, "ComboBoxEdit1"), ComboBoxEdit).SelectedIndex = category
        ' Filters come as name/value pairs, for example ("GYLXBMX_LB", "0999"). An odd count would
        ' index past the end.
        For i As Integer = 0 To filters.Length - 1 Step 2
            CType(UI.Find(q, filters(i)), BaseEdit).EditValue = filters(i + 1)
        Next
        UI.Press(q, "BTNQUERY")
        Return q
    End Function

    Private Shared Function Grid(ByVal q As Form) As DataTable
        ' May return Nothing before a query has bound a table; the polling loop in the details
        ' test relies on this.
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
        Seed(category)
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, category)
                  ' Other rows already in the copied year database are filtered out. Strict
                  ' equivalence then needs exactly the two seeded values, in any order.
                  Assert.Equivalent({first, second}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(column))).Where(Function(v) v = first OrElse v = second), strict:=True)
                  ' With rows in the grid, 详情 (BTNUPDATA) and delete must both be usable.
                  Assert.True(UI.Find(q, "BTNUPDATA").Enabled AndAlso UI.Find(q, "BTNDEL").Enabled)
              End Sub)
    End Sub

    <Fact>
    Public Sub Query_ParcelOfACompartmentWithoutParcels_ShowsNoneAndDisablesDetailsAndDelete()
        Seed(1)
        InApp(Sub(menu)
                  ' Compartment 0999 has no seeded parcels, since every seeded parcel is in 0902.
                  Dim q As FormGYLDataQuery = Query(menu, 1, "GYLXBMX_LB", "0999")
                  Assert.Equal(0, Grid(q).Rows.Count)
                  Assert.False(UI.Find(q, "BTNUPDATA").Enabled OrElse UI.Find(q, "BTNDEL").Enabled)
              End Sub)
    End Sub

    ' The two parcels of compartment 0902 queried under 小班数据查询, parcel 2 focused.
    Private Sub OnParcel2(ByVal steps As Action(Of FormGYLDataQuery))
        Seed(1)
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 1, "GYLXBMX_LB", "0902")
                  Dim rows As DataTable = Grid(q)
                  ' The grid is assumed to show the table's rows in table order, so the DataTable
                  ' index of parcel 2 serves as its row handle.
                  CType(CType(UI.Find(q, "GridControl1"), GridControl).MainView, ColumnView).FocusedRowHandle = rows.Rows.IndexOf(rows.Select("小班号='2'").Single())
                  steps(q)
              End Sub)
    End Sub

    <Fact>
    Public Sub Delete_Parcel_RemovesItLogsItAndSaysSo()
        OnParcel2(Sub(q)
                      Assert.Equal({"是否真要删除此数据？", "删除成功！"}, UI.Press(q, "BTNDEL", Yes, Yes))
                      Assert.Equal({"1"}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("小班号"))))
                  End Sub)
        ' Only parcel 1 should remain in 0902 once parcel 2 is deleted.
        Assert.Equal(1, Sql(Root, "select * from GYLXBMX where lb=?", "0902").Rows.Count)
        Dim logLine As String = File.ReadAllLines(Path.Combine(Root, "data", "Log.txt")).Last()
        ' The log line holds the user, the parcel key (village + compartment + "-" + xb) and the
        ' action, separated by whitespace.
        Assert.Matches("admin\s+9901010010010902-2\s+删除", logLine)
    End Sub

    ' Parcel 2 has its owner's compensation and a ranger who looks after it: the query shows the ranger, the
    ' delete takes the compensation, the ranger and his parcel list with it.
    <Fact>
    Public Sub Delete_ParcelWithCompensationAndRanger_DeletesThemToo()
        ' The compensation row belongs to parcel 2 because its name 查询乙 matches that parcel's
        ' owner.
        Insert(Root, "NHBCZJ", "NHID,NF,NHXM,DWMC,XIANG,CUN,GLJB,FHMJ", 9901, Year, "查询乙", "990101", "990101001", "990101001001", "20", 1)
        ' Seeds rangers 9901 and 9902. Only 9901 is given parcels below.
        Seed(3)
        Insert(Root, "HLYghXBH", "HLYID,GHXBH,NF", 9901, "9901010010010902-2", Year)
        ' The ranger also looks after 0902-1, so its fee row and that assignment stay.
        Insert(Root, "HLYghXBH", "HLYID,GHXBH,NF", 9901, "9901010010010902-1", Year)
        OnParcel2(Sub(q)
                      Assert.Equal("查询员9901", Grid(q).Select("小班号='2'").Single()("护林员"))
                      Assert.Equal({"此小班已经做了补偿资金分配，且此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", "删除成功！"}, UI.Press(q, "BTNDEL", Yes, Yes))
                  End Sub)
        ' Each string carries the table and its key column, so "=?" completes the where clause.
        ' The expected counts are compensation gone, fee row kept, and one assignment left.
        Assert.Equal({0, 1, 1}, {"NHBCZJ where nhid", "HLYJF where hlyid", "HLYghXBH where hlyid"}.Select(Function(t) Sql(Root, "select * from " & t & "=?", 9901).Rows.Count))
        ' The assignment that survives is the one for parcel 1.
        Assert.Equal("9901010010010902-1", Sql(Root, "select ghxbh from HLYghXBH where hlyid=?", 9901).Rows(0)(0))
        Assert.Equal(1, Sql(Root, "select * from GYLXBMX where lb=?", "0902").Rows.Count)
    End Sub

    <Fact>
    Public Sub Details_Parcel_OpensTheRecordAndSavesAChangeTheQueryShows()
        OnParcel2(Sub(q)
                      Dim shown As String = Nothing
                      UI.Press(q, "BTNUPDATA", Sub(f)
                                                   Dim xdm As BaseEdit = CType(UI.Find(f, "GYLXBMX_XDM"), BaseEdit)
                                                   ' Records xb and place name as the details form
                                                   ' first shows them, before the edit overwrites the
                                                   ' name.
                                                   shown = CType(UI.Find(f, "GYLXBMX_XB"), BaseEdit).EditValue & "|" & xdm.EditValue
                                                   xdm.EditValue = "改后地名"
                                                   Assert.Equal({"是否要修改数据？", "数据修改成功！"}, UI.Press(f, "btnSave", Yes, Yes))
                                                   UI.Press(f, "btnAdd")
                                               End Sub)
                      Assert.Equal("2|乙地", shown)
                      ' The query runs again when the change window has closed.
                      Dim deadline As Date = Now.AddSeconds(10)
                      ' The requery arrives through the message loop, so DoEvents pumps it for up
                      ' to 10 s. AndAlso binds tighter than OrElse, so the loop ends on a match or
                      ' at the deadline.
                      Do Until Grid(q) IsNot Nothing AndAlso Grid(q).Select("小地名='改后地名'").Length = 1 OrElse Now > deadline
                          Application.DoEvents()
                      Loop
                      ' Runs even after a timeout, so a missing requery fails here rather than
                      ' hanging.
                      Assert.Equivalent({"甲地", "改后地名"}, Grid(q).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("小地名"))), strict:=True)
                  End Sub)
    End Sub

    ' The file to merge is the year database of a second app folder holding parcel 0902-1 (changed) and the new parcel
    ' 0902-3; the year database has 0902-1. 是 overwrites 0902-1, 否 keeps it, 取消导入 writes nothing.
    <Theory>
    <InlineData("SimpleButtonYes", "数据导入完毕!", "0902-1|合并后,0902-3|丙地")>
    <InlineData("SimpleButtonNo", "数据导入完毕!", "0902-1|甲地,0902-3|丙地")>
    <InlineData("SimpleButtonCancel", "数据导入已被取消", "0902-1|甲地")>
    Public Sub Merge_FileWithANewAndAnExistingParcel_AsksOnlyForTheExistingOne(ByVal answer As String, ByVal state As String, ByVal parcels As String)
        ' A second app copy supplies the file to merge.
        Dim other As String = UI.CopyApp("querymerge-other")
        Try
            ' Emptied first, so the merge file holds only the two parcels written next.
            Sql(other, "delete from GYLXBMX")
            Parcel(other, "1", "查询甲", "合并后")
            Parcel(other, "3", "合并丙", "丙地")
            ' 0902-1 is the only parcel found in both databases, so it is the only one that can
            ' prompt.
            Parcel(Root, "1", "查询甲", "甲地")
            InApp(Sub(menu)
                      Dim prompts As New List(Of String)
                      UI.Press(menu, "MergeButton",
                               Sub(f)
                                   ' A non-public property, reached by reflection, points the
                                   ' form's open dialog at the second copy's data folder.
                                   f.GetType().GetProperty("OpenFileDialogData", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f).InitialDirectory = Path.Combine(other, "data")
                                   UI.Press(f, "SimpleButtonOpen",
                                            Sub(d)
                                                ' Reaches the dialog behind the shown window through
                                                ' a private field, then fills its file name box and
                                                ' presses its open button by field name.
                                                Dim dialog As Object = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                                                Dim field = Function(n As String) CType(GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog), Control)
                                                field("fileNameComboBox").Text = "GYL" & Year & ".mdb"
                                                CType(field("openSaveButton"), Button).PerformClick()
                                            End Sub)
                                   UI.Press(f, "SimpleButtonCombine",
                                            Sub(c)
                                                ' Records the question text each time the combine
                                                ' window asks, before answering it with the theory's
                                                ' button.
                                                prompts.Add(UI.Find(c, "Label1").Text)
                                                UI.Press(c, answer)
                                            End Sub)
                                   Assert.Equal(state, UI.Find(f, "LabelState").Text)
                                   UI.Press(f, "SimpleButtonClose")
                               End Sub)
                      ' Exactly one prompt proves that the new parcel 0902-3 was merged without
                      ' asking.
                      Assert.Equal({"是否覆盖原小班数据中示例县示例乡示例村1号小班" & Year & "年的数据？"}, prompts)
                  End Sub)
            ' Rows are ordered by xb and formatted as lb-xb|xdm, for example "0902-1|合并后", to
            ' match the comma-split expectation.
            Assert.Equal(parcels.Split(","c), Sql(Root, "select lb, xb, xdm from GYLXBMX where lb=? order by xb", "0902").Rows.Cast(Of DataRow)().Select(Function(r) r(0) & "-" & r(1) & "|" & r(2)))
        Finally
            ' The second copy is removed even when the test fails.
            Directory.Delete(other, True)
        End Try
    End Sub

    ' 查询 for 小班数据, then for 农户补偿资金 on the same screen: the grid shows the second category's headers and rows.
    <Fact>
    Public Sub Query_AnotherCategoryOnTheSameScreen_ShowsItsColumnsAndRows()
        Seed(1)
        Seed(2)
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 1)
                  ' Switches the category on the open query window without reopening it.
                  CType(UI.Find(q, "ComboBoxEdit1"), ComboBoxEdit).SelectedIndex = 2
                  UI.Press(q, "BTNQUERY")
                  ' The grid control holds a single DataGridView child, which carries the headers
                  ' and cells the user sees. Single throws if there is none or more than one.
                  Dim shown As DataGridView = UI.Find(q, "GridControl1").Controls.OfType(Of DataGridView)().Single()
                  Assert.Equal({"村（工区）", "权属者名称", "分户面积", "预算金额", "拨付金额", "实发金额"}, shown.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.HeaderText))
                  ' Cell 1 is 权属者名称 by the header order checked above.
                  Assert.Equal({"查询户9901", "查询户9902"}, shown.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)))
              End Sub)
    End Sub

    ' 详情 on a compensation row: 数据修改 shows the owner's name in 权属者名称.
    <Fact>
    Public Sub Details_Compensation_ShowsTheOwnersName()
        Seed(2)
        InApp(Sub(menu)
                  Dim q As FormGYLDataQuery = Query(menu, 2)
                  Dim shown As String = Nothing
                  UI.Press(q, "BTNUPDATA", Sub(f)
                                               ' The owner name sits in a ComboBox inside the
                                               ' NHBCZJ_NHXM control, so its text is read from
                                               ' there.
                                               shown = UI.Find(f, "NHBCZJ_NHXM").Controls.OfType(Of ComboBox)().Single().Text
                                               ' Closed directly, so nothing is saved.
                                               f.Close()
                                           End Sub)
                  Assert.Equal("查询户9901", shown)
              End Sub)
    End Sub
End Class
