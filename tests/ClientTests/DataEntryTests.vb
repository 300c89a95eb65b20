Imports System.Linq

''' <summary>
''' The data entry jobs (数据录入): main menu → 公益林数据录入 → township and village → each module as
''' FormGYLInputMain hosts it, saving to, reading back from and deleting in the year database.
''' </summary>
Public Class DataEntryTests
    Private Const Township As String = "990101001"
    Private Const Village As String = "990101001002" ' 示例二村: the rows these tests make are theirs

    ' Opens 数据录入 from the main menu, picks township and village and runs the steps in the modal
    ' entry window, which is closed afterwards. The village's rows are removed before and after.
    Private Shared Sub WithEntry(ByVal steps As Action(Of FormGYLInputMain))
        UI.Run(Sub()
                   Cleanup()
                   UI.LogIn("admin", "admin")
                   Dim failure As Exception = Nothing
                   Dim timer As New Timer With {.Interval = 100}
                   AddHandler timer.Tick, Sub()
                                              Dim f As FormGYLInputMain = UI.Shown(Of FormGYLInputMain)()
                                              If f Is Nothing Then Return
                                              timer.Stop()
                                              Try
                                                  Pick(f, "GYLXBMX_XIANG", Township)
                                                  Pick(f, "GYLXBMX_CUN", Village)
                                                  steps(f)
                                              Catch ex As Exception
                                                  failure = ex
                                              End Try
                                              f.Close()
                                          End Sub
                   timer.Start()
                   Press(UI.Shown(Of FormSampleInterface)(), "InputButton")
                   Cleanup()
                   If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
               End Sub)
    End Sub

    Private Shared Sub Cleanup()
        For Each t As String In {"GYLXBMX", "NHBCZJ", "HLYJF"}
            Execute("delete from " & t & " where cun='" & Village & "'")
        Next
        Execute("delete from HLYghXBH where ghxbh like '" & Village & "%'")
        Execute("delete from JGRJF where jgrxm like '录入%'")
        Execute("delete from FYBZJF where xiang='990101002'")
        Execute("delete from GGGLZCXM where ggzb like '录入%'")
        Execute("delete from BHGLQK where ajcs=97")
    End Sub

    ' The year database through the program's own local data layer (005), for checks and cleanup.
    Private Shared Function Rows(ByVal sql As String) As DataTable
        Return New Quanevo.MIS.DataOperator.DataOperatorLocal().GetDS(sql).Tables(0)
    End Function

    Private Shared Sub Execute(ByVal sql As String)
        Assert.True(New Quanevo.MIS.DataOperator.DataOperatorLocal().ExecuteSQL(sql), sql)
    End Sub

    ' Sets an editor's value as a pick or an entry by the user would.
    Private Shared Sub Pick(ByVal root As Control, ByVal name As String, ByVal value As Object)
        Dim c As Object = UI.Find(root, name)
        Assert.True(c IsNot Nothing, "no control " & name)
        c.EditValue = value
        Application.DoEvents()
    End Sub

    Private Shared Function Value(ByVal root As Control, ByVal name As String) As String
        Dim c As Object = UI.Find(root, name)
        Return CStr(c.EditValue & "")
    End Function

    Private Shared Sub Press(ByVal root As Control, ByVal name As String)
        CType(UI.Find(root, name), Button).PerformClick()
        Application.DoEvents()
    End Sub

    ' Presses the button, answering each message box it raises (Yes/OK, or the given answer), and
    ' returns the boxes' texts. A window of the class named by dialog is handed to onDialog.
    Private Shared Function Boxes(ByVal root As Control, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.Yes,
                                  Optional ByVal dialog As String = Nothing, Optional ByVal onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If Not f.Visible OrElse Not seen.Add(f) Then Continue For
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = answer
                                       ElseIf f.GetType().Name = dialog Then
                                           onDialog(f)
                                       Else
                                           seen.Remove(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            Press(root, button)
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    Private Shared Function Listed(ByVal f As FormGYLInputMain) As List(Of String)
        Return CType(UI.Find(f, "ListBoxID"), ListBox).Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToList()
    End Function

    Private Shared Sub Choose(ByVal f As FormGYLInputMain, ByVal item As String)
        Dim l As ListBox = CType(UI.Find(f, "ListBoxID"), ListBox)
        Assert.Contains(item, Listed(f))
        l.SelectedIndex = l.Items.IndexOf(item)
        Application.DoEvents()
    End Sub

    Private Shared Sub Fill(ByVal root As Control, ByVal ParamArray pairs As String())
        For i As Integer = 0 To pairs.Length - 1 Step 2
            Pick(root, pairs(i), pairs(i + 1))
        Next
    End Sub

    ' A parcel of 灌丛地 (DL 180) under 国家级重点(纳入补偿), the fewest fields the checks ask for.
    Private Shared Sub FillParcel(ByVal f As FormGYLInputMain, ByVal xb As String, ByVal owner As String, ByVal area As String)
        Fill(f, "GYLXBMX_LB", "0901", "GYLXBMX_XB", xb, "GYLXBMX_BHDJ", "11", "GYLXBMX_QSZMC", owner, "GYLXBMX_DWXZ", "1",
             "GYLXBMX_BAOHUDJ", "1", "GYLXBMX_XBMJ", area, "GYLXBMX_TDQS", "2", "GYLXBMX_TDSYQS", "2", "GYLXBMX_LMQS", "2",
             "GYLXBMX_LMSYQS", "2", "GYLXBMX_DL", "180", "GYLXBMX_LZ", "111", "GYLXBMX_ZBGD", "0.6", "GYLXBMX_SSFQ", "01",
             "GYLXBMX_STQW", "110", "GYLXBMX_SSQW", "江河源头(示例)", "GYLXBMX_STQWMC", "示例江河源头")
    End Sub

    Private Shared Sub AddParcel(ByVal f As FormGYLInputMain, ByVal xb As String, ByVal owner As String, ByVal area As String)
        Press(f, "btnXiaoban")
        FillParcel(f, xb, owner, area)
        Assert.Equal({"数据保存成功！"}, Boxes(f, "btnSave"))
    End Sub

    Private Shared Function Count(ByVal sql As String) As Integer
        Return Rows(sql).Rows.Count
    End Function

    <Fact>
    Public Sub Parcel_SaveTwoReadBackUpdateDuplicateAndDelete()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      FillParcel(f, "DE2", "录入户乙", "3")
                      Assert.Equal({"数据保存成功！"}, Boxes(f, "btnSave"))
                      Assert.Equal({"0901DE1", "0901DE2"}, Listed(f))

                      Press(f, "btnAdd")
                      Choose(f, "0901DE1")
                      Assert.Equal({"录入户甲", "12.5", "180", "示例江河源头"}, {"GYLXBMX_QSZMC", "GYLXBMX_XBMJ", "GYLXBMX_DL", "GYLXBMX_STQWMC"}.Select(Function(n) Value(f, n)))
                      Pick(f, "GYLXBMX_XBMJ", "13")
                      Assert.Equal({"数据修改成功！"}, Boxes(f, "btnSave"))
                      Assert.Equal(13.0, CDbl(Rows("select xbmj from GYLXBMX where cun='" & Village & "' and xb='DE1'").Rows(0)(0)))

                      Press(f, "btnAdd")
                      FillParcel(f, "DE1", "录入户甲", "1")
                      Assert.Equal({"示例二村已存在年份为2026年，林班为0901，小班为DE1的信息！"}, Boxes(f, "btnSave"))

                      Press(f, "btnAdd")
                      Choose(f, "0901DE2")
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, Boxes(f, "btnDelete"))
                      Assert.Equal(0, Count("select * from GYLXBMX where cun='" & Village & "' and xb='DE2'"))
                      Assert.Equal({"0901DE1"}, Listed(f))
                      Assert.Contains(Village & "0901-DE2            删除", File.ReadAllText(Path.Combine(UI.AppBin, "..", "data", "Log.txt"), Text.Encoding.Default))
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
    Public Sub Compensation_SaveTwoReadBackDuplicateAndDelete()
        WithEntry(Sub(f)
                      AddParcel(f, "DE1", "录入户甲", "12.5")
                      AddParcel(f, "DE2", "录入户乙", "3")
                      Press(f, "btnnhbc")
                      For Each owner As String In {"录入户甲", "录入户乙"}
                          FillCompensation(f, owner)
                          Assert.Equal({"数据保存成功！"}, Boxes(f, "btnSave"))
                      Next
                      Dim ids As DataTable = Rows("select nhid, ysje from NHBCZJ where cun='" & Village & "' order by nhid")
                      Assert.Equal({125.0, 30.0}, ids.Rows.Cast(Of DataRow)().Select(Function(r) CDbl(r(1))))
                      Dim first As String = "录入户甲(" & CStr(ids.Rows(0)(0)) & ")", second As String = "录入户乙(" & CStr(ids.Rows(1)(0)) & ")"
                      Assert.Equal({first, second}, Listed(f))

                      Press(f, "btnAdd")
                      Choose(f, first)
                      Assert.Equal({"12.5", "10", "125"}, {"NHBCZJ_fhmj", "NHBCZJ_bcbz", "NHBCZJ_ysje"}.Select(Function(n) Value(f, n)))

                      Press(f, "btnAdd")
                      FillCompensation(f, "录入户甲")
                      Assert.Equal({"示例二村中权属者名称为录入户甲,管理级别为国家级重点(纳入补偿)'的信息已存在！"}, Boxes(f, "btnSave"))

                      Choose(f, second)
                      Assert.Equal({"是否删除此信息？", "删除成功！"}, Boxes(f, "btnDelete"))
                      Assert.Equal({first}, Listed(f))
                      Assert.Equal(1, Count("select * from NHBCZJ where cun='" & Village & "'"))
                  End Sub)
    End Sub
End Class
