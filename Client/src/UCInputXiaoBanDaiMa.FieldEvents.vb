' Handles field-level events for this data entry control: cascading lookups, code-to-text
' conversion, zero padding, image path selection and adding dictionary entries. Choosing a
' category code in StqwEdit fills the GYLXBMX_SSQW list from table STQW. A choice there fills
' GYLXBMX_STQWMC, and a choice there fills the description GYLXBMX_STQWMS, with each step clearing
' the lower levels first. StqwEdit is turned from a numeric code into display text when it loses
' focus, so the later lookups convert it back with GetCodeByCharacters before querying. Many
' editors likewise swap their typed code for text on leaving and reset their text color to black
' on entry. The two Add buttons write new 村民组 and 树种组成 entries into the zdwh table after a
' duplicate check.
Option Strict Off
Option Explicit On
Imports DataOperator
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    ''' <summary>
    ''' Last step of the cascade: looks up the description for the chosen category, region name and
    ''' sub-name. The description is cleared first so an empty lookup leaves nothing from the
    ''' previous choice. Only the first row is used, and a NULL qwms leaves the field empty.
    ''' </summary>
    Private Sub GYLXBMX_STQWMC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_STQWMC.SelectedIndexChanged
        Me.GYLXBMX_STQWMS.EditValue = ""
        Dim strSql As String
        ' StqwEdit holds display text at this point, so GetCodeByCharacters maps it back to the
        ' lbdm code. Single quotes in each value are doubled so they stay inside the SQL string
        ' literals, e.g. O'Hara becomes O''Hara.
        strSql = "select qwms from STQW where lbdm='" & Replace(CStr(GetCodeByCharacters(StqwEdit, CType(Me.StqwEdit.EditValue, String))), "'", "''") & "' and qwmc='" & Replace(Me.GYLXBMX_SSQW.Text, "'", "''") & "' and stqwmc='" & Replace(Me.GYLXBMX_STQWMC.Text, "'", "''") & "'"

        Dim dsResult As New DataSet

        dsResult = gDataOperator.GetDS(strSql)

        If dsResult.Tables(0).Rows.Count > 0 Then
            If Not dsResult.Tables(0).Rows(0)(0) Is DBNull.Value Then

                Me.GYLXBMX_STQWMS.EditValue = dsResult.Tables(0).Rows(0)(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Treats the prompt text as a placeholder: on entry it is removed so the user starts from an
    ''' empty field, while any real value already typed is kept.
    ''' </summary>
    Private Sub GYLXBMX_QSZMC_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_QSZMC.GotFocus
        '改变控件的颜色
        GYLXBMX_QSZMC.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        ' Any exception from comparing the editor value is caught and ignored, leaving the field
        ' unchanged.
        Try
            If Me.GYLXBMX_QSZMC.EditValue = "多个权属者时，请用""，""号隔开！" Then
                Me.GYLXBMX_QSZMC.EditValue = ""
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Normalizes the code to four characters by left-padding with zeros, e.g. "12" becomes "0012"
    ''' and "7" becomes "0007". All-zero inputs of one to three characters and an empty value all
    ''' become "0000".
    ''' </summary>
    Private Sub GYLXBMX_LB_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbEdit.LostFocus
        If (Me.LbEdit.EditValue = "000" Or Me.LbEdit.EditValue = "00" Or Me.LbEdit.EditValue = "0" Or Me.LbEdit.EditValue = "") Then
            Me.LbEdit.EditValue = "0000"
        Else
            ' Lengths are measured after trimming. A value already four characters long, or longer
            ' than four, is left as it is.
            If Len(Trim(Me.LbEdit.EditValue)) = 4 Then
                Exit Sub
            ElseIf Len(Trim(Me.LbEdit.EditValue)) = 3 Then
                Me.LbEdit.EditValue = "0" & Me.LbEdit.EditValue
            ElseIf Len(Trim(Me.LbEdit.EditValue)) = 2 Then
                Me.LbEdit.EditValue = "00" & Me.LbEdit.EditValue
            ElseIf Len(Trim(Me.LbEdit.EditValue)) = 1 Then
                Me.LbEdit.EditValue = "000" & Me.LbEdit.EditValue
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lets the user pick an image file and stores its full path in XBimg; the file itself is not
    ''' opened here.
    ''' </summary>
    Private Sub BTNimg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNimg.Click
        Dim lastpath As String
        Dim result As DialogResult
        ' The file dialog can change the process working directory while browsing. The directory
        ' is saved here and put back after a file is chosen, so relative paths used elsewhere keep
        ' resolving as before.
        lastpath = System.IO.Directory.GetCurrentDirectory
        result = OpenFileDialog1.ShowDialog()
        ' Cancel leaves XBimg untouched.
        If result = DialogResult.Cancel Then
            Exit Sub
        End If
        XBimg.Text = OpenFileDialog1.FileName
        System.IO.Directory.SetCurrentDirectory(lastpath)
    End Sub
    ''' <summary>
    ''' First step of the cascade. Only a numeric value is treated as a fresh code. Once it has been
    ''' replaced by display text below, leaving the field again exits here, so the lower lists keep
    ''' their contents.
    ''' </summary>
    Private Sub GYLXBMX_STQW_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StqwEdit.LostFocus
        If IsNumeric(Me.StqwEdit.EditValue) = False Then
            Exit Sub
        End If
        ' Clears all three dependent fields before reloading, so a new category never shows the
        ' regions or descriptions of the old one.
        Me.GYLXBMX_SSQW.Properties.Items.Clear()
        Me.GYLXBMX_SSQW.EditValue = ""
        Me.GYLXBMX_STQWMC.Properties.Items.Clear()
        Me.GYLXBMX_STQWMC.EditValue = ""
        Me.GYLXBMX_STQWMS.EditValue = ""
        If Me.StqwEdit.EditValue = "" Then
            Exit Sub
        End If
        Dim strSql As String
        ' Groups by mcid and qwmc so each region name appears once per mcid. Ordering by mcid
        ' makes the list follow that id rather than alphabetical order.
        strSql = "select qwmc,mcid from STQW where lbdm='" & Me.StqwEdit.EditValue & "' group by mcid,qwmc order by mcid"

        Dim i As Integer
        Dim dsResult As New DataSet

        dsResult = gDataOperator.GetDS(strSql)

        ' Only the first column, qwmc, goes into the list; mcid is used just for grouping and
        ' ordering.
        For i = 0 To dsResult.Tables(0).Rows.Count - 1
            Me.GYLXBMX_SSQW.Properties.Items.Add(dsResult.Tables(0).Rows(i)(0))
        Next
        ' Sets the unit label for known category codes. Any other code leaves the label as it was
        ' for the previous category.
        Select Case Me.StqwEdit.EditValue
            Case "110", "610", "410", "320", "310", "520", "800", "900"
                Me.LabelDanWei.Text = "平方公里"
            Case "210", "730", "710", "510"
                Me.LabelDanWei.Text = "公里"
            Case "720"
                Me.LabelDanWei.Text = "亩"
            Case "420"
                Me.LabelDanWei.Text = "亿立方米"
        End Select
        ' Done last because the query and the Select Case above need the raw code. After this the
        ' field holds the text returned by GetCharactersByCode, which the later cascade steps
        ' convert back.
        Me.StqwEdit.EditValue = GetCharactersByCode(StqwEdit, CStr(Me.StqwEdit.EditValue))
    End Sub

    ''' <summary>
    ''' Pressing Enter on the button opens the same file dialog; Asc of the key character is 13, the
    ''' value of Keys.Enter.
    ''' </summary>
    Private Sub BTNimg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BTNimg.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            ' The click handler does not use its arguments, so passing Nothing is enough.
            BTNimg_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Second step of the cascade: reloads the sub-name list for the chosen region. It also clears
    ''' the sub-name and description, since they belonged to the previous region.
    ''' </summary>
    Private Sub GYLXBMX_SSQW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_SSQW.SelectedIndexChanged
        Me.GYLXBMX_STQWMC.Properties.Items.Clear()
        Me.GYLXBMX_STQWMC.EditValue = ""
        Me.GYLXBMX_STQWMS.EditValue = ""
        Dim strSql As String
        ' Uses the same code conversion and quote doubling as the description lookup, filtering on
        ' category and region only.
        strSql = "select stqwmc from STQW where lbdm='" & Replace(CStr(GetCodeByCharacters(StqwEdit, CType(Me.StqwEdit.EditValue, String))), "'", "''") & "' and qwmc='" & Replace(Me.GYLXBMX_SSQW.Text, "'", "''") & "'"

        Dim i As Integer
        Dim dsResult As New DataSet

        dsResult = gDataOperator.GetDS(strSql)

        For i = 0 To dsResult.Tables(0).Rows.Count - 1
            Me.GYLXBMX_STQWMC.Properties.Items.Add(dsResult.Tables(0).Rows(i)(0))
        Next
    End Sub

    ''' <summary>
    ''' Adds the typed text as a new 村民组 entry in the zdwh table, with dlb holding the category and
    ''' jtlx the value.
    ''' </summary>
    Private Sub BtnCmzAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCmzAdd.Click

        Try
            ' Blank or whitespace-only input is refused and focus returns to the field.
            If Trim(Me.GYLXBMX_ZU.EditValue) = "" Then
                MsgBox("请输入要保存的村民组！", MsgBoxStyle.Information, "提示")
                Me.GYLXBMX_ZU.Focus()
                Exit Sub
            End If
            Dim ds As New DataSet
            Dim db As New dbClass
            ' Duplicate check: an existing row with the same category and trimmed text stops the
            ' insert, so each value is stored once per category.
            Dim sql As String = "select * from zdwh where dlb='村民组' and jtlx='" & Replace(Trim(Me.GYLXBMX_ZU.EditValue), "'", "''") & "'"
            ds = db.getds(sql)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("该村民组已经存在！", MsgBoxStyle.Information, "提示")
                Me.GYLXBMX_ZU.Focus()
                Exit Sub
            End If
            sql = ""
            sql = "insert into zdwh (dlb,jtlx) values ('村民组','" & Replace(Trim(Me.GYLXBMX_ZU.EditValue), "'", "''") & "')"
            ' Success is reported only when exeole returns True; a False result shows no message.
            If db.exeole(sql) = True Then
                MsgBox("村民组保存成功！", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            ' Any database or conversion error is shown to the user instead of escaping the event
            ' handler.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示")

        End Try


    End Sub

    ''' <summary>
    ''' Follows the same flow as the 村民组 button, for 树种组成 entries taken from GYLXBMX_SZJG: empty
    ''' check, duplicate check in zdwh, then insert.
    ''' </summary>
    Private Sub BtnAzzcAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAzzcAdd.Click
        Try
            If Trim(Me.GYLXBMX_SZJG.EditValue) = "" Then
                MsgBox("请输入要保存的树种组成！", MsgBoxStyle.Information, "提示")
                Me.GYLXBMX_SZJG.Focus()
                Exit Sub
            End If

            Dim ds As New DataSet
            Dim db As New dbClass
            Dim sql As String = "select * from zdwh where dlb='树种组成' and jtlx='" & Replace(Trim(Me.GYLXBMX_SZJG.EditValue), "'", "''") & "'"
            ds = db.getds(sql)
            ' Matching is on the trimmed text, so the same value with extra surrounding spaces is
            ' also reported as existing.
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("该树种组成数据已经存在！", MsgBoxStyle.Information, "提示")
                Me.GYLXBMX_SZJG.Focus()
                Exit Sub
            End If
            sql = ""
            sql = "insert into zdwh (dlb,jtlx) values ('树种组成','" & Replace(Trim(Me.GYLXBMX_SZJG.EditValue), "'", "''") & "')"
            If db.exeole(sql) = True Then
                MsgBox("树种组成保存成功！", MsgBoxStyle.Information, "提示")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "提示")

        End Try
    End Sub


#Region " 当进入文本框时，将文本框中的文字颜色变为【黑色】 "
    Private Sub GYLXBMX_BHDJ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BhdjEdit.GotFocus
        '改变控件的颜色
        BhdjEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub GYLXBMX_DWXZ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DwxzEdit.GotFocus
        '改变控件的颜色
        DwxzEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub GYLXBMX_JDSH_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JdshEdit.GotFocus
        '改变控件的颜色
        JdshEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub GYLXBMX_HB_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_HB.GotFocus
        '改变控件的颜色
        GYLXBMX_HB.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_TDQS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TdqsEdit.GotFocus
        '改变控件的颜色
        TdqsEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_LMQS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LmqsEdit.GotFocus
        '改变控件的颜色
        LmqsEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_DL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DlEdit.GotFocus
        '改变控件的颜色
        DlEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_LZ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LzEdit.GotFocus
        '改变控件的颜色
        LzEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_SLJKDJ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SljkdjEdit.GotFocus
        '改变控件的颜色
        SljkdjEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_QLJG_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_QLJG.GotFocus
        '改变控件的颜色
        GYLXBMX_QLJG.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub

    ''' <summary>
    ''' StqwEdit also has a LostFocus handler above that starts the cascade; this handler only
    ''' changes the text color.
    ''' </summary>
    Private Sub GYLXBMX_STQW_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StqwEdit.GotFocus
        '改变控件的颜色
        StqwEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_STQWMC_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_STQWMC.GotFocus
        '改变控件的颜色
        GYLXBMX_STQWMC.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_STQWMS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_STQWMS.GotFocus
        '改变控件的颜色
        GYLXBMX_STQWMS.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_SSFQ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondCodeEdit.GotFocus
        '改变控件的颜色
        SecondCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_HMHCD_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HmhcdEdit.GotFocus
        '改变控件的颜色
        HmhcdEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_SMHCD_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthCodeEdit.GotFocus
        '改变控件的颜色
        FourthCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_STGNDJ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthCodeEdit.GotFocus
        '改变控件的颜色
        FifthCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub GYLXBMX_GHXS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SixthCodeEdit.GotFocus
        '改变控件的颜色
        SixthCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_LB_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LbEdit.GotFocus
        '改变控件的颜色
        LbEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_XB_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbEdit.GotFocus
        '改变控件的颜色
        XbEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_ZU_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '改变控件的颜色
        GYLXBMX_ZU.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_XDM_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XdmEdit.GotFocus
        '改变控件的颜色
        XdmEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_QY_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QyEdit.GotFocus
        '改变控件的颜色
        QyEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_SZJG_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '改变控件的颜色
        GYLXBMX_SZJG.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_LZU_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LzuEdit.GotFocus
        '改变控件的颜色
        LzuEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_BAOHUDJ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_BAOHUDJ.GotFocus
        '改变控件的颜色
        GYLXBMX_BAOHUDJ.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_YSSZ_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstCodeEdit.GotFocus
        '改变控件的颜色
        FirstCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_TDSYQS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_TDSYQS.GotFocus
        '改变控件的颜色
        GYLXBMX_TDSYQS.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_LMSYQS_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_LMSYQS.GotFocus
        '改变控件的颜色
        GYLXBMX_LMSYQS.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
    Private Sub GYLXBMX_BCQSND_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_BCQSND.GotFocus
        '改变控件的颜色
        GYLXBMX_BCQSND.Properties.Appearance.ForeColor = System.Drawing.Color.Black
    End Sub
#End Region
#Region "当控件失去焦点时的处理 "
    ''' <summary>
    ''' Each handler here passes the editor's current value to GetCharactersByCode and stores the
    ''' result back. The editor then holds the returned text in place of the typed code.
    ''' </summary>
    Private Sub GYLXBMX_BHDJ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BhdjEdit.LostFocus
        Me.BhdjEdit.EditValue = GetCharactersByCode(BhdjEdit, CStr(Me.BhdjEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_DWXZ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DwxzEdit.LostFocus
        Me.DwxzEdit.EditValue = GetCharactersByCode(DwxzEdit, CStr(Me.DwxzEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_BAOHUDJ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_BAOHUDJ.LostFocus
        Me.GYLXBMX_BAOHUDJ.EditValue = GetCharactersByCode(GYLXBMX_BAOHUDJ, CStr(Me.GYLXBMX_BAOHUDJ.EditValue))
    End Sub
    Private Sub GYLXBMX_TDQS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TdqsEdit.LostFocus
        Me.TdqsEdit.EditValue = GetCharactersByCode(TdqsEdit, CStr(Me.TdqsEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_TDSYQS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_TDSYQS.LostFocus
        Me.GYLXBMX_TDSYQS.EditValue = GetCharactersByCode(GYLXBMX_TDSYQS, CStr(Me.GYLXBMX_TDSYQS.EditValue))
    End Sub
    Private Sub GYLXBMX_LMQS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LmqsEdit.LostFocus
        Me.LmqsEdit.EditValue = GetCharactersByCode(LmqsEdit, CStr(Me.LmqsEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_LMSYQS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_LMSYQS.LostFocus
        Me.GYLXBMX_LMSYQS.EditValue = GetCharactersByCode(GYLXBMX_LMSYQS, CStr(Me.GYLXBMX_LMSYQS.EditValue))
    End Sub
    Private Sub GYLXBMX_DL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DlEdit.LostFocus
        Me.DlEdit.EditValue = GetCharactersByCode(DlEdit, CStr(Me.DlEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_LZ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LzEdit.LostFocus
        Me.LzEdit.EditValue = GetCharactersByCode(LzEdit, CStr(Me.LzEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_QY_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QyEdit.LostFocus
        Me.QyEdit.EditValue = GetCharactersByCode(QyEdit, CStr(Me.QyEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_LZU_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LzuEdit.LostFocus
        Me.LzuEdit.EditValue = GetCharactersByCode(LzuEdit, CStr(Me.LzuEdit.EditValue))
    End Sub
    Private Sub GYLXBMX_SLJKDJ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SljkdjEdit.LostFocus
        Me.SljkdjEdit.EditValue = GetCharactersByCode(SljkdjEdit, CStr(Me.SljkdjEdit.EditValue))
    End Sub
    ''' <summary>
    ''' Unlike StqwEdit, these converting handlers do not first check that the value is numeric, so
    ''' the conversion runs on every exit from the field.
    ''' </summary>
    Private Sub GYLXBMX_QLJG_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_QLJG.LostFocus
        Me.GYLXBMX_QLJG.EditValue = GetCharactersByCode(GYLXBMX_QLJG, CStr(Me.GYLXBMX_QLJG.EditValue))
    End Sub
#End Region
End Class
