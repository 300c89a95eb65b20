Imports System.Linq

''' <summary>
''' The data entry jobs (数据录入): main menu → 公益林数据录入 → township and village → each module as
''' FormGYLInputMain hosts it, saving to, reading back from and deleting in the year database.
''' </summary>
Public Class DataEntryTests
    ''' <summary>
    ''' The township code picked in the entry window. Its first six digits, 990101, are the dwmc
    ''' value that the 公共管理支出项目 and 保护管理情况 checks expect.
    ''' </summary>
    Private Const Township As String = "990101001"
    Private Const Village As String = "990101001002" ' 示例二村: the rows these tests make are theirs

    ''' <summary>
    ''' The parent folder of the application's bin folder; every Sql call below is given this
    ''' folder.
    ''' </summary>
    Private Shared ReadOnly App As String = Path.GetDirectoryName(UI.AppBin)
    Private Shared ReadOnly Yes As Action(Of Form) = UI.Answer(DialogResult.Yes)

    ' Opens 数据录入 from the main menu, picks township and village and runs the steps in the modal
    ' entry window, which is closed afterwards. The village's rows are removed before and after.
    Private Shared Sub WithEntry(ByVal steps As Action(Of FormGYLInputMain))
        ' Cleanup runs both before the login and in the outer Finally. Rows left by an earlier
        ' failed run therefore cannot break this one, and this run leaves none behind; the inner
        ' Finally closes the entry window even when a step fails.
        UI.Run(Sub()
                   Cleanup()
                   UI.LogIn("admin", "admin")
                   Try
                       UI.Press(UI.Shown(Of FormSampleInterface)(), "InputButton",
                                Sub(f)
                                    Try
                                        Pick(f, "GYLXBMX_XIANG", Township)
                                        Pick(f, "GYLXBMX_CUN", Village)
                                        steps(CType(f, FormGYLInputMain))
                                    Finally
                                        f.Close()
                                    End Try
                                End Sub)
                   Finally
                       Cleanup()
                   End Try
               End Sub)
    End Sub

    ''' <summary>
    ''' Each delete is keyed on a marker the tests use: the test village, ranger parcel codes that
    ''' begin with it, names starting with 录入, township 990101002 for 抚育补植经费, and 97 as the ajcs of
    ''' 保护管理情况. Only rows that carry these markers are removed.
    ''' </summary>
    Private Shared Sub Cleanup()
        For Each t As String In {"GYLXBMX", "NHBCZJ", "HLYJF"}
            Sql(App, "delete from " & t & " where cun=?", Village)
        Next
        Sql(App, "delete from HLYghXBH where ghxbh like ?", Village & "%")
        Sql(App, "delete from JGRJF where jgrxm like ?", "录入%")
        Sql(App, "delete from FYBZJF where xiang=?", "990101002")
        Sql(App, "delete from GGGLZCXM where ggzb like ?", "录入%")
        Sql(App, "delete from BHGLQK where ajcs=?", 97)
    End Sub

    ' Sets an editor's value as a pick or an entry by the user would.
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        ' The control is typed Object so that EditValue is set by late binding, and any editor
        ' with that property works. A missing control fails the assert, which names it, instead of
        ' failing with a null reference.
        Dim c As Object = UI.Find(root, name)
        Assert.True(c IsNot Nothing, "no control " & name)
        c.EditValue = value
        ' Pending window messages are processed so that the work the new value triggers is done
        ' before the next step reads the form.
        Application.DoEvents()
    End Sub

    Private Shared Function Value(ByVal root As Control, ByVal name As String) As String
        Dim c As Object = UI.Find(root, name)
        ' Concatenating with "" turns Nothing into an empty string, so an editor with no value
        ' reads as "" instead of failing.
        Return CStr(c.EditValue & "")
    End Function

    Private Shared Function Listed(ByVal f As FormGYLInputMain) As List(Of String)
        ' Gives the ListBoxID items in display order, each one as a String.
        Return CType(UI.Find(f, "ListBoxID"), ListBox).Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList()
    End Function

    Private Shared Sub Choose(ByVal f As FormGYLInputMain, ByVal item As String)
        Dim l As ListBox = CType(UI.Find(f, "ListBoxID"), ListBox)
        ' The item is checked first because IndexOf of an absent item gives -1, which would only
        ' clear the selection and let the test go on with the wrong record.
        Assert.Contains(item, Listed(f))
        l.SelectedIndex = l.Items.IndexOf(item)
        Application.DoEvents()
    End Sub

    Private Shared Sub Fill(ByVal root As Control, ByVal ParamArray pairs As String())
        ' The arguments come as name, value, name, value; an odd count makes pairs(i + 1) run past
        ' the end.
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Pick(root, pairs(i), pairs(i + 1))
        Next
    End Sub

    ' A parcel of 灌丛地 (DL 180) under 国家级重点(纳入补偿), the fewest fields the checks ask for.
    Private Shared Sub FillParcel(ByVal f As FormGYLInputMain, ByVal xb As String, ByVal owner As String, ByVal area As String)
        ' LB 0901 plus the XB given make the list entry, for example 0901DE1. The village code
        ' plus 0901- and the XB make the tag the ranger chooser uses for the parcel.
        Fill(f, "GYLXBMX_LB", "0901", "GYLXBMX_XB", xb, "GYLXBMX_BHDJ", "11", "GYLXBMX_QSZMC", owner, "GYLXBMX_DWXZ", "1",
             "GYLXBMX_BAOHUDJ", "1", "GYLXBMX_XBMJ", area, "GYLXBMX_TDQS", "2", "GYLXBMX_TDSYQS", "2", "GYLXBMX_LMQS", "2",
             "GYLXBMX_LMSYQS", "2", "GYLXBMX_DL", "180", "GYLXBMX_LZ", "111", "GYLXBMX_ZBGD", "0.6", "GYLXBMX_SSFQ", "01",
             "GYLXBMX_STQW", "110", "GYLXBMX_SSQW", "江河源头(示例)", "GYLXBMX_STQWMC", "示例江河源头")
    End Sub

    Private Shared Sub AddParcel(ByVal f As FormGYLInputMain, ByVal xb As String, ByVal owner As String, ByVal area As String)
        UI.Press(f, "btnXiaoban")
        FillParcel(f, xb, owner, area)
        ' Exactly one message, the success message, is expected; any warning from the checks would
        ' make the arrays differ.
        Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
    End Sub

    <Fact>
    Public Sub Parcel_SaveTwoReadBackUpdateDuplicateAndDelete()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      FillParcel(f, "DE2", "录入户乙", "3")
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      ' Both parcels of the village are listed as LB followed by XB, in this
                      ' order.
                      Assert.Equal({"0901DE1", "0901DE2"}, Listed(f))
                      ' Switching to the village ending in 001 lists only that village's parcels;
                      ' switching back must list DE1 again.
                      Pick(f, "GYLXBMX_CUN", "990101001001")
                      Assert.DoesNotContain("0901DE1", Listed(f))
                      Pick(f, "GYLXBMX_CUN", Village)
                      Choose(f, "0901DE1")
                      ' The values are read back in the order of the names: owner, area, DL code
                      ' and the 生态区位 name.
                      Assert.Equal({"录入户甲", "12.5", "180", "示例江河源头"}, {"GYLXBMX_QSZMC", "GYLXBMX_XBMJ", "GYLXBMX_DL", "GYLXBMX_STQWMC"}.Select(Function(n) Value(f, n)))
                      Pick(f, "GYLXBMX_XBMJ", "13")
                      Assert.Equal({"数据修改成功！"}, UI.Press(f, "btnSave", Yes))
                      ' The edit of DE1 was saved as an update of the same row, which now has area
                      ' 13.
                      Assert.Equal(13.0, CDbl(Sql(App, "select xbmj from GYLXBMX where cun=? and xb=?", Village, "DE1").Rows(0)(0)))
                      ' The same parcel's row of another year keeps its values.
                      Sql(App, "insert into GYLXBMX (cun, lb, xb, nf, xbmj) values (?, ?, ?, ?, ?)", Village, "0901", "DE1", 2025, 7)
                      ' With another year's DE1 row inserted behind the form, 增加 and a fresh
                      ' choice reload DE1. The update that follows must touch only the current
                      ' year's row.
                      UI.Press(f, "btnAdd")
                      Choose(f, "0901DE1")
                      Pick(f, "GYLXBMX_XBMJ", "14")
                      Assert.Equal({"数据修改成功！"}, UI.Press(f, "btnSave", Yes))
                      ' The rows come ordered by nf: the inserted row keeps 7 and the current one
                      ' gets 14. An update that ignored the year would give 14 for both.
                      Assert.Equal({7.0, 14.0}, Sql(App, "select xbmj from GYLXBMX where cun=? and xb=? order by nf", Village, "DE1").Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(0))))

                      UI.Press(f, "btnAdd")
                      FillParcel(f, "DE1", "录入户甲", "1")
                      ' Saving DE1 again as a new parcel is refused with the duplicate message,
                      ' which names the village, year, LB and XB.
                      Assert.Equal({"示例二村已存在年份为2026年，林班为0901，小班为DE1的信息！"}, UI.Press(f, "btnSave", Yes))

                      UI.Press(f, "btnAdd")
                      Choose(f, "0901DE2")
                      ' Two messages are expected, the delete question and then the result, so two
                      ' Yes answers are passed.
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      Assert.Equal(0, Sql(App, "select * from GYLXBMX where cun=? and xb=?", Village, "DE2").Rows.Count)
                      Assert.Equal({"0901DE1"}, Listed(f))
                      ' Log.txt is read with the system's default encoding. The expected entry is
                      ' the village code, 0901-DE2, padding spaces and 删除.
                      Assert.Contains(Village & "0901-DE2            删除", File.ReadAllText(Path.Combine(UI.AppBin, "..", "data", "Log.txt"), Text.Encoding.Default))

                      ' A new parcel of an owner with allocations replaces only this year's.
                      For Each nf As Integer In {2025, 2026}
                          ' nhid 9800 goes with the nf 2025 row and 9801 with the nf 2026 row, so
                          ' the two inserts never clash on the id.
                          Sql(App, "insert into NHBCZJ (nhid, nf, nhxm, cun, gljb) values (?, ?, ?, ?, ?)", 9800 + nf - 2025, nf, "录入户甲", Village, "11")
                      Next
                      UI.Press(f, "btnAdd")
                      FillParcel(f, "DE3", "录入户甲", "2")
                      ' Two messages are expected here, and only the last one, the success
                      ' message, is checked.
                      Assert.Equal("数据保存成功！", UI.Press(f, "btnSave", Yes, Yes).Last())
                      ' Only the other year's allocation row survives the save of DE3 for the same
                      ' owner.
                      Assert.Equal({2025}, Sql(App, "select nf from NHBCZJ where cun=?", Village).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
                  End Sub)
    End Sub

    ' The village node in 浏览小班's tree, expanded along with its township.
    Private Shared Function ChooserVillage(ByVal w As Form) As TreeNode
        Dim tree As TreeView = CType(UI.Find(w, "xiaoban_treeview"), TreeView)
        ' Takes the first township node under the tree's root whose Tag is the test township;
        ' First throws if there is none.
        Dim town As TreeNode = tree.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = Township)
        ' The township is expanded before its villages are searched, and the village is expanded
        ' before the caller reads its parcel nodes.
        town.Expand()
        Dim vill As TreeNode = town.Nodes.Cast(Of TreeNode)().First(Function(n) CStr(n.Tag) = Village)
        vill.Expand()
        Return vill
    End Function

    ' 护林员经费 for a ranger: level 国家级重点(纳入补偿), the parcels ticked in 浏览小班,
    ' rate 2 per mu.
    Private Shared Function AddRanger(ByVal f As FormGYLInputMain, ByVal name As String, ByVal ParamArray xbs As String()) As String()
        UI.Press(f, "btnhlyjf")
        Fill(f, "HLYJF_gljb", "11", "HLYJF_hlyxm", name)
        UI.Press(f, "choose_xiaoban",
                 Sub(w)
                            ' Each parcel node is ticked or unticked by an exact tag match, so a
                            ' later call also clears ticks left from an earlier one.
                            For Each n As TreeNode In ChooserVillage(w).Nodes
                                n.Checked = xbs.Any(Function(xb) CStr(n.Tag) = Village & "0901-" & xb)
                            Next
                            UI.Find(w, "SaveBtn").Select()
                            UI.Press(w, "SaveBtn")
                        End Sub)
        Pick(f, "TextEditBiaoZhun", "2")
        Return UI.Press(f, "btnSave", Yes)
    End Function

    <Fact>
    Public Sub Ranger_ChooseParcelsSaveTwoReadBackUpdateAndDelete()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      AddParcel(f, "DE2", "录入户乙", "3")
                      Assert.Equal({"数据保存成功！"}, AddRanger(f, "录入员甲", "DE1"))
                      Assert.Equal({"数据保存成功！"}, AddRanger(f, "录入员乙", "DE2"))
                      ' The test relies on hlyid following the save order, so row 0 must be 录入员甲.
                      Dim ids As DataTable = Sql(App, "select hlyid, hlgz from HLYJF where cun=? order by hlyid", Village)
                      ' hlgz is area times the rate of 2 per mu: 12.5 × 2 = 25 for DE1 and 3 × 2 =
                      ' 6 for DE2.
                      Assert.Equal({25.0, 6.0}, ids.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(1))))
                      ' Each list entry is the name followed by the id in brackets.
                      Dim first As String = "录入员甲(" & CStr(ids.Rows(0)(0)) & ")", second As String = "录入员乙(" & CStr(ids.Rows(1)(0)) & ")"
                      Assert.Equal({first, second}, Listed(f))

                      Choose(f, first)
                      ' Choosing the ranger fills in the parcel code, the area 12.5 and the fee 25
                      ' from the saved row.
                      Assert.Equal({Village & "0901-DE1", "12.5", "25"}, {"HLYJFghxbh", "HLYJF_hlmj", "HLYJF_hlgz"}.Select(Function(n) Value(f, n)))
                      Pick(f, "HLYJF_zrqh", "一组")
                      Assert.Equal({"数据修改成功！"}, UI.Press(f, "btnSave", Yes))
                      Assert.Equal("一组", CStr(Sql(App, "select zrqh from HLYJF where hlyid=?", ids.Rows(0)(0)).Rows(0)(0)))
                      ' Reopened, the chooser ticks DE1 only, not parcel DE whose code starts DE1's.
                      AddParcel(f, "DE", "录入户丙", "1")
                      UI.Press(f, "btnhlyjf")
                      Choose(f, first)
                      UI.Press(f, "choose_xiaoban",
                               Sub(w)
                                          ' Parcel DE's tag is a prefix of DE1's, so a prefix
                                          ' match would tick both parcels; only DE1 may be ticked.
                                          Assert.Equal({Village & "0901-DE1"}, ChooserVillage(w).Nodes.Cast(Of TreeNode)().Where(Function(n) n.Checked).Select(Function(n) CStr(n.Tag)))
                                          ' The chooser is left through CancleBtn so that nothing
                                          ' is changed.
                                          UI.Find(w, "CancleBtn").Select()
                                          UI.Press(w, "CancleBtn")
                                      End Sub)

                      Choose(f, second)
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      Assert.Equal({first}, Listed(f))
                      ' Deleting the ranger also removes its parcel links in HLYghXBH.
                      Assert.Equal(0, Sql(App, "select * from HLYghXBH where hlyid=?", ids.Rows(1)(0)).Rows.Count)

                      UI.Press(f, "btnAdd")
                      Fill(f, "HLYJF_gljb", "11", "HLYJF_hlyxm", "录入员丙", "TextEditBiaoZhun", "2")
                      ' No parcels were chosen for 录入员丙, so the save is refused with the
                      ' required-field message for 管护小班号.
                      Assert.Equal({"(管护小班号)为必填字段，不能为空！"}, UI.Press(f, "btnSave", Yes))
                  End Sub)
    End Sub

    <Fact>
    Public Sub ParcelDelete_AlsoDeletesItsCompensationAndRanger()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      UI.Press(f, "btnnhbc")
                      FillCompensation(f, "录入户甲")
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Assert.Equal({"数据保存成功！"}, AddRanger(f, "录入员甲", "DE1"))

                      UI.Press(f, "btnXiaoban")
                      Choose(f, "0901DE1")
                      ' The parcel has both a compensation row and a ranger, so the confirmation
                      ' names both, and the Yes answer deletes all three kinds of row.
                      Assert.Equal({"此小班已经做了补偿资金分配，且此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      For Each t As String In {"GYLXBMX", "NHBCZJ", "HLYJF"}
                          Assert.Equal(0, Sql(App, "select * from " & t & " where cun=?", Village).Rows.Count)
                      Next
                      ' The ranger's parcel links are gone too; they are found by the village
                      ' prefix of their codes.
                      Assert.Equal(0, Sql(App, "select * from HLYghXBH where ghxbh like ?", Village & "%").Rows.Count)

                      ' A ranger of two parcels keeps the other one and the fee row.
                      AddParcel(f, "DE2", "录入户乙", "3")
                      AddParcel(f, "DE3", "录入户乙", "4")
                      Assert.Equal({"数据保存成功！"}, AddRanger(f, "录入员乙", "DE2", "DE3"))
                      UI.Press(f, "btnXiaoban")
                      Choose(f, "0901DE2")
                      ' This parcel has only a ranger, so the confirmation mentions only that.
                      Assert.Equal({"此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      Assert.Equal({Village & "0901-DE3"}, Sql(App, "select ghxbh from HLYghXBH where ghxbh like ?", Village & "%").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))))
                      ' DE3's link and the ranger's fee row remain because the ranger still has
                      ' DE3.
                      Assert.Equal(1, Sql(App, "select * from HLYJF where cun=?", Village).Rows.Count)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Supervisor_SaveTwoReadBackUpdateDeleteAndEmptyName()
        WithEntry(Sub(f)
                      For Each name As String In {"录入监管甲", "录入监管乙"}
                          UI.Press(f, "btnjgrjf")
                          Fill(f, "JGRJF_gljb", "11", "JGRJF_jgrxm", name, "JGRJF_ysgz", "100", "JGRJF_bfje", "100", "JGRJF_sfgz", "90")
                          Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Next
                      Dim ids As DataTable = Sql(App, "select id from JGRJF where jgrxm like ? order by id", "录入%")
                      Dim first As String = "录入监管甲(" & CStr(ids.Rows(0)(0)) & ")", second As String = "录入监管乙(" & CStr(ids.Rows(1)(0)) & ")"
                      ' Only names starting with 录入 are compared, because the list may also hold
                      ' other supervisor rows of the database.
                      Assert.Equal({first, second}, Listed(f).Where(Function(s) s.StartsWith("录入")))

                      Choose(f, first)
                      ' The values are read back in the order of the names: level 11, ysgz 100 and
                      ' sfgz 90.
                      Assert.Equal({"11", "100", "90"}, {"JGRJF_gljb", "JGRJF_ysgz", "JGRJF_sfgz"}.Select(Function(n) Value(f, n)))
                      Pick(f, "JGRJF_sfgz", "95")
                      Assert.Equal({"数据修改成功！"}, UI.Press(f, "btnSave", Yes))
                      Assert.Equal(95.0, CDbl(Sql(App, "select sfgz from JGRJF where id=?", ids.Rows(0)(0)).Rows(0)(0)))

                      Choose(f, second)
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      Assert.Equal({first}, Listed(f).Where(Function(s) s.StartsWith("录入")))

                      ' The same values are entered but with no jgrxm, so the save is refused with
                      ' the required-name message.
                      Fill(f, "JGRJF_gljb", "11", "JGRJF_ysgz", "100", "JGRJF_bfje", "100", "JGRJF_sfgz", "90")
                      Assert.Equal({"(监管单位或监管人名称)为必填字段，不能为空！"}, UI.Press(f, "btnSave", Yes))
                  End Sub)
    End Sub

    ' 抚育补植经费 has no list and no delete: a second save of the same township, level and type
    ' offers to overwrite it.
    <Fact>
    Public Sub TendingFund_SaveOverwriteAndEmptyType()
        WithEntry(Sub(f)
                      UI.Press(f, "btnfybz")
                      Pick(f, "FYBZJF_xiang", "990101002")
                      For Each area As String In {"20", "25"}
                          Fill(f, "FYBZJF_gljb", "11", "FYBZJF_lx", "1", "FYBZJF_mj", area, "FYBZJF_ysje", "200", "FYBZJF_bfje", "200", "FYBZJF_sfje", "180")
                          ' The first save for township 990101002 gives one message. The second
                          ' save, with the same level and type, first asks whether to overwrite,
                          ' so it needs two Yes answers.
                          UI.Press(f, "btnSave", If(area = "20", {Yes}, {Yes, Yes}))
                      Next
                      Dim saved As DataTable = Sql(App, "select mj, sfje from FYBZJF where xiang=?", "990101002")
                      ' The overwrite kept a single row, holding the second area, 25, and sfje
                      ' 180.
                      Assert.Equal(1, saved.Rows.Count)
                      Assert.Equal({25.0, 180.0}, {CDbl(saved.Rows(0)(0)), CDbl(saved.Rows(0)(1))})
                      Fill(f, "FYBZJF_gljb", "11", "FYBZJF_lx", "1", "FYBZJF_mj", "25", "FYBZJF_ysje", "200", "FYBZJF_bfje", "200", "FYBZJF_sfje", "180")
                      Assert.Equal({"示例二乡中，年份为2026管理级别为国家级重点(纳入补偿)，类型为抚育的数据已存在，是否覆盖？", "数据覆盖成功！"}, UI.Press(f, "btnSave", Yes, Yes))
                      ' FYBZJF_lx is left out this time, so the save stops at the required-type
                      ' message.
                      Fill(f, "FYBZJF_gljb", "11", "FYBZJF_mj", "25", "FYBZJF_ysje", "200", "FYBZJF_bfje", "200", "FYBZJF_sfje", "180")
                      Assert.Equal({"(类型)为必选字段，不能为空！"}, UI.Press(f, "btnSave", Yes))
                  End Sub)
    End Sub

    ' 公共管理支出项目 has no list and no delete: the same project saved again is overwritten.
    <Fact>
    Public Sub PublicExpenditure_SaveOverwriteAndEmptyProject()
        WithEntry(Sub(f)
                      For Each budget As String In {"1000", "1200"}
                          UI.Press(f, "Btnggglzc")
                          Fill(f, "GGGLZCXM_xmlb", "3", "GGGLZCXM_gcdm", "04", "GGGLZCXM_ggzb", "录入指标", "GGGLZCXM_sl", "2", "GGGLZCXM_dw", "个",
                               "GGGLZCXM_zjys", budget, "GGGLZCXM_sjtz", "800", "GGGLZCXM_sjzc", "700", "GGGLZCXM_gljb", "40")
                          ' The first budget, 1000, saves plainly. The second, for the same
                          ' project, is asked about and then overwrites the first.
                          Assert.Equal(If(budget = "1000", {"数据保存成功！"}, {"示例县中，管理级别为县级，项目类别为森林资源监测，工程名称为其他本年完成项目的数据已存在，是否覆盖？", "数据覆盖成功！"}), UI.Press(f, "btnSave", If(budget = "1000", {Yes}, {Yes, Yes})))
                      Next
                      Dim saved As DataTable = Sql(App, "select zjys, ywc, dwmc from GGGLZCXM where ggzb like ?", "录入%")
                      Assert.Equal(1, saved.Rows.Count)
                      ' A single row holds the second budget; ywc is stored as wc, and dwmc as
                      ' 990101, the first six digits of the township code.
                      Assert.Equal({"1200", "wc", "990101"}, {CDbl(saved.Rows(0)(0)).ToString(), CStr(saved.Rows(0)(1)), CStr(saved.Rows(0)(2))})
                      ' Without gcdm, the save stops at the required 工程名称 message.
                      Fill(f, "GGGLZCXM_xmlb", "3", "GGGLZCXM_zjys", "1000", "GGGLZCXM_gljb", "40")
                      Assert.Equal({"(工程名称)为必选字段，不能为空！"}, UI.Press(f, "btnSave", Yes))
                  End Sub)
    End Sub

    ' 保护管理情况 has no list and no delete.
    <Fact>
    Public Sub ProtectionManagement_SaveAndNegativeDisasterArea()
        WithEntry(Sub(f)
                      UI.Press(f, "BTNBHGLQK")
                      Fill(f, "BHGLQK_AJCS", "97", "BHGLQK_ZH", "10", "BHGLQK_ZHMJ", "-1")
                      ' An area of -1 is refused before anything is stored.
                      Assert.Equal({"(灾害面积)不能为负数,且不能为零！"}, UI.Press(f, "btnSave", Yes))
                      Pick(f, "BHGLQK_ZHMJ", "5")
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Dim saved As DataTable = Sql(App, "select zh, zhmj, bgyy, dwmc, nf from BHGLQK where ajcs=?", 97)
                      ' The columns come in select order (zh, zhmj, bgyy, dwmc, nf), each compared
                      ' as text.
                      Assert.Equal({"10", "5", "0", "990101", "2026"}, saved.Rows(0).ItemArray.Select(Function(o) CStr(o)))
                  End Sub)
    End Sub

    ' 定点监测数据 opens with its list, 保存 and 增加 switched off by its own code.
    <Fact>
    Public Sub FixedPointMonitoring_OpensWithItsDropDownsAndSwitchedOffButtons()
        WithEntry(Sub(f)
                      UI.Press(f, "BTNDingDianLR")
                      Assert.Equal("定点监测数据录入", f.Text)
                      ' All three controls must be off; the OrElse chain is False only if every
                      ' Enabled is False.
                      Assert.False(UI.Find(f, "btnSave").Enabled OrElse UI.Find(f, "btnAdd").Enabled OrElse UI.Find(f, "ListBoxID").Enabled)
                      ' CObj lets Properties.DataSource be reached by late binding; the DL
                      ' drop-down must hold 15 rows.
                      Assert.Equal(15, CType(CObj(UI.Find(f, "DDJCSJ_DL")).Properties.DataSource, DataTable).Rows.Count)
                  End Sub)
    End Sub

    ' Leaving a code box shows the code's name (生态区位 also fills its 所属区位 list).
    Private Shared Sub TypeCode(ByVal f As FormGYLInputMain, ByVal name As String, ByVal code As String)
        ' The focus goes to the code box first and then away to GYLXBMX_XB, so the box is left
        ' with the code already in it.
        UI.Find(f, name).Focus()
        Pick(f, name, code)
        UI.Find(f, "GYLXBMX_XB").Focus()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub CodeEntry_FromTheParcelScreenSaveDuplicateAndWrongCode()
        WithEntry(Sub(f)
                      UI.Press(f, "btnXiaoban")
                      UI.Press(f, "SimpleButtonXBDMLR")
                      Assert.Equal("小班数据代码录入", f.Text)
                      ' Fields that are not typed as codes are filled directly. XB DM1 under LB
                      ' 0902 keeps these rows apart from the 0901 parcels.
                      Fill(f, "GYLXBMX_LB", "0902", "GYLXBMX_XB", "DM1", "GYLXBMX_QSZMC", "录入户丙", "GYLXBMX_XBMJ", "4", "GYLXBMX_ZBGD", "0.6")
                      For Each c As String() In {New String() {"GYLXBMX_BHDJ", "11"}, New String() {"GYLXBMX_DWXZ", "11"}, New String() {"GYLXBMX_BAOHUDJ", "1"},
                                                 New String() {"GYLXBMX_TDQS", "2"}, New String() {"GYLXBMX_TDSYQS", "2"}, New String() {"GYLXBMX_LMQS", "2"},
                                                 New String() {"GYLXBMX_LMSYQS", "2"}, New String() {"GYLXBMX_DL", "180"}, New String() {"GYLXBMX_LZ", "111"},
                                                 New String() {"GYLXBMX_SSFQ", "01"}, New String() {"GYLXBMX_STQW", "110"}, New String() {"GYLXBMX_GHXS", "10"}}
                          TypeCode(f, c(0), c(1))
                      Next
                      ' After the boxes are left, these editors show the names of the codes typed,
                      ' for example DL 180 as 灌丛地.
                      Assert.Equal({"国家级重点(纳入补偿)", "灌丛地", "江河源头", "示例单位性质11", "统一管护"}, {"GYLXBMX_BHDJ", "GYLXBMX_DL", "GYLXBMX_STQW", "GYLXBMX_DWXZ", "GYLXBMX_GHXS"}.Select(Function(n) Value(f, n)))
                      Fill(f, "GYLXBMX_SSQW", "江河源头(示例)", "GYLXBMX_STQWMC", "示例江河源头")
                      Assert.Equal("0", Value(f, "GYLXBMX_STQWMS"))
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Dim saved As DataRow = Sql(App, "select bhdj, dwxz, dl, stqw, ssqw, qszmc, xbmj, ghxs from GYLXBMX where cun=? and lb=? and xb=?", Village, "0902", "DM1").Rows(0)
                      ' The saved row holds the codes, not the names the editors showed.
                      Assert.Equal({"11", "11", "180", "110", "江河源头(示例)", "录入户丙", "4", "10"}, saved.ItemArray.Select(Function(o) CStr(o)))

                      ' Only these fields are typed again over the form's current values, and
                      ' reusing DM1 brings the duplicate message.
                      Fill(f, "GYLXBMX_XB", "DM1", "GYLXBMX_XBMJ", "4", "GYLXBMX_ZBGD", "0.6")
                      Assert.Equal({"示例二村已存在年份为2026年，林班为0902，小班为DM1的信息！"}, UI.Press(f, "btnSave", Yes))
                      ' DM2 is refused because DL 999 is not a known code.
                      Fill(f, "GYLXBMX_XB", "DM2", "GYLXBMX_DL", "999")
                      Assert.Equal({"地类代码输入有误，请核对！"}, UI.Press(f, "btnSave", Yes))

                      ' A new parcel of an owner with allocations replaces only this year's.
                      For Each nf As Integer In {2025, 2026}
                          Sql(App, "insert into NHBCZJ (nhid, nf, nhxm, cun, gljb) values (?, ?, ?, ?, ?)", 9800 + nf - 2025, nf, "录入户丙", Village, "11")
                      Next
                      ' DM3 for the same owner, with the two allocation rows inserted above, needs
                      ' two Yes answers; afterwards only the other year's row may remain.
                      Fill(f, "GYLXBMX_XB", "DM3", "GYLXBMX_DL", "180")
                      Assert.Equal("数据保存成功！", UI.Press(f, "btnSave", Yes, Yes).Last())
                      Assert.Equal({2025}, Sql(App, "select nf from NHBCZJ where cun=?", Village).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))))
                  End Sub)
    End Sub

    ' The 保存 buttons beside 村民组 and 树种组成 add the typed text to the field dictionary (ZDWH).
    <Fact>
    Public Sub Parcel_AddsVillagerGroupAndSpeciesToTheDictionaryOnce()
        WithEntry(Sub(f)
                      ' The ZDWH rows this test adds start with 录入. They are removed before and
                      ' after the test because Cleanup does not cover ZDWH.
                      Sql(App, "delete from ZDWH where jtlx like ?", "录入%")
                      UI.Press(f, "btnXiaoban")
                      Fill(f, "GYLXBMX_ZU", "录入组", "GYLXBMX_SZJG", "录入树种")
                      Assert.Equal({"村民组保存成功！"}, UI.Press(f, "BtnCmzAdd", Yes))
                      Assert.Equal({"树种组成保存成功！"}, UI.Press(f, "BtnAzzcAdd", Yes))
                      ' Pressing the 村民组 button again with the same text is refused, so ZDWH ends
                      ' with exactly two rows.
                      Assert.Equal({"该村民组已经存在！"}, UI.Press(f, "BtnCmzAdd", Yes))
                      Assert.Equal(2, Sql(App, "select * from ZDWH where jtlx like ?", "录入%").Rows.Count)
                      Sql(App, "delete from ZDWH where jtlx like ?", "录入%")
                  End Sub)
    End Sub

    ' Mono's file dialog: the path typed into its file name box, then its Open button's handler. (The
    ' dialog starts in the desktop folder and refuses to open a file while that folder is missing.)
    Private Shared Sub ChooseFile(ByVal d As Form, ByVal file As String)
        ' The file name box is the one ComboBox of exactly that type that can be typed into; the
        ' DropDownList box and subclasses are skipped.
        d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        ' Reflection reaches private members of Mono's dialog: the form's owner field holds the
        ' FileDialog, whose OnClickOpenSaveButton is called with no sender and empty event
        ' arguments. On a runtime without these members, GetField or GetMethod returns Nothing and
        ' the call fails.
        GetType(FileDialog).GetMethod("OnClickOpenSaveButton", flags).Invoke(d.GetType().GetField("owner", flags).GetValue(d), {Nothing, EventArgs.Empty})
    End Sub

    ' A map attached on save lands in data/image/<year>/<village><LB><XB>.jpg; 查看小班图 shows it and
    ' its 浏览../保存 replace it.
    <Fact>
    Public Sub ParcelMap_AttachViewAndReplace()
        Dim first As String = Path.Combine(Path.GetTempPath(), "de_map1.jpg"), second As String = Path.Combine(Path.GetTempPath(), "de_map2.jpg")
        Dim third As String = Path.Combine(Path.GetTempPath(), "de_map3.png")
        ' The widths 10, 20 and 30 show which image was stored; the third is written as JPEG data
        ' under a .png name.
        For Each p As String() In {New String() {first, "10"}, New String() {second, "20"}, New String() {third, "30"}}
            Using b As New Drawing.Bitmap(CInt(p(1)), 10)
                b.Save(p(0), Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        Next
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Dim stored As String = Path.Combine(UI.AppBin, "..", "data", "image", "2026", Village & "0901DE1.jpg")
        ' The file is removed first so that the later Exists check proves this save wrote it.
        File.Delete(stored)
        WithEntry(Sub(f)
                      UI.Press(f, "btnXiaoban")
                      FillParcel(f, "DE1", "录入户甲", "12.5")
                      UI.Press(f, "BTNimg", Sub(d) ChooseFile(d, first))
                      ' XBimg shows the chosen file's path before the save.
                      Assert.Equal(first, UI.Find(f, "XBimg").Text)
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Assert.True(File.Exists(stored))

                      UI.Press(f, "btnAdd")
                      Choose(f, "0901DE1")
                      Assert.Equal("查看小班图", UI.Find(f, "SimpleButton1").Text)
                      Dim shownWidth As Integer
                      UI.Press(f, "SimpleButton1",
                               Sub(w)
                                          shownWidth = CType(UI.Find(w, "PictureBoxXBIMG"), PictureBox).Image.Width
                                          UI.Press(w, "SimpleButton1", Sub(d) ChooseFile(d, second))
                                          Assert.Equal({"小班图保存成功！"}, UI.Press(w, "SimpleButton2", Yes))
                                          UI.Press(w, "SimpleButtonClose")
                                      End Sub)
                      ' The viewer showed the first image, width 10; after its replace, the stored
                      ' file has the second image's width, 20.
                      Assert.Equal(10, shownWidth)
                      Using b As New Drawing.Bitmap(stored)
                          Assert.Equal(20, b.Width)
                      End Using

                      ' A replacement of another type is stored under the parcel's .jpg name too.
                      UI.Press(f, "SimpleButton1",
                               Sub(w)
                                          UI.Press(w, "SimpleButton1", Sub(d) ChooseFile(d, third))
                                          Assert.Equal({"小班图保存成功！"}, UI.Press(w, "SimpleButton2", Yes))
                                          UI.Press(w, "SimpleButtonClose")
                                      End Sub)
                      Using b As New Drawing.Bitmap(stored)
                          ' The .png file's image has replaced the stored .jpg, whose width is now
                          ' 30.
                          Assert.Equal(30, b.Width)
                      End Using
                  End Sub)
    End Sub

    ' 国家级重点(纳入补偿), the owner picked from the village's owners (listed when the box gets the
    ' focus), compensation 10 per mu.
    Private Shared Sub FillCompensation(ByVal f As FormGYLInputMain, ByVal owner As String)
        Pick(f, "NHBCZJ_gljb", "11")
        UI.Find(f, "NHBCZJ_NHXM").Focus()
        Fill(f, "NHBCZJ_NHXM", owner, "NHBCZJ_bcbz", "10")
    End Sub

    <Fact>
    Public Sub Compensation_SaveTwoReadBackUpdateDuplicateAndDelete()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      AddParcel(f, "DE2", "录入户乙", "3")
                      UI.Press(f, "btnnhbc")
                      For Each owner As String In {"录入户甲", "录入户乙"}
                          FillCompensation(f, owner)
                          Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Next
                      Dim ids As DataTable = Sql(App, "select nhid, ysje from NHBCZJ where cun=? order by nhid", Village)
                      ' ysje is area times the rate of 10 per mu: 12.5 × 10 = 125 and 3 × 10 = 30.
                      Assert.Equal({125.0, 30.0}, ids.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(1))))
                      Dim first As String = "录入户甲(" & CStr(ids.Rows(0)(0)) & ")", second As String = "录入户乙(" & CStr(ids.Rows(1)(0)) & ")"
                      Assert.Equal({first, second}, Listed(f))

                      UI.Press(f, "btnAdd")
                      Choose(f, first)
                      ' Read back are the owner's area 12.5, the rate 10 and ysje 125.
                      Assert.Equal({"12.5", "10", "125"}, {"NHBCZJ_fhmj", "NHBCZJ_bcbz", "NHBCZJ_ysje"}.Select(Function(n) Value(f, n)))
                      Pick(f, "NHBCZJ_bcbz", "12")
                      Assert.Equal({"数据修改成功！"}, UI.Press(f, "btnSave", Yes))
                      ' With rate 12, the update stores 12.5 × 12 = 150.
                      Assert.Equal(150.0, CDbl(Sql(App, "select ysje from NHBCZJ where nhid=?", ids.Rows(0)(0)).Rows(0)(0)))

                      UI.Press(f, "btnAdd")
                      FillCompensation(f, "录入户甲")
                      ' The same owner and level a second time is refused.
                      Assert.Equal({"示例二村中权属者名称为录入户甲,管理级别为国家级重点(纳入补偿)'的信息已存在！"}, UI.Press(f, "btnSave", Yes))

                      Choose(f, second)
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, UI.Press(f, "btnDelete", Yes, Yes))
                      Assert.Equal({first}, Listed(f))
                      ' Only 录入户甲's row is left in NHBCZJ.
                      Assert.Equal(1, Sql(App, "select * from NHBCZJ where cun=?", Village).Rows.Count)

                      ' An owner name with brackets is split from its id at the last "(".
                      AddParcel(f, "DE3", "录入户(丙)", "2")
                      UI.Press(f, "btnnhbc")
                      FillCompensation(f, "录入户(丙)")
                      Assert.Equal({"数据保存成功！"}, UI.Press(f, "btnSave", Yes))
                      Choose(f, "录入户(丙)(" & CStr(Sql(App, "select nhid from NHBCZJ where nhxm=?", "录入户(丙)").Rows(0)(0)) & ")")
                      ' The name must come back with its own brackets, along with fhmj 2 and ysje
                      ' 2 × 10 = 20.
                      Assert.Equal({"录入户(丙)", "2", "20"}, {"NHBCZJ_NHXM", "NHBCZJ_fhmj", "NHBCZJ_ysje"}.Select(Function(n) Value(f, n)))
                  End Sub)
    End Sub

    ' 增加 lays the module anew while its button has the focus; then, the level picked, the first press of the mouse
    ' button on 权属者名称 opens the village's owners.
    <Fact>
    Public Sub Compensation_OwnerListOpensOnTheFirstClickAfterAdd()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      UI.Press(f, "btnnhbc")
                      ' The focus is put on 增加 before it is pressed, which is the case this test
                      ' covers.
                      UI.Find(f, "btnAdd").Focus()
                      Dim replaced As Control = UI.Find(f, "UCInputNhbczj")
                      UI.Press(f, "btnAdd")
                      ' The old module must be disposed, and a new one must be found under the
                      ' same name.
                      Assert.True(replaced.IsDisposed AndAlso UI.Find(f, "UCInputNhbczj") IsNot replaced, "the module that 增加 replaced was not disposed")
                      Pick(f, "NHBCZJ_gljb", "11")
                      ' The owner editor must hold exactly one ComboBox; Single fails on none or
                      ' on more than one.
                      Dim box As ComboBox = UI.Find(f, "NHBCZJ_NHXM").Controls.OfType(Of ComboBox)().Single()
                      ' wParam 1 marks the left button as down, and lParam packs y in the high
                      ' word and x in the low word: 10 << 16 Or 10 = 655370, the point (10, 10).
                      Dim buttonDown As Message = Message.Create(box.Handle, &H201, New IntPtr(1), New IntPtr(10 << 16 Or 10)) ' WM_LBUTTONDOWN
                      ' WndProc is protected, so reflection calls it directly, giving the box the
                      ' press without a real mouse or a queued message.
                      GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {buttonDown})
                      Assert.True(box.DroppedDown)
                      Assert.Equal({"录入户甲"}, box.Items.Cast(Of Object)().Select(Function(o) CStr(o)))
                      ' The list is closed again so that it is not left dropped down when the
                      ' window closes.
                      box.DroppedDown = False
                  End Sub)
    End Sub
End Class
