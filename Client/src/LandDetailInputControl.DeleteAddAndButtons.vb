' Provides the delete, add, image and button handlers of the land detail input control. They take
' their keys from the hosting form's village, unit and year editors and from this control's LB and
' XB fields. Each database step builds SQL text by concatenation and runs it through
' dbClass.exeole, or reads rows with getds/GetDS, and every text value placed inside quotes goes
' through SqlText first. DelData checks two dependent tables and removes their rows before the
' GYLXBMX row, while the two add buttons write lookup entries into zdwh after a duplicate check.
Imports DataOperator
Imports Utilities

Partial Public Class LandDetailInputControl
    Inherits UCInputBase

    ''' <summary>
    ''' Turns a value into text for a single-quoted SQL literal by doubling each apostrophe, so
    ''' O'Neil becomes O''Neil. Nothing and DBNull both give an empty string, and DBNull would
    ''' otherwise make CStr throw.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Deletes the current sub-compartment, choosing one of four branches by whether compensation
    ''' rows (NHBCZJ) and ranger rows (HLYghXBH) exist. Dependent rows are deleted before the
    ''' GYLXBMX row. Any exception is shown in a message, and deletes already run stay done.
    ''' </summary>
    Public Overrides Sub DelData()
        Try
            ' MyBJ is set to True on entry, before any prompt, and is not reset here when the user
            ' answers No or an error occurs.
            MyBJ = True
            Dim mads As New DataSet
            Dim cmd As New dbClass
            ' Compensation rows are matched by the unit lookup's Tag, not its displayed value,
            ' together with the village, and this row count picks the branch below.
            Dim sqlstr As String = "select * from NHBCZJ where nhxm='" & SqlText(CType(ParentForm, FormGYLInputMain).UnitNameLookUp.Tag) & "' and cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "'"
            mads = gDataOperator.GetDS(sqlstr)
            ' The ranger key is the village, then LB, a dash, then XB, so village V1, LB 0012 and
            ' XB 3 give V10012-3. It has to match the stored HLYghXBH.ghxbh text, or no ranger
            ' rows are found.
            Dim ghxbh As String = CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue & GYLXBMX_LB.EditValue & "-" & GYLXBMX_XB.EditValue
            sqlstr = "select * from HLYghXBH where ghxbh='" & SqlText(ghxbh) & "'"
            Dim hlyds As DataSet = gDataOperator.GetDS(sqlstr)
            ' The two counts give four cases: both tables have rows, only compensation rows, only
            ' ranger rows, or neither. Each branch asks first, and answering No returns with
            ' nothing deleted.
            If mads.Tables(0).Rows.Count > 0 And hlyds.Tables(0).Rows.Count > 0 Then
                If MsgBox("此小班已经做了补偿资金分配，且此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' NHBCZJ rows go first. The results of this delete and of the ranger deletes
                    ' are not checked, and only the final GYLXBMX delete decides whether success
                    ' is reported.
                    sqlstr = "delete * from NHBCZJ where nhxm='" & SqlText(CType(ParentForm, FormGYLInputMain).UnitNameLookUp.Tag) & "' and cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "'"
                    cmd.exeole(sqlstr)
                    ' For each ranger found, this removes that ranger's HLYghXBH row for this key,
                    ' and that ranger's HLYJF rows in this village only when no HLYghXBH rows remain.
                    For i As Integer = 0 To hlyds.Tables(0).Rows.Count - 1
                        Dim hlyid As Integer = CInt(hlyds.Tables(0).Rows(i)("hlyid"))
                        sqlstr = "delete * from HLYghXBH where hlyid=" & hlyid & " and ghxbh='" & SqlText(ghxbh) & "'"
                        cmd.exeole(sqlstr)
                        sqlstr = "delete * from HLYJF where hlyid=" & hlyid & " and cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and hlyid not in (select hlyid from HLYghXBH)"
                        cmd.exeole(sqlstr)
                    Next
                    ' The sub-compartment row is keyed by village, LB, XB and the YearTextEdit
                    ' year converted by Val. A year of "2015" gives nf=2015, and non-numeric text
                    ' gives nf=0.
                    Dim sqlstrxiaoban As String = "delete * from GYLXBMX where cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and lb='" & SqlText(GYLXBMX_LB.EditValue) & "' and xb='" & SqlText(GYLXBMX_XB.EditValue) & "' and nf=" & Val(SqlText(CType(ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & ""
                    ' The success message, the log entry and the parent's btnXiaoban_Click call
                    ' run only when this delete returns True, and a False result skips all three
                    ' with no message.
                    If cmd.exeole(sqlstrxiaoban) Then
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        Dim xbid As String = CStr(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & CStr(GYLXBMX_LB.EditValue) & "-" & CStr(GYLXBMX_XB.EditValue)
                        ' ParentForm is cast here to FormDataEdit as well as to FormGYLInputMain.
                        ' If a cast fails, the exception reaches the Catch after the rows are
                        ' already gone.
                        CType(ParentForm, FormDataEdit).WriteLogFile(UserName, xbid, "删除", CStr(Now))
                        CType(ParentForm, FormGYLInputMain).btnXiaoban_Click(Nothing, Nothing)
                    End If
                End If
            ElseIf mads.Tables(0).Rows.Count > 0 And hlyds.Tables(0).Rows.Count = 0 Then
                If MsgBox("此小班已经做了补偿资金分配，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' This is the same NHBCZJ delete as in the first branch, and HLYghXBH and
                    ' HLYJF are not touched because no ranger rows matched.
                    sqlstr = "delete * from NHBCZJ where nhxm='" & SqlText(CType(ParentForm, FormGYLInputMain).UnitNameLookUp.Tag) & "' and cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "'"
                    cmd.exeole(sqlstr)
                    Dim sqlstrxiaoban As String = "delete * from GYLXBMX where cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and lb='" & SqlText(GYLXBMX_LB.EditValue) & "' and xb='" & SqlText(GYLXBMX_XB.EditValue) & "' and nf=" & Val(SqlText(CType(ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & ""
                    If cmd.exeole(sqlstrxiaoban) Then
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        Dim xbid As String = CStr(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & CStr(GYLXBMX_LB.EditValue) & "-" & CStr(GYLXBMX_XB.EditValue)
                        CType(ParentForm, FormDataEdit).WriteLogFile(UserName, xbid, "删除", CStr(Now))
                        CType(ParentForm, FormGYLInputMain).btnXiaoban_Click(Nothing, Nothing)
                    End If
                End If
            ElseIf mads.Tables(0).Rows.Count = 0 And hlyds.Tables(0).Rows.Count > 0 Then
                If MsgBox("此小班已分配给某护林员管护，如果删除此小班数据，与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' This is the same per-ranger cleanup as in the first branch, and NHBCZJ is
                    ' left alone because it had no matching rows.
                    For i As Integer = 0 To hlyds.Tables(0).Rows.Count - 1
                        Dim hlyid As Integer = CInt(hlyds.Tables(0).Rows(i)("hlyid"))
                        sqlstr = "delete * from HLYghXBH where hlyid=" & hlyid & " and ghxbh='" & SqlText(ghxbh) & "'"
                        cmd.exeole(sqlstr)
                        sqlstr = "delete * from HLYJF where hlyid=" & hlyid & " and cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and hlyid not in (select hlyid from HLYghXBH)"
                        cmd.exeole(sqlstr)
                    Next
                    Dim sqlstrxiaoban As String = "delete * from GYLXBMX where cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and lb='" & SqlText(GYLXBMX_LB.EditValue) & "' and xb='" & SqlText(GYLXBMX_XB.EditValue) & "' and nf=" & Val(SqlText(CType(ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & ""
                    If cmd.exeole(sqlstrxiaoban) Then
                        MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                        Dim xbid As String = CStr(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & CStr(GYLXBMX_LB.EditValue) & "-" & CStr(GYLXBMX_XB.EditValue)
                        CType(ParentForm, FormDataEdit).WriteLogFile(UserName, xbid, "删除", CStr(Now))
                        CType(ParentForm, FormGYLInputMain).btnXiaoban_Click(Nothing, Nothing)
                    End If
                End If
            Else
                ' Neither dependent table has rows here, so only the GYLXBMX row is removed, after
                ' a plain confirmation.
                If MsgBox("是否删除此信息？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                    Exit Sub
                End If
                Dim sqlstrxiaoban As String = "delete * from GYLXBMX where cun='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and lb='" & SqlText(GYLXBMX_LB.EditValue) & "' and xb='" & SqlText(GYLXBMX_XB.EditValue) & "' and nf=" & Val(SqlText(CType(ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & ""
                If cmd.exeole(sqlstrxiaoban) Then
                    MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                    Dim xbid As String = CStr(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & CStr(GYLXBMX_LB.EditValue) & "-" & CStr(GYLXBMX_XB.EditValue)
                    CType(ParentForm, FormDataEdit).WriteLogFile(UserName, xbid, "删除", CStr(Now))
                    CType(ParentForm, FormGYLInputMain).btnXiaoban_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

    Public Overrides Sub AddData()
        ' A Tag of "update" means the control is hosted on FormGYLChangeMain, which is closed.
        ' Otherwise the input form's btnXiaoban_Click handler runs and the ownership field is
        ' enabled again.
        If Me.Tag = "update" Then
            CType(ParentForm, FormGYLChangeMain).Close()
        Else

            CType(ParentForm, FormGYLInputMain).btnXiaoban_Click(Nothing, Nothing)
            OwnershipCertificateEdit.Enabled = True
        End If
    End Sub

    Public Overrides Sub OpenImage()
        ' Any exception here, including a failed ParentForm cast, is swallowed without a message,
        ' and the dialog may then not open.
        Try
            Dim imgForm As New FormXBIMG
            ' The image name is village & lb & xb & ".jpg" with no dash, unlike the ranger key.
            ' When SimpleButton1.Tag is not "CK", imgForm.Tag is left unset but the dialog still opens.
            If Me.Tag = "update" And SimpleButton1.Tag = "CK" Then
                imgForm.Tag = CType(ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue & GYLXBMX_LB.EditValue & GYLXBMX_XB.EditValue & ".jpg"
            ElseIf SimpleButton1.Tag = "CK" Then
                imgForm.Tag = CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue & GYLXBMX_LB.EditValue & GYLXBMX_XB.EditValue & ".jpg"
            End If
            imgForm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly here.
            imgForm.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BTNimg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNimg.Click
        Dim k As DialogResult
        Dim mystring As String
        ' The working directory is saved before the dialog because OpenFileDialog can change it
        ' while browsing. On Cancel the method returns before restoring it.
        mystring = System.IO.Directory.GetCurrentDirectory
        k = OpenFileDialog1.ShowDialog

        If k = DialogResult.Cancel Then
            Exit Sub
        End If
        ' Only the chosen path is stored in XBimg, and the file itself is not read or copied here.
        XBimg.Text = OpenFileDialog1.FileName
        System.IO.Directory.SetCurrentDirectory(mystring)

    End Sub

    Private Sub GYLXBMX_LB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_LB.LostFocus
        ' A blank LB, or one made of one to three zeros, becomes "0000" and the padding below is
        ' skipped.
        If GYLXBMX_LB.EditValue = "000" Or GYLXBMX_LB.EditValue = "00" Or GYLXBMX_LB.EditValue = "0" Or _
                GYLXBMX_LB.EditValue = "" Then
            GYLXBMX_LB.EditValue = "0000"
            Exit Sub
        End If

        ' Shorter codes are left-padded with zeros to four characters, so "12" becomes "0012" and
        ' "7" becomes "0007", while longer values stay unchanged. DelData and OpenImage read this
        ' same field, so their keys use the padded form once focus has left it.
        If Len(Trim(GYLXBMX_LB.EditValue)) = 4 Then
            Exit Sub
        ElseIf Len(Trim(GYLXBMX_LB.EditValue)) = 3 Then
            GYLXBMX_LB.EditValue = "0" & GYLXBMX_LB.EditValue
        ElseIf Len(Trim(GYLXBMX_LB.EditValue)) = 2 Then
            GYLXBMX_LB.EditValue = "00" & GYLXBMX_LB.EditValue
        ElseIf Len(Trim(GYLXBMX_LB.EditValue)) = 1 Then
            GYLXBMX_LB.EditValue = "000" & GYLXBMX_LB.EditValue
        End If

    End Sub

    Private Sub GYLXBMX_QSZMC_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OwnershipCertificateEdit.GotFocus

        OwnershipCertificateEdit.Properties.Appearance.ForeColor = Color.Black
        ' The hint text is compared exactly, so only that placeholder is cleared and any real
        ' entry stays.
        If OwnershipCertificateEdit.EditValue = "多个权属者时，请用""，""号隔开！" Then
            OwnershipCertificateEdit.EditValue = ""
        End If

        ' The suggestion list is emptied first, so it stays empty when the village is blank, no
        ' rows match or the query throws.
        Me.OwnershipCertificateEdit.Properties.Items.Clear()
        Try
            If CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue <> "" Then
                Dim cmd As New dbClass
                ' Owner names come from GYLXBMX for the year returned by GetConfigYear, not the
                ' year editor that DelData uses. CInt throws on a non-numeric year, and the empty
                ' Catch hides that.
                Dim sqlstr As String = "select distinct qszmc from GYLXBMX where NF=" & CInt(GetConfigYear()) & " and CUN='" & SqlText(CType(ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' order by qszmc"
                Dim mads As DataSet = cmd.getds(sqlstr)
                If mads.Tables(0).Rows.Count < 1 Then
                    Exit Sub
                End If
                For i As Integer = 0 To mads.Tables(0).Rows.Count - 1
                    ' Item(0) is the only selected column, and distinct plus order by give one
                    ' sorted entry per owner name.
                    Me.OwnershipCertificateEdit.Properties.Items.Add(mads.Tables(0).Rows(i).Item(0))
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButtonXBDMLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonXBDMLR.Click
        ' This forwards to the parent form's handler with Nothing for both sender and event args,
        ' so that handler gets no sender or event data.
        CType(ParentForm, FormGYLInputMain).SimpleButtonXBdaimaluru_Click(Nothing, Nothing)
    End Sub

    Private Sub BtnCmzAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmzAddButton.Click

        Try
            ' Trim treats whitespace-only input as empty, and the trimmed text is what gets
            ' checked and inserted.
            If Trim(ZuComboBox.EditValue) = "" Then
                MsgBox("请输入要保存的村民组！", MsgBoxStyle.Information, "提示")
                ZuComboBox.Focus()
                Exit Sub
            End If
            Dim mads As New DataSet
            Dim cmd As New dbClass
            ' zdwh holds lookup entries by category dlb and value jtlx. An existing 村民组 row with
            ' the same value stops the insert.
            Dim sqlstr As String = "select * from zdwh where dlb='村民组' and jtlx='" & SqlText(Trim(ZuComboBox.EditValue)) & "'"

            mads = cmd.getds(sqlstr)


            If mads.Tables(0).Rows.Count > 0 Then
                MsgBox("该村民组已经存在！", MsgBoxStyle.Information, "提示")
                ZuComboBox.Focus()
                Exit Sub
            End If


            sqlstr = ""

            sqlstr = "insert into zdwh (dlb,jtlx) values ('村民组','" & SqlText(Trim(ZuComboBox.EditValue)) & "')"

            ' Success is reported only when exeole returns True, and a False result shows nothing.
            If cmd.exeole(sqlstr) Then
                MsgBox("村民组保存成功！", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

    Private Sub BtnAzzcAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAzzcAdd.Click
        Try
            ' This follows the same empty check, duplicate test and insert as the villager-group
            ' button, but under the 树种组成 category with SzjgComboBox as the source.
            If Trim(SzjgComboBox.EditValue) = "" Then
                MsgBox("请输入要保存的树种组成！", MsgBoxStyle.Information, "提示")
                SzjgComboBox.Focus()
                Exit Sub
            End If
            Dim mads As New DataSet
            Dim cmd As New dbClass
            Dim sqlstr As String = "select * from zdwh where dlb='树种组成' and jtlx='" & SqlText(Trim(SzjgComboBox.EditValue)) & "'"
            mads = cmd.getds(sqlstr)
            If mads.Tables(0).Rows.Count > 0 Then
                MsgBox("该树种组成数据已经存在！", MsgBoxStyle.Information, "提示")
                SzjgComboBox.Focus()
                Exit Sub
            End If
            sqlstr = ""
            sqlstr = "insert into zdwh (dlb,jtlx) values ('树种组成','" & SqlText(Trim(SzjgComboBox.EditValue)) & "')"
            If cmd.exeole(sqlstr) Then
                MsgBox("树种组成保存成功！", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示")
        End Try
    End Sub

End Class
