' Event handlers on the system-management form. They delete and rename ecological location entries
' shown in TreeViewQW, and they switch the system data year by rewriting SYS.config and seeding a
' missing yearly database from the nearest existing year. They also save twenty-one land-area
' figures into ldzmj and maintain per-category dictionary items in ZDWH. Location edits are
' refused while qwFormOpenNumber is nonzero. The dictionary handlers share the IfUpdate flag and
' BtnUpdate.Tag: selecting a list item enters edit mode and records the original value, the add
' button switches back to add mode, and GetList reloads the list after each change.
Option Strict Off
Option Explicit On 

Imports DataOperator
Imports System.IO

Partial Public Class FormSysMange
    Inherits FormDataEdit

    Private Sub BTNdelQW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNdelQW.Click
        Dim DBC As New dbClass
        Dim strSQL As String
        If qwFormOpenNumber <> 0 Then
            MsgBox("要删除区位请先关闭录入窗体！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If Me.TreeViewQW.SelectedNode.Tag Is Nothing Then
            MsgBox("请选择要删除的项!")
            Me.TreeViewQW.Focus()
            Exit Sub
        End If
        ' Nodes whose Tag has six characters or fewer are treated as groupings rather than
        ' individual location names, so only leaf entries with longer tags can be deleted.
        If Len(Me.TreeViewQW.SelectedNode.Tag) <= 6 Then
            MsgBox("请选择要删除的具体生态区位名称！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        ' A seven-character tag ending in 1 marks a built-in entry, which is refused. An
        ' eight-character tag, or a seven-character tag ending in another digit, passes on to
        ' deletion.
        If Len(Me.TreeViewQW.SelectedNode.Tag) = 7 And CDbl(Microsoft.VisualBasic.Right(Me.TreeViewQW.SelectedNode.Tag, 1)) = 1 Then
            MsgBox("此数据为系统自带，您不能删除！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        If MsgBox("确定要删除此名为" & Me.TreeViewQW.SelectedNode.Text & "的区位名称吗！", MsgBoxStyle.YesNo, "系统提示") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Rows in GYLXBMX that use this name under the same parent location (ssqw matched against
        ' the parent node's text) have stqwmc and stqwms blanked before the STQW row goes. This
        ' keeps data rows from pointing at a removed name. Single quotes are doubled so the names
        ' stay valid SQL literals.
        strSQL = "UPDATE GYLXBMX SET stqwmc = '',stqwms='' WHERE stqwmc = '" & Replace(Me.TreeViewQW.SelectedNode.Text, "'", "''") & "' and ssqw='" & Replace(Me.TreeViewQW.SelectedNode.Parent.Text, "'", "''") & "'"
        DBC.exeole(strSQL)
        strSQL = "DELETE FROM STQW where stqwmcid='" & Replace(Me.TreeViewQW.SelectedNode.Tag, "'", "''") & "'"
        DBC.exeole(strSQL)
        MsgBox("删除成功", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "系统提示")
        ' The node is removed from the tree after both statements are issued. The return values of
        ' exeole are not checked here.
        Me.TreeViewQW.SelectedNode.Remove()
        Me.TreeViewQW.Focus()


    End Sub

    Private Sub BTNupdataQW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNupdataQW.Click
        Dim result As DialogResult
        Dim ds As DataSet
        Dim qwms As String

        If qwFormOpenNumber <> 0 Then
            MsgBox("要添修改区位名称请先关闭录入窗体！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Dim frmQWAdd As New FormQWAdd
        frmQWAdd.IsUPdata = True
        ' The same tag-length rule as deletion applies: only leaf location entries can be edited.
        If Len(Me.TreeViewQW.SelectedNode.Tag) <= 6 Then
            MsgBox("请选择要修改的具体的生态区位名称！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If

        ' Built-in entries (seven-character tag ending in 1) can still be opened, but their name
        ' field is disabled, so only the description can change.
        If Len(Me.TreeViewQW.SelectedNode.Tag) = 7 And CDbl(Microsoft.VisualBasic.Right(Me.TreeViewQW.SelectedNode.Tag, 1)) = 1 Then
            frmQWAdd.TextEditQWMC.Enabled = False
        Else
            frmQWAdd.TextEditQWMC.Enabled = True
        End If

        frmQWAdd.Text = "区位名称修改"
        frmQWAdd.TextEditQWMC.EditValue = Me.TreeViewQW.SelectedNode.Text
        ' The description comes from STQW.qwms for this tag. A DBNull value becomes an empty
        ' string before it fills TextBoxFW.
        qwms = "select qwms from STQW where stqwmcid='" & Replace(Me.TreeViewQW.SelectedNode.Tag, "'", "''") & "'"

        ds = New DataSet
        ds = gDataOperator.GetDS(qwms)
        If ds.Tables(0).Rows.Count > 0 Then
            frmQWAdd.TextBoxFW.Text = IIf(IsDBNull(ds.Tables(0).Rows(0).Item(0)), "", ds.Tables(0).Rows(0).Item(0))
        End If
        ' The unchanged name is handed to the dialog so it can tell which record is being renamed.
        frmQWAdd.strOldQW = frmQWAdd.TextEditQWMC.EditValue
        ' The dialog receives parent text, parent tag and node tag as one comma-joined string in
        ' its Tag.
        frmQWAdd.Tag = Me.TreeViewQW.SelectedNode.Parent.Text & "," & Me.TreeViewQW.SelectedNode.Parent.Tag & "," & Me.TreeViewQW.SelectedNode.Tag
        result = frmQWAdd.ShowDialog()
        If result = DialogResult.OK Then
            ' On OK the dialog's Tag is split on commas: element 0 becomes the node text and
            ' element 1 the node tag. The dialog is disposed only after its Tag has been read.
            Dim strArray() As String = CType(frmQWAdd.Tag, String).Split(",")
            frmQWAdd.Dispose()
            Me.TreeViewQW.SelectedNode.Tag = strArray(1)
            Me.TreeViewQW.SelectedNode.Text = strArray(0)
            Me.TreeViewQW.Focus()
            Exit Sub
        End If
        frmQWAdd.Dispose()

    End Sub

    Private Sub SimpleButtonYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonYear.Click

        With Me
            If Not IsNumeric(.TextEditYear.Text) Then
                MsgBox("当前系统数据年份设置有误！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If

            ' The year must be numeric and greater than 2000, so 2000 itself is rejected.
            If CInt(.TextEditYear.Text) <= 2000 Then
                MsgBox("年份应在2000年以后！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If

            If MsgBox("确定要修改当前系统数据年份吗？", MsgBoxStyle.OkCancel, "提示") = MsgBoxResult.Cancel Then
                Exit Sub
            End If

            Dim sr As StreamWriter
            ' Line 2 (the compression level) is read first and written back after the year.
            Dim sLevel As String = GetCompressLevel()
            Try
                ' SYS.config is overwritten with exactly two lines, the new year followed by the
                ' preserved compression level. The path is relative to the working directory.
                sr = New StreamWriter("..\config\SYS.config")
                sr.WriteLine(.TextEditYear.Text)
                sr.WriteLine(sLevel)
                sr.Close()
            Catch ee As Exception
                MsgBox("写入配置数据失败！", MsgBoxStyle.Information, "提示")
                MsgBox(ee.Message)
                Exit Sub
            End Try
            '判断是否需要建立新的年度数据库
            If strCurrentYear = .TextEditYear.Text Then
                Exit Sub
            End If

            ' A database is created only when GYL<year>.mdb does not exist yet. An existing file
            ' for that year is used as it stands.
            If File.Exists("..\data\GYL" & .TextEditYear.Text & ".mdb") = False Then
                Dim i As Int16 = 1
                ' Moving to a later year searches backwards one year at a time. For example, with
                ' current 2010 and new 2013 it tries 2012, then 2011, and so on, copying the first
                ' file found. Moving to an earlier year searches forwards instead. Either loop
                ' ends only when a file is found.
                If CInt(strCurrentYear) < CInt(.TextEditYear.Text) Then
                    Do While True
                        If File.Exists("..\data\GYL" & CInt(.TextEditYear.Text) - i & ".mdb") = True Then
                            ' The copy does not overwrite. FixTheData then runs on the new year's
                            ' database, and CopyImgFile carries images over from the source year
                            ' to the new one.
                            File.Copy("..\data\GYL" & CInt(.TextEditYear.Text) - i & ".mdb", "..\data\GYL" & .TextEditYear.Text & ".mdb", False)
                            FixTheData(.TextEditYear.Text)
                            CopyImgFile(CInt(.TextEditYear.Text) - i, .TextEditYear.Text)
                            Exit Do
                        Else
                            i = i + 1
                        End If
                    Loop
                Else
                    Do While True
                        If File.Exists("..\data\GYL" & CInt(.TextEditYear.Text) + i & ".mdb") = True Then
                            File.Copy("..\data\GYL" & CInt(.TextEditYear.Text) + i & ".mdb", "..\data\GYL" & .TextEditYear.Text & ".mdb", False)
                            FixTheData(.TextEditYear.Text)
                            CopyImgFile(CInt(.TextEditYear.Text) + i, .TextEditYear.Text)
                            Exit Do
                        Else
                            i = i + 1
                        End If
                    Loop
                End If
            End If

        End With
        ' Every path that reaches here shuts down the application after the year changes.
        MsgBox("当前系统数据年份设置成功！公益林管理系统将被关闭。", MsgBoxStyle.Information, "提示")
        Application.Exit()

    End Sub

    Private Sub SimpleButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSave.Click
        Dim oleDBC As New OleDb.OleDbConnection
        Dim oleDBCmd As OleDb.OleDbCommand

        ' The database is chosen by the year returned from GetConfigYear, so the figures go into
        ' that year's GYL file through the Jet OLE DB provider.
        oleDBC.ConnectionString = "Data Source='..\data\GYL" & GetConfigYear() & ".mdb';Provider='Microsoft.Jet.OLEDB.4.0'"
        oleDBC.Open()
        oleDBCmd = New OleDb.OleDbCommand
        oleDBCmd.Connection = oleDBC

        ' Each SELECT text is replaced by the UPDATE on the next line before anything executes, so
        ' only the UPDATE statements reach the database.
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_YOU'"
        ' CDbl throws on non-numeric or empty text. With no Try block here, the updates already
        ' executed stay written and the rest are skipped.
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_YOU.Text) & " WHERE kind = 'GY_YOU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_SHU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_SHU.Text) & " WHERE kind = 'GY_SHU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_GUANMU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_GUANMU.Text) & " WHERE kind = 'GY_GUANMU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_GUANCONG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_GUANCONG.Text) & " WHERE kind = 'GY_GUANCONG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_WEICHENG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_WEICHENG.Text) & " WHERE kind = 'GY_WEICHENG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_YI'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_YI.Text) & " WHERE kind = 'GY_YI'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_MIAOPU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditGY_MIAOPU.Text) & " WHERE kind = 'GY_MIAOPU'"
        oleDBCmd.ExecuteNonQuery()

        ' The JT group repeats the same seven kinds as the GY group, each with its own text box.
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_YOU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_YOU.Text) & " WHERE kind = 'JT_YOU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_SHU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_SHU.Text) & " WHERE kind = 'JT_SHU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_GUANMU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_GUANMU.Text) & " WHERE kind = 'JT_GUANMU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_GUANCONG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_GUANCONG.Text) & " WHERE kind = 'JT_GUANCONG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_WEICHENG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_WEICHENG.Text) & " WHERE kind = 'JT_WEICHENG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_YI'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_YI.Text) & " WHERE kind = 'JT_YI'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_MIAOPU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditJT_MIAOPU.Text) & " WHERE kind = 'JT_MIAOPU'"
        oleDBCmd.ExecuteNonQuery()

        ' The QT group follows the same pattern. Together the three groups make twenty-one rows
        ' updated by kind.
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_YOU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_YOU.Text) & " WHERE kind = 'QT_YOU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_SHU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_SHU.Text) & " WHERE kind = 'QT_SHU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_GUANMU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_GUANMU.Text) & " WHERE kind = 'QT_GUANMU'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_GUANCONG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_GUANCONG.Text) & " WHERE kind = 'QT_GUANCONG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_WEICHENG'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_WEICHENG.Text) & " WHERE kind = 'QT_WEICHENG'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_YI'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_YI.Text) & " WHERE kind = 'QT_YI'"
        oleDBCmd.ExecuteNonQuery()
        oleDBCmd.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_MIAOPU'"
        oleDBCmd.CommandText = "UPDATE ldzmj SET area = " & CDbl(Me.TextEditQT_MIAOPU.Text) & " WHERE kind = 'QT_MIAOPU'"
        oleDBCmd.ExecuteNonQuery()

        MsgBox("保存成功！", MsgBoxStyle.Information, "提示")
    End Sub


    '得到相应的列表项目
    Private Sub GetList()
        ' Reloads ListBoxYY with the jtlx values stored in ZDWH for the category selected in
        ' CobWH.
        Dim i As Integer
        Dim sqltjs As String
        Dim dss As DataSet

        Me.ListBoxYY.Items.Clear()
        dss = New DataSet
        Dim DBC As New dbClass


        sqltjs = "select jtlx from ZDWH where dlb='" & Replace(Me.CobWH.SelectedItem, "'", "''") & "'"

        dss = DBC.getds(sqltjs)
        ' When the category has no items, the list stays empty and the form is put back into add
        ' mode. When items exist, the current mode is left as it was.
        If dss.Tables(0).Rows.Count < 1 Then
            IfUpdate = False
            Me.BtnADD.Text = "添加"
            Exit Sub
        End If

        For i = 0 To dss.Tables(0).Rows.Count - 1
            Me.ListBoxYY.Items.Add(dss.Tables(0).Rows(i).Item(0))
        Next i
    End Sub

    Private Sub CobWH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CobWH.SelectedIndexChanged
        Dim ex As Exception
        Try
            Me.TxtTJ.EditValue = ""
            Me.BtnUpdate.Enabled = False
            Me.BtnDel.Enabled = False
            Call GetList()
            ' Only these two categories set a MaxLength: 16 for 村民组 and 10 for 树种组成. Other
            ' categories keep whatever limit was last set.
            Select Case Me.CobWH.EditValue
                Case "村民组"
                    Me.TxtTJ.Properties.MaxLength = 16
                Case "树种组成"
                    Me.TxtTJ.Properties.MaxLength = 10
            End Select
            Exit Sub
        Catch ex
            ' The exception text is computed and discarded, so failures in this handler pass
            ' without any message.
            ex.ToString()

        End Try
    End Sub

    Private Sub BtnADD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnADD.Click
        Dim sqltjs As String
        Dim dss As DataSet
        Dim DBC As dbClass
        Dim ex As Exception
        Try
            ' Index 0 of CobWH is treated as no category chosen.
            If Me.CobWH.SelectedIndex = 0 Then
                MsgBox("请选择要维护的字段！", MsgBoxStyle.Information, "提示")
                Me.CobWH.Focus()
                Exit Sub
            End If
            ' In edit mode the button acts as a reset. It clears the text, returns to add mode and
            ' disables update and delete without touching the database.
            If IfUpdate = True Then '到添加
                Me.TxtTJ.EditValue = ""
                Me.BtnADD.Text = "添加"
                IfUpdate = False
                Me.BtnUpdate.Enabled = False
                Me.BtnDel.Enabled = False

            Else '到新增
                Me.BtnUpdate.Enabled = False
                Me.BtnDel.Enabled = False
                If Trim(Me.TxtTJ.EditValue) = "" Then
                    MsgBox("请填写你要添加的项！", MsgBoxStyle.Information, "提示")
                    Me.TxtTJ.Focus()
                    Exit Sub
                End If

                dss = New DataSet
                DBC = New dbClass
                ' Looks for an existing row with the same category and text, so a duplicate item
                ' is reported instead of inserted.
                sqltjs = "select * from ZDWH where dlb='" & Replace(Me.CobWH.SelectedItem, "'", "''") & "' and jtlx='" & Replace(Me.TxtTJ.EditValue, "'", "''") & "'"

                dss = DBC.getds(sqltjs)
                If dss.Tables(0).Rows.Count > 0 Then
                    MsgBox("字段" & Me.CobWH.SelectedItem & "中，已存在‘" & Me.TxtTJ.EditValue & "’项！", MsgBoxStyle.Information, "提示")
                    Me.TxtTJ.Focus()
                    Exit Sub
                End If

                ' The value is trimmed before insert, and the list is reloaded afterwards so the
                ' new item appears.
                sqltjs = "insert into ZDWH (dlb,jtlx) values ( '" & Replace(Me.CobWH.SelectedItem, "'", "''") & "', '" & Replace(Trim(Me.TxtTJ.EditValue), "'", "''") & "')"

                DBC.exeole(sqltjs)
                Me.TxtTJ.EditValue = ""
                Call GetList()
            End If
        Catch ex
            ex.ToString()

        End Try
    End Sub

    Private Sub ListBoxYY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBoxYY.SelectedIndexChanged
        ' Selecting an item copies it into the text box. A non-blank value switches to edit mode,
        ' relabels the add button and enables update and delete.
        Me.TxtTJ.EditValue = Me.ListBoxYY.SelectedItem
        If Trim(Me.TxtTJ.EditValue) <> "" Then
            '到添加
            IfUpdate = True
            Me.BtnADD.Text = "新增"
            Me.BtnUpdate.Enabled = True
            Me.BtnDel.Enabled = True
            ' The original value is kept in BtnUpdate.Tag because the update's WHERE clause needs
            ' it after the text box has been edited.
            Me.BtnUpdate.Tag = Me.TxtTJ.EditValue
        End If
    End Sub

    Private Sub BtnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUpdate.Click
        Dim sqltjs As String
        Dim dss As DataSet
        Dim DBC As dbClass
        Dim ex As Exception
        Try

            If Trim(Me.TxtTJ.EditValue) = "" Then
                MsgBox("请填写你要修改的项！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            dss = New DataSet
            DBC = New dbClass
            ' The new value must not already exist in the category. Saving an item unchanged
            ' therefore matches its own row and is reported as already existing.
            sqltjs = "select * from ZDWH where dlb='" & Replace(Me.CobWH.SelectedItem, "'", "''") & "' and jtlx='" & Replace(Trim(Me.TxtTJ.EditValue), "'", "''") & "'"

            dss = DBC.getds(sqltjs)
            If dss.Tables(0).Rows.Count > 0 Then
                MsgBox("字段" & Me.CobWH.SelectedItem & "中，已存在‘" & Trim(Me.TxtTJ.EditValue) & "’项！", MsgBoxStyle.Information, "提示")
                Me.TxtTJ.Focus()
                Exit Sub
            End If

            ' The row is located by category and by the original value held in BtnUpdate.Tag, and
            ' jtlx is set to the trimmed new text.
            sqltjs = "update ZDWH set jtlx='" & Replace(Trim(Me.TxtTJ.EditValue), "'", "''") & "' where dlb='" & Replace(Me.CobWH.SelectedItem, "'", "''") & "' and jtlx='" & Replace(Me.BtnUpdate.Tag, "'", "''") & "'"

            ' The Boolean returned by exeole decides between the success path, which clears the
            ' text and reloads the list, and the failure message.
            If DBC.exeole(sqltjs) Then
                Me.TxtTJ.EditValue = ""
                '得到相应的列表项目
                Call GetList()
                MsgBox("修改成功！", MsgBoxStyle.Information, "提示")
            Else
                MsgBox("修改失败，请重新操作！", MsgBoxStyle.Information, "提示")
            End If
        Catch ex
            ex.ToString()

        End Try
    End Sub
End Class
