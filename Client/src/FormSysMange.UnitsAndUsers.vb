Imports Quanevo.SmartClient.BaseModule
Imports DataOperator
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports System.Data.OleDb
Imports System.IO
Imports Utilities
Imports Quanevo.GIS.Utilities

Partial Public Class FormSysMange
    Inherits FormDataEdit

#Region " 事件处理 "
    '事件处理======================================================================================================
    Private Sub SimpleButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        ' The change is refused while FormOpenNumber is non-zero, so no open input or query window
        ' holds the unit being renamed.
        If FormOpenNumber <> 0 Then
            MsgBox("要修改单位请先关闭录入窗体和查询窗体！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' A selected node with no Tag is treated as nothing selected. The Tag holds the unit code.
        If twOrg.SelectedNode.Tag Is Nothing Then
            MsgBox("请选择要修改的单位!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' Tag length gives the level. A six-character code is the county node, which cannot be
        ' edited.
        If Len(twOrg.SelectedNode.Tag) = 6 Then
            MsgBox("不允许修改县!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            twOrg.Focus()
            Exit Sub
        End If
        Dim rst As DialogResult
        Dim aForm As New FormOrgAdd
        ' FormOrgAdd gets code, name and mode joined by commas. The trailing 2 is the same mode
        ' value the user modify button passes, while the user add button passes 1.
        aForm.Tag = twOrg.SelectedNode.Tag & "," & twOrg.SelectedNode.Text & ",2"

        rst = aForm.ShowDialog
        ' On OK the dialog hands back code and name in the same comma-joined Tag. The node is
        ' updated in place, so the tree is not reloaded.
        If rst = DialogResult.OK Then
            Dim strs As String
            strs = aForm.Tag
            Dim arrStr As Array = strs.Split(New Char() {","c})
            twOrg.SelectedNode.Tag = arrStr(0)
            twOrg.SelectedNode.Text = arrStr(1)
            twOrg.Focus()
        End If
        aForm.Dispose()
    End Sub
    Private Sub SimpleButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' Deletion is blocked for the same reason as editing: open input or query windows may
        ' still use the unit.
        If FormOpenNumber <> 0 Then
            MsgBox("要添删除单位请先关闭录入窗体和查询窗体！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim CO As New dbClass
        Dim strSQL As String

        If twOrg.SelectedNode.Tag Is Nothing Then
            MsgBox("请选择要删除的单位!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            twOrg.Focus()
            Exit Sub
        End If
        ' The six-character county node cannot be removed. Only township and village nodes reach
        ' the deletes below.
        If Len(twOrg.SelectedNode.Tag) = 6 Then
            MsgBox("不允许删除县!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            twOrg.Focus()
            Exit Sub
        End If
        ' A nine-character tag is a township. LIKE tag% removes the township row and every code
        ' that begins with it. For example, township 123456001 also removes village 123456001001.
        ' Rows keyed by xiang are removed in the other tables, and fybzjf is cleared only in this
        ' branch.
        If Len(twOrg.SelectedNode.Tag) = 9 Then
            If MsgBox("此乡镇包含的村机构，以及所有相关数据也将被删除，确定要删除吗？", MsgBoxStyle.YesNo, "删除机构") = MsgBoxResult.Yes Then
                strSQL = "DELETE FROM ts_district WHERE distcode LIKE '" & twOrg.SelectedNode.Tag & "%'"
                gDataOperator.ExecuteSQL(strSQL)
                strSQL = "DELETE FROM gylxbmx WHERE xiang = '" & twOrg.SelectedNode.Tag & "'"
                gDataOperator.ExecuteSQL(strSQL)
                strSQL = "DELETE FROM fybzjf WHERE xiang = '" & twOrg.SelectedNode.Tag & "'"
                gDataOperator.ExecuteSQL(strSQL)
                strSQL = "DELETE FROM hlyjf WHERE xiang = '" & twOrg.SelectedNode.Tag & "'"
                gDataOperator.ExecuteSQL(strSQL)
                strSQL = "DELETE FROM nhbczj WHERE xiang = '" & twOrg.SelectedNode.Tag & "'"
                gDataOperator.ExecuteSQL(strSQL)
                strSQL = "DELETE FROM hlyghxbh WHERE ghxbh LIKE '" & twOrg.SelectedNode.Tag & "%'"
                gDataOperator.ExecuteSQL(strSQL)
            Else
                twOrg.Focus()
                Exit Sub
            End If
        Else
            ' Any other length is handled as a village. ts_district and the cun-keyed tables use
            ' an exact match, while hlyghxbh still uses a prefix match on ghxbh. These deletes run
            ' through a new dbClass rather than gDataOperator.
            If MsgBox("与此村机构相关的数据也将被删除，确定要删除吗？", MsgBoxStyle.YesNo, "删除机构") = MsgBoxResult.Yes Then
                strSQL = "DELETE FROM ts_district WHERE distcode = '" & twOrg.SelectedNode.Tag & "'"
                CO.exeole(strSQL)
                strSQL = "DELETE FROM gylxbmx WHERE cun = '" & twOrg.SelectedNode.Tag & "'"
                CO.exeole(strSQL)
                strSQL = "DELETE FROM hlyjf WHERE cun = '" & twOrg.SelectedNode.Tag & "'"
                CO.exeole(strSQL)
                strSQL = "DELETE FROM nhbczj WHERE cun = '" & twOrg.SelectedNode.Tag & "'"
                CO.exeole(strSQL)
                strSQL = "DELETE FROM hlyghxbh WHERE ghxbh LIKE '" & twOrg.SelectedNode.Tag & "%'"
                CO.exeole(strSQL)
            Else
                twOrg.Focus()
                Exit Sub
            End If
        End If
        ' The node leaves the tree only after the user confirmed and the deletes were issued.
        ' Answering No returns earlier with the tree unchanged.
        twOrg.SelectedNode.Remove()
        twOrg.Focus()
    End Sub
    Private Sub SimpleButtonIpt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonIpt.Click
        If FormOpenNumber <> 0 Then
            MsgBox("要导入单位数据请先关闭录入窗体和查询窗体！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' The working directory is saved before the file dialog and restored on both the failure
        ' and the success path after the open attempt.
        Dim szCurrentDrectory As String
        szCurrentDrectory = Directory.GetCurrentDirectory()
        Dim openit As DialogResult
        openit = OpenFileDialogImp.ShowDialog
        If openit = DialogResult.Cancel Then
            Exit Sub
        End If
        Dim strFileName As String
        strFileName = OpenFileDialogImp.FileName
        Dim strFileExt As String
        ' InStrRev gives the 1-based dot position, which as a 0-based index starts just after the
        ' dot. For C:\a.xls it gives 5, and Substring(5,3) is xls. A .xlsx name also yields xls
        ' here.
        strFileExt = strFileName.Substring(InStrRev(strFileName, ".", , CompareMethod.Binary), 3)
        If strFileExt.ToLower <> "xls" Then
            MsgBox("请选择正确的xls数据文件!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        Dim oleDBCon As New OleDbConnection
        Dim oleDBConOne As New OleDbConnection

        Dim strSelect As String
        ' The sheet must be named ts_district. HDR=Yes makes the first sheet row the header, which
        ' is why the row counter i starts at 2.
        strSelect = "SELECT * FROM [ts_district$]"
        oleDBCon.ConnectionString = "Data Source='" & strFileName & "';Provider='Microsoft.Jet.OLEDB.4.0';Extended Properties='Excel 8.0;HDR=Yes;'"
        Try
            oleDBCon.Open()
        Catch ex As Exception
            Directory.SetCurrentDirectory(szCurrentDrectory)
            MsgBox("数据导入失败！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
        Directory.SetCurrentDirectory(szCurrentDrectory)
        ' The target database connection string is read from the CONSTRING_OLEDB_GYL setting,
        ' separate from the spreadsheet connection.
        oleDBConOne.ConnectionString = Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
        oleDBConOne.Open()
        Dim odsStandar As New DataSet
        Dim odStandar As New Quanevo.GIS.Utilities.DBAccessOledb(oleDBCon)
        Dim odtStandard As New DataTable
        odsStandar = odStandar.GetDataSet(strSelect)

        Dim xianBM As String
        Dim strSql As String
        Dim dsTemp As DataSet
        ' Six underscores match codes exactly six characters long, so this takes the first county
        ' code found. If ts_district has none, Rows(0) throws before the import starts.
        strSql = "SELECT distcode FROM ts_district WHERE distcode LIKE '______'"
        dsTemp = New DataSet
        dsTemp = gDataOperator.GetDS(strSql)
        xianBM = dsTemp.Tables(0).Rows(0).Item(0)
        Dim strXZQ, strCunDM As String
        Dim bIsHave As Boolean
        Dim szXiangDM, strXiangDM As String
        strXZQ = ""
        strXiangDM = ""
        bIsHave = False
        szXiangDM = ""
        strCunDM = ""
        Try
            If odsStandar.Tables(0).Rows.Count = 0 Then
                MsgBox("数据文件中没有单位数据，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                oleDBCon.Close()
                oleDBConOne.Close()
                Exit Sub
            End If
            ' Column 2 of the first data row sets the mode for the whole file. If it is filled,
            ' every row must carry its own 12-character village code (bIsHave). If it is empty,
            ' township and village codes are generated.
            If IsDBNull(odsStandar.Tables(0).Rows(0).Item(2)) = False Then
                bIsHave = True
            Else
                ' Generated township codes continue after the largest nine-character code. For
                ' example, a maximum of 123456007 gives 123456008. With no township yet, the first
                ' is the county code followed by 001.
                strSql = "SELECT MAX(distcode) FROM ts_district WHERE distcode LIKE '_________'"
                dsTemp = gDataOperator.GetDS(strSql)
                If IsDBNull(dsTemp.Tables(0).Rows(0).Item(0)) = True Then
                    szXiangDM = xianBM & "001"
                Else
                    szXiangDM = CLng(dsTemp.Tables(0).Rows(0).Item(0)) + 1
                End If
            End If
        Catch ex As Exception
            MsgBox("数据导入失败！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            oleDBCon.Close()
            oleDBConOne.Close()
            Exit Sub
        End Try

        ' All inserts share one command bound to a transaction on the target connection, so a
        ' failed insert rolls back every row already added by this import.
        Dim oleDBComOne As New OleDbCommand    '插入数据
        oleDBComOne.Connection = oleDBConOne
        oleDBComOne.Transaction = oleDBConOne.BeginTransaction()
        Dim i As Int16
        i = 2
        Dim tempRow As DataRow
        For Each tempRow In odsStandar.Tables(0).Rows
            ' A row with both names empty ends the loop. Trailing blank rows are ignored, and so
            ' is anything after the first blank row.
            If IsDBNull(tempRow.Item(0)) And IsDBNull(tempRow.Item(1)) Then
                Exit For
            End If
            ' And binds tighter than Or. Columns 0 and 1 are always required, while column 2 is
            ' required only in bIsHave mode.
            If IsDBNull(tempRow.Item(0)) Or IsDBNull(tempRow.Item(1)) Or IsDBNull(tempRow.Item(2)) And bIsHave Then
                MsgBox("第" & i & "行数据不规范，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                oleDBCon.Close()
                oleDBConOne.Close()
                Exit Sub
            End If
            ' The 100-character limit on names applies in both modes. The numeric test on column 2
            ' applies only in bIsHave mode, again because And binds before Or.
            If Len(Trim(tempRow.Item(0))) > 100 Or Len(Trim(tempRow.Item(1))) > 100 Or IsNumeric(tempRow.Item(2)) = False And bIsHave Then
                MsgBox("第" & i & "行数据单位名称过长或单位代码不是数值，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                oleDBCon.Close()
                oleDBConOne.Close()
                Exit Sub
            End If
            If bIsHave Then
                ' In bIsHave mode a code must be 12 characters long and start with the county
                ' code. For example, county 123456 accepts 123456001002.
                If Len(Trim(tempRow.Item(2))) <> 12 Then
                    MsgBox("第" & i & "行数据单位代码不是12位数值，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                    oleDBCon.Close()
                    oleDBConOne.Close()
                    Exit Sub
                End If
                If Trim(tempRow.Item(2)).Substring(0, 6) <> xianBM Then
                    MsgBox("第" & i & "行数据单位代码前6位与县级单位代码不同，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                    oleDBCon.Close()
                    oleDBConOne.Close()
                    Exit Sub
                End If
            End If

            ' Column 0 is the township name. A township row is inserted whenever the name differs
            ' from the previous row's, so a township's rows are expected to be grouped. A name
            ' that reappears after another township is inserted a second time.
            If strXZQ <> Trim(tempRow.Item(0)) Then
                strXZQ = Trim(tempRow.Item(0))
                If bIsHave Then
                    ' In bIsHave mode the township code is the first nine characters of that row's
                    ' village code.
                    strXiangDM = Trim(tempRow.Item(2)).Substring(0, 9)       '要记录行政村的行政村机构，开启bIsHave后要把数据库中赋值
                Else
                    ' In generated mode the township takes the next code and its villages start at
                    ' township plus 001, then the counter advances. For example, 123456008 gets
                    ' villages 123456008001, 123456008002 and so on.
                    strXiangDM = szXiangDM
                    strCunDM = strXiangDM & "001"          '和取代码的函数要一致
                    szXiangDM = CLng(szXiangDM) + 1
                End If
                Dim strSqlOne As String
                ' Values are inserted by column position: the name goes in the second column and
                ' the code in the third.
                strSqlOne = "INSERT INTO ts_district VALUES('','" & S2D(strXZQ) & "','" & S2D(strXiangDM) & "','','')"
                oleDBComOne.CommandText = strSqlOne
                Try
                    oleDBComOne.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("数据导入失败！" & Chr(13) & "原因可能是数据库中已存在相同代码的单位或导入数据字符过长。", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                    ' A failed insert rolls back the whole transaction and ends the import. The
                    ' message names a duplicate code or overlong text as likely causes.
                    oleDBComOne.Transaction.Rollback()
                    Exit Sub
                End Try
            End If

            If bIsHave Then
                ' Each village code must share its first nine characters with the current township
                ' code. For example, township 123456001 rejects 123456002003.
                If strXiangDM <> Trim(tempRow.Item(2)).Substring(0, 9) Then     '开启bIsHave后要判断数据库中相同行政村下两个单位代码前9位相同
                    MsgBox("第" & i & "行数据单位代码有误，不能导入！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                    oleDBCon.Close()
                    oleDBConOne.Close()
                    Exit Sub
                End If
                strCunDM = tempRow.Item(2)
            End If
            Dim strSqlOne2 As String
            strSqlOne2 = "INSERT INTO ts_district VALUES('','" & S2D(CStr(tempRow.Item(1))) & "','" & S2D(strCunDM) & "','','')"
            oleDBComOne.CommandText = strSqlOne2
            Try
                oleDBComOne.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("数据导入失败！" & Chr(13) & "原因可能是数据库中已存在相同代码的单位或导入数据字符过长。", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
                oleDBComOne.Transaction.Rollback()
                Exit Sub
            End Try
            ' In generated mode the village code goes up by one per row and restarts at 001 when
            ' the next township begins.
            If bIsHave = False Then
                strCunDM = CLng(strCunDM) + 1
            End If
            i = i + 1
        Next
        ' The commit is reached only after every row passed the checks and inserted without error.
        oleDBComOne.Transaction.Commit()

        oleDBCon.Close()
        oleDBConOne.Close()
        MsgBox("数据导入成功！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
        ' The tree is reloaded only after a committed import, so the new townships and villages
        ' appear.
        RefreshOrgTree()

    End Sub
#End Region

#Region " 事件处理 "

    '显示---------------------------------------------------------------------------------------------
    Private Sub SimpleButtonAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonAdd.Click
        Dim rst As DialogResult

        Dim aForm As New FormUserAdd
        ' FormUserAdd receives a blank id and name with mode 1.
        aForm.Tag = " , ,1"
        rst = aForm.ShowDialog
        ' The dialog is disposed first, but rst already holds its result. The list is refreshed
        ' only on OK.
        aForm.Dispose()

        If rst = DialogResult.OK Then
            RefreshUserListView()
        End If
    End Sub

    Private Sub SimpleButtonModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonModify.Click
        If ListViewUser.SelectedItems.Count = 0 Then
            MsgBox("请选择要修改的用户!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim rst As DialogResult

        Dim aForm As New FormUserConfig
        Dim strUserName, strID As String
        ' The user name comes from the item text and the id from the second column. They are
        ' passed as id,name,2 in the same format as the organisation dialog.
        strUserName = ListViewUser.SelectedItems(0).Text
        strID = ListViewUser.SelectedItems(0).SubItems(1).Text
        aForm.Tag = strID & "," & strUserName & ",2"
        rst = aForm.ShowDialog
        aForm.Dispose()

        If rst = DialogResult.OK Then
            RefreshUserListView()
        End If
    End Sub

    Private Sub SimpleButtonDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButtonDel.Click
        If ListViewUser.SelectedItems.Count = 0 Then
            MsgBox("请选择要删除的用户!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' The id admin cannot be deleted. The comparison is exact and case-sensitive.
        If ListViewUser.SelectedItems(0).SubItems(1).Text = "admin" Then
            MsgBox("管理员不允许删除!", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim strSql As String
        If MsgBox("确定要删除吗？", MsgBoxStyle.YesNo, "删除用户") = MsgBoxResult.Yes Then
            strSql = "DELETE FROM t_user WHERE user_id = '" & S2D(ListViewUser.SelectedItems(0).SubItems(1).Text) & "'"
        Else
            ListViewUser.Focus()
            Exit Sub
        End If
        ' This is reached only after Yes, because the No branch exits.
        gDataOperator.ExecuteSQL(strSql)

        RefreshUserListView()
        ListViewUser.Focus()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub TabControlCnfg_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControlCnfg.SelectedPageChanged
        ' Each list is reloaded every time its page is chosen. Pages are matched by caption text,
        ' so renaming either page stops its refresh.
        If TabControlCnfg.SelectedTabPage.Text = "用户管理" Then
            RefreshUserListView()
        End If
        If TabControlCnfg.SelectedTabPage.Text = "区位名称管理" Then
            RefreeQWListView()
        End If
    End Sub

    Private Sub BTNaddQW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BTNaddQW.Click
        ' Adding a zone is refused while qwFormOpenNumber is non-zero, as the message asks to
        ' close the input window first.
        If qwFormOpenNumber <> 0 Then
            MsgBox("要添加区位请先关闭录入窗体！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim aForm As New FormQWAdd
        aForm.Text = "区位添加"
        ' IsUPdata False puts FormQWAdd in add mode rather than update mode.
        aForm.IsUPdata = False
        ' A three-character tag is the top level, where no zone can be added directly.
        If Len(TreeViewQW.SelectedNode.Tag) = 3 Then
            MsgBox("请选择具体的生态区位！", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        ' With a six-character node selected, the new zone becomes its child. The dialog gets that
        ' node's name and code and returns the new zone's name and code, comma-joined.
        If Len(TreeViewQW.SelectedNode.Tag) = 6 Then '乡镇
            aForm.Tag = TreeViewQW.SelectedNode.Text & "," & TreeViewQW.SelectedNode.Tag
            If aForm.ShowDialog() = DialogResult.OK Then
                Dim sn As New TreeNode
                Dim NewstrCode As String '编辑完成后
                NewstrCode = aForm.Tag
                Dim arrStr As Array = NewstrCode.Split(New Char() {","c})
                sn = TreeViewQW.SelectedNode.Nodes.Add(arrStr(0))
                sn.Tag = arrStr(1) '代码
                sn.Text = arrStr(0) '名称
                sn.ImageIndex = 2
                sn.SelectedImageIndex = 2
                TreeViewQW.SelectedNode.Expand()
            End If

        End If
        ' With a deeper node selected, the new zone is added as a sibling under the parent. The
        ' parent's name and code go to the dialog instead. The selection is unchanged, so only one
        ' of these two branches runs.
        If Len(TreeViewQW.SelectedNode.Tag) > 6 Then '村
            aForm.Tag = TreeViewQW.SelectedNode.Parent.Text & "," & TreeViewQW.SelectedNode.Parent.Tag
            If aForm.ShowDialog() = DialogResult.OK Then
                Dim sn As New TreeNode
                Dim NewstrCode As String '编辑完成后
                NewstrCode = aForm.Tag
                Dim arrStr As Array = NewstrCode.Split(New Char() {","c})
                sn = TreeViewQW.SelectedNode.Parent.Nodes.Add(arrStr(0))
                sn.Tag = arrStr(1) '代码
                sn.Text = arrStr(0) '名称
                sn.ImageIndex = 2
                sn.SelectedImageIndex = 2
            End If
        End If
        ' The dialog is disposed after either branch has shown it.
        aForm.Dispose()
    End Sub
#End Region

End Class
