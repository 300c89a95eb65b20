' Row actions for the query form: deleting or editing the focused grid row, closing the form,
' padding the compartment number, and re-running the query on activation or repaint. Delete and
' edit both branch on ComboBoxEdit1.SelectedIndex and copy the focused row's key cells into the
' shared fields iLB, iXB, iNF, iCUN, iQSZ, iID and iLX before acting. After a change,
' BTNQUERY_Click reloads the grid, and the flags IFQueryUpdata, IfQueryOrNo and IfGetFouce, kept
' outside these methods, carry refresh state between this form and the change dialog.
Option Strict Off
Option Explicit On
Imports Quanevo.GIS.UserFunctions
Imports LoginService
Imports Quanevo.MIS.StringOperator
Partial Public Class FormGYLDataQuery
    Inherits FormDataEdit

    ''' <summary>
    ''' Deletes the focused row of the selected category. Only category 1 (sub-compartment detail in
    ''' GYLXBMX) first looks for dependent rows and removes them too. The other categories delete
    ''' one row, or one ranger's rows for a year, by the grid's key columns after a single generic
    ''' confirmation.
    ''' </summary>
    Private Sub BTN_DEL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNDEL.Click
        Try
            Dim DS As New DataSet
            Dim DK As New DataSet
            Dim sql As String
            Dim dbOP As dbClass
            Dim ST As String


            Dim I As Integer
            Dim NRow As Integer
            Dim K As Integer
            Dim l As Integer
            Dim J As Integer


            dbOP = New dbClass


            ' Index 1 is the only category that checks other tables before deleting.
            If ComboBoxEdit1.SelectedIndex = 1 Then

                NRow = GridView1.FocusedRowHandle
                iLB = GridView1.GetRowCellValue(NRow, "林班号")
                iXB = GridView1.GetRowCellValue(NRow, "小班号")
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iCUN = GridView1.GetRowCellValue(NRow, "村代码")
                iQSZ = GridView1.GetRowCellValue(NRow, "权属者名称")
                ' Appending "" turns a null cell into an empty string before Replace. Doubling
                ' single quotes keeps a value with an apostrophe inside the SQL literal. K counts
                ' compensation rows matched by owner name and management level; the year is not
                ' part of this match.
                sql = "select * from NHBCZJ where nhxm='" & Replace(iQSZ, "'", "''") & "' and gljb='" & Replace(GridView1.GetRowCellValue(NRow, "管理级别") & "", "'", "''") & "'"
                DS = dbOP.getds(sql)
                K = DS.Tables(0).Rows.Count
                ' ST is the ranger assignment key: village code, compartment, "-",
                ' sub-compartment. For example, village "001", compartment "012" and
                ' sub-compartment "3" give "001012-3", which must equal ghxbh exactly to be found.
                ST = iCUN & iLB & "-" & iXB
                sql = "select * from HLYghXBH where ghxbh='" & Replace(ST, "'", "''") & "'"
                DK = dbOP.getds(sql)
                J = DK.Tables(0).Rows.Count
                ' The four combinations of K and J choose the warning text and which dependent
                ' tables are cleared before the GYLXBMX row itself.
                If K > 0 And J > 0 Then
                    ' Answering No exits before any row is deleted.
                    If MsgBox("此小班已经做了补偿资金分配，且此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    ' Dependent rows go first. Only the result of the final GYLXBMX delete decides
                    ' whether logging, refresh and the success message follow.
                    sql = "delete * from NHBCZJ where nhxm='" & Replace(iQSZ, "'", "''") & "' and gljb='" & Replace(GridView1.GetRowCellValue(NRow, "管理级别") & "", "'", "''") & "'"
                    dbOP.exeole(sql)
                    ' For each ranger on this sub-compartment, its HLYghXBH row for this key is
                    ' removed, and its HLYJF row once it looks after no other sub-compartment. A
                    ' null hlyid makes CInt throw into the Catch.
                    For l = 0 To DK.Tables(0).Rows.Count - 1
                        I = CInt(DK.Tables(0).Rows(l).Item("hlyid"))
                        sql = "delete * from HLYghXBH where hlyid=" & CStr(I) & " and ghxbh='" & Replace(ST, "'", "''") & "'"
                        dbOP.exeole(sql)
                        ' The subquery spans every year of HLYghXBH, so the fee row stays while
                        ' the ranger still has any assignment.
                        sql = "delete * from HLYJF where hlyid=" & CStr(I) & " and hlyid not in (select hlyid from HLYghXBH)"
                        dbOP.exeole(sql)
                    Next
                    ' nf is concatenated without quotes, so iNF must hold a numeric year. The full
                    ' key is village, compartment, sub-compartment and year.
                    sql = "delete * from GYLXBMX where cun='" & Replace(iCUN, "'", "''") & "' and lb='" & Replace(iLB, "'", "''") & "' and xb='" & Replace(iXB, "'", "''") & "' and nf=" & iNF & ""
                    If dbOP.exeole(sql) = True Then
                        ST = iCUN & iLB & "-" & iXB
                        ' The log entry records the user, the sub-compartment key, the action and
                        ' the current time.
                        Me.WriteLogFile(UserName, ST, "删除", Microsoft.VisualBasic.Now)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        ' Set only after the GYLXBMX delete reports success, so a failed main
                        ' delete leaves the flag unchanged.
                        IFQueryUpdata = True
                    End If
                ElseIf K > 0 And J = 0 Then
                    If MsgBox("此小班已经做了补偿资金分配，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    ' Same compensation match as the first branch; no rangers are involved here.
                    sql = "delete * from NHBCZJ where nhxm='" & Replace(iQSZ, "'", "''") & "' and gljb='" & Replace(GridView1.GetRowCellValue(NRow, "管理级别") & "", "'", "''") & "'"
                    dbOP.exeole(sql)
                    sql = "delete * from GYLXBMX where cun='" & Replace(iCUN, "'", "''") & "' and lb='" & Replace(iLB, "'", "''") & "' and xb='" & Replace(iXB, "'", "''") & "' and nf=" & iNF & ""
                    If dbOP.exeole(sql) = True Then
                        ST = iCUN & iLB & "-" & iXB
                        Me.WriteLogFile(UserName, ST, "删除", Microsoft.VisualBasic.Now)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        IFQueryUpdata = True
                    End If
                ElseIf K = 0 And J > 0 Then
                    If MsgBox("此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    ' Same per-ranger cleanup as the first branch, keyed by the same ST.
                    For l = 0 To DK.Tables(0).Rows.Count - 1
                        I = CInt(DK.Tables(0).Rows(l).Item("hlyid"))
                        sql = "delete * from HLYghXBH where hlyid=" & CStr(I) & " and ghxbh='" & Replace(ST, "'", "''") & "'"
                        dbOP.exeole(sql)
                        sql = "delete * from HLYJF where hlyid=" & CStr(I) & " and hlyid not in (select hlyid from HLYghXBH)"
                        dbOP.exeole(sql)
                    Next
                    sql = "delete * from GYLXBMX where cun='" & Replace(iCUN, "'", "''") & "' and lb='" & Replace(iLB, "'", "''") & "' and xb='" & Replace(iXB, "'", "''") & "' and nf=" & iNF & ""
                    If dbOP.exeole(sql) = True Then
                        ST = iCUN & iLB & "-" & iXB
                        Me.WriteLogFile(UserName, ST, "删除", Microsoft.VisualBasic.Now)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        IFQueryUpdata = True
                    End If
                Else
                    ' With no dependent rows, a plain confirmation is enough.
                    If MsgBox("是否真要删除此数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    sql = "delete * from GYLXBMX where CUN='" & Replace(iCUN, "'", "''") & "' and NF=" & iNF & " and LB='" & Replace(iLB, "'", "''") & "' and XB='" & Replace(iXB, "'", "''") & "'"
                    ' This branch ignores the exeole result, so logging and the message follow
                    ' even if nothing was deleted.
                    dbOP.exeole(sql)
                    ST = iCUN & iLB & "-" & iXB
                    Me.WriteLogFile(UserName, ST, "删除", Microsoft.VisualBasic.Now)
                    BTNQUERY_Click(Nothing, Nothing)
                    MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                    IFQueryUpdata = True
                End If
            Else
                ' One confirmation covers categories 2 to 8. Index 0, or any index without a Case,
                ' is still confirmed but only re-runs the query.
                If MsgBox("是否真要删除此数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                    Exit Sub
                End If
                Select Case ComboBoxEdit1.SelectedIndex ''删除操作
                    Case 2
                        NRow = GridView1.FocusedRowHandle
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iID = GridView1.GetRowCellValue(NRow, "农户ID")
                        ' Compensation rows are keyed by numeric farmer ID and year, both written
                        ' unquoted.
                        sql = "delete * from NHBCZJ where NHID=" & CStr(iID) & " AND nf=" & iNF & ""
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        IFQueryUpdata = True
                    Case 3
                        NRow = GridView1.FocusedRowHandle
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iID = GridView1.GetRowCellValue(NRow, "护林员ID")
                        ' Removes that ranger's fee rows and assignment rows for the year, not
                        ' those of other years.
                        sql = "delete * from HLYJF where hlyid=" & CStr(iID) & " AND nf=" & iNF & ""
                        dbOP.exeole(sql)
                        sql = "delete * from HLYghXBH where hlyid=" & CStr(iID) & " AND nf=" & iNF & ""
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        IFQueryUpdata = True
                    Case 4
                        NRow = GridView1.FocusedRowHandle
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iID = GridView1.GetRowCellValue(NRow, "ID")
                        sql = "delete * from JGRJF where id=" & CStr(iID) & " AND nf=" & iNF & ""
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        IFQueryUpdata = True
                    ' Categories 5 to 8 do not set IFQueryUpdata.
                    Case 5
                        NRow = GridView1.FocusedRowHandle
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iLX = GridView1.GetRowCellValue(NRow, "类型代码")
                        iCUN = GridView1.GetRowCellValue(NRow, "乡代码")
                        iQSZ = GridView1.GetRowCellValue(NRow, "管理级别代码")
                        ' The shared fields are reused: iCUN holds the township code here and iQSZ
                        ' the management level code.
                        sql = "delete * from FYBZJF where xiang='" & Replace(iCUN, "'", "''") & "' AND nf=" & iNF & " and lx='" & Replace(iLX, "'", "''") & "' and gljb='" & Replace(iQSZ, "'", "''") & "'"
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                    Case 6
                        NRow = GridView1.FocusedRowHandle
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iLX = GridView1.GetRowCellValue(NRow, "项目类别代码")
                        iCUN = GridView1.GetRowCellValue(NRow, "县代码")
                        iLB = GridView1.GetRowCellValue(NRow, "工程名称代码")
                        ' iLB and iXB now carry the project code and project status, not
                        ' compartment numbers.
                        iXB = GridView1.GetRowCellValue(NRow, "项目状态")
                        iQSZ = GridView1.GetRowCellValue(NRow, "管理级别代码")
                        sql = "delete * from GGGLZCXM where DWMC='" & Replace(iCUN, "'", "''") & "' AND nf=" & iNF & " and xmlb='" & Replace(iLX, "'", "''") & "' AND gcdm='" & Replace(iLB, "'", "''") & "' and ywc='" & Replace(iXB, "'", "''") & "' and gljb='" & Replace(iQSZ, "'", "''") & "'"
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                    Case 7
                        NRow = GridView1.FocusedRowHandle
                        iCUN = GridView1.GetRowCellValue(NRow, "村代码")
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iLB = GridView1.GetRowCellValue(NRow, "编号")
                        ' Inspection records are keyed by village, year and the text 编号 column.
                        sql = "delete * from DDJCSJ where CUN='" & Replace(iCUN, "'", "''") & "' and NF=" & iNF & " and BIANHAO='" & Replace(iLB, "'", "''") & "'"
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                    Case 8
                        NRow = GridView1.FocusedRowHandle
                        iCUN = GridView1.GetRowCellValue(NRow, "县代码")
                        iNF = GridView1.GetRowCellValue(NRow, "年份")
                        iID = GridView1.GetRowCellValue(NRow, "ID")
                        ' DWMC is matched against the county code taken from the row.
                        sql = "delete * from BHGLQK where DWMC='" & Replace(iCUN, "'", "''") & "' AND NF=" & iNF & " AND ID=" & CStr(iID) & ""
                        dbOP.exeole(sql)
                        BTNQUERY_Click(Nothing, Nothing)
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                End Select
                ' This runs after every case, so the query reloads twice when a case has already
                ' refreshed.
                BTNQUERY_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            ' Any exception is shown as its message, for example CInt on a null hlyid or a
            ' database error. Deletes that have already run stay done.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' 详情: sets the same globals as the delete above for the focused row and opens that
    ''' category's entry module with Tag "update" in FormGYLChangeMain; its Closing sets
    ''' IfGetFouce, so the query runs again. Category 7 never gets here: its query is switched off.
    ''' </summary>
    Private Sub BTNUPDATA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNUPDATA.Click
        ' The focused row is read once and every case reads its key cells from it.
        Dim NRow As Integer = GridView1.FocusedRowHandle
        Select Case ComboBoxEdit1.SelectedIndex
            Case 1
                iLB = GridView1.GetRowCellValue(NRow, "林班号")
                iXB = GridView1.GetRowCellValue(NRow, "小班号")
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iCUN = GridView1.GetRowCellValue(NRow, "村代码")
                iQSZ = GridView1.GetRowCellValue(NRow, "权属者名称")
                oUCModule = New LandDetailInputControl
            Case 2
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iID = GridView1.GetRowCellValue(NRow, "农户ID")
                oUCModule = New CompensationEntryControl
            Case 3
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iID = GridView1.GetRowCellValue(NRow, "护林员ID")
                oUCModule = New UCInputHLYjf
            Case 4
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iID = GridView1.GetRowCellValue(NRow, "ID")
                oUCModule = New UCInputJGRJF
            Case 5
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iLX = GridView1.GetRowCellValue(NRow, "类型代码")
                iCUN = GridView1.GetRowCellValue(NRow, "乡代码")
                iQSZ = GridView1.GetRowCellValue(NRow, "管理级别代码")
                oUCModule = New UCInoputFYBZjf
            Case 6
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iLX = GridView1.GetRowCellValue(NRow, "项目类别代码")
                iCUN = GridView1.GetRowCellValue(NRow, "县代码")
                iLB = GridView1.GetRowCellValue(NRow, "工程名称代码")
                iXB = GridView1.GetRowCellValue(NRow, "项目状态")
                iQSZ = GridView1.GetRowCellValue(NRow, "管理级别代码")
                oUCModule = New UCInputGGGLzcxm
            Case 8
                iCUN = GridView1.GetRowCellValue(NRow, "县代码")
                iNF = GridView1.GetRowCellValue(NRow, "年份")
                iID = GridView1.GetRowCellValue(NRow, "ID")
                oUCModule = New UCInputBHGL
            ' Index 0 and unlisted indices return before any change form is created.
            Case Else
                Exit Sub
        End Select
        Dim frmChange As New FormGYLChangeMain
        ' The module is docked to fill the dialog's panel, so it sizes with the dialog.
        oUCModule.Tag = "update"
        oUCModule.Dock = DockStyle.Fill
        frmChange.PanelList.Controls.Add(oUCModule)
        ' ShowDialog blocks until the change form closes. Dispose then releases it, because a form
        ' shown modally is hidden on close, not disposed.
        frmChange.ShowDialog()
        frmChange.Dispose()
    End Sub
    Private Sub BTNCOLSE_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNCOLSE.Click
        Me.Close()
    End Sub
    Private Sub FormGYLDataQuery_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Lowers the shared FormOpenNumber counter by one each time this form closes.
        FormOpenNumber = FormOpenNumber - 1
    End Sub
    ''' <summary>
    ''' Left-pads the compartment number to three characters when the editor loses focus: "12"
    ''' becomes "012" and "5" becomes "005". Values whose trimmed length is 0 or 3 and more are left
    ''' as they are.
    ''' </summary>
    Private Sub GYLXBMX_LB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_LB.LostFocus
        If Len(Trim(GYLXBMX_LB.EditValue)) = 2 Then
            GYLXBMX_LB.EditValue = "0" & GYLXBMX_LB.EditValue
        ElseIf Len(Trim(GYLXBMX_LB.EditValue)) = 1 Then
            GYLXBMX_LB.EditValue = "00" & GYLXBMX_LB.EditValue
        End If
    End Sub
    Private Sub FormGYLDataQuery_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each activation reloads the grid while IfQueryOrNo is true, including a return from
        ' another window.
        If IfQueryOrNo = True Then
            BTNQUERY_Click(Nothing, Nothing)
        End If
    End Sub
    ''' <summary>
    ''' Paint fires on every repaint, so the query reloads each time while IfGetFouce is true. Any
    ''' error during that reload is swallowed, so painting never shows a message.
    ''' </summary>
    Private Sub FormGYLDataQuery_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If IfGetFouce = False Then Exit Sub
            BTNQUERY_Click(Nothing, Nothing)
        Catch ex As Exception

        End Try
    End Sub
End Class
