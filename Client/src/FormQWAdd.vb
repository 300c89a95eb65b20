' Dialog that either adds a new entry to table STQW under a parent given in the form's Tag, or, in
' edit mode, renames an existing entry and applies the rename to GYLXBMX rows. Before showing it,
' the caller sets Tag to a comma-separated string: parent name, mcid, and in edit mode the entry's
' stqwmcid. For edit mode the caller also sets IsUPdata and strOldQW. Load records the starting
' name and picks a unit label from the mcid prefix. OK validates the input, rejects a duplicate
' name within the same mcid, writes through dbClass, then replaces Tag with "name,id" and closes
' with DialogResult OK.
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports System.Windows.Forms



Public Class FormQWAdd
    Inherits Client.FormDataEdit
    ''' <summary>
    ''' True selects the edit branch in BTNOK_Click, which then needs a third Tag element: the
    ''' stqwmcid to update.
    ''' </summary>
    Public IsUPdata As Boolean
    ''' <summary>
    ''' Name before editing, used to find the matching GYLXBMX rows, so it must be set before OK is
    ''' pressed in edit mode.
    ''' </summary>
    Public strOldQW As String

    ''' <summary>
    ''' Prepares a value for a quoted SQL literal. Nothing or DBNull becomes an empty string, and
    ''' each single quote is doubled, so O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function

    Private Sub BTNOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNOK.Click
        Dim ds As New DataSet
        Dim db As New dbClass
        Dim strSql As String
        Dim strmejID As String
        Dim arr As Array
        Dim strQW As String

        If IsUPdata = False Then
            If Trim(TextEditQWMC.EditValue) = "" Then
                MsgBox("请输入区位名称！", MsgBoxStyle.Information, "系统提示")
                TextEditQWMC.Focus()
                Exit Sub
            End If

            If Trim(TextBoxFW.Text) = "" Then
                MsgBox("请输入区位描述！", MsgBoxStyle.Information, "系统提示")
                TextBoxFW.Focus()
                Exit Sub
            End If
            ' arr(0) is the parent name and arr(1) the mcid. The first three characters of the
            ' mcid are stored in the first column.
            arr = CStr(Me.Tag).Split(",")
            strQW = Strings.Left(arr(1), 3)
            strSql = "select * from STQW where stqwmc='" & SqlText(TextEditQWMC.EditValue) & "' and mcid='" & SqlText(arr(1)) & "'"

            ds = gDataOperator.GetDS(strSql)
            If ds Is Nothing Then
                Exit Sub
            End If

            If ds.Tables(0).Rows.Count <> 0 Then
                MsgBox("生态区位 :" & arr(0) & " 中，已含有名称为" & TextEditQWMC.EditValue & "的区位！ ", MsgBoxStyle.Information, "系统提示")
                Exit Sub
            End If

            ' The new id is the highest existing stqwmcid under this mcid plus one. With no
            ' entries it is the mcid plus one: mcid 320100 gives 320101, and the next add gives
            ' 320102.
            strSql = "select top 1 stqwmcid from STQW where mcid='" & SqlText(arr(1)) & "' order by stqwmcid desc"
            ds = gDataOperator.GetDS(strSql)

            If ds.Tables(0).Rows.Count > 0 AndAlso Not IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                strmejID = CInt(ds.Tables(0).Rows(0).Item(0)) + 1
            Else
                strmejID = CStr((CInt(arr(1)) + 1))
            End If

            ' The insert has no column list, so the values must follow STQW's column order:
            ' prefix, mcid, parent name, id, name, '0'.
            strSql = "insert into STQW values('" & SqlText(strQW) & "','" & SqlText(arr(1)) & "','" & SqlText(arr(0)) & "','" & strmejID & "','" & SqlText(TextEditQWMC.EditValue) & "','0') "
            db.exeole(strSql)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            ' Tag is reused to hand "name,id" back to the caller.
            Me.Tag = Trim(TextEditQWMC.EditValue) + "," + strmejID
            Me.Close()
        Else

            arr = CStr(Me.Tag).Split(",")
            If Trim(TextEditQWMC.EditValue) = "" Then
                MsgBox("请输入区位名称！", MsgBoxStyle.Information, "系统提示")
                TextEditQWMC.Focus()
                Exit Sub
            End If

            If Trim(TextBoxFW.Text) = "" Then
                MsgBox("请输入区位描述！", MsgBoxStyle.Information, "系统提示")
                TextBoxFW.Focus()
                Exit Sub
            End If

            ' Tag holds the name captured in Load, so the duplicate check and rename run only when
            ' the name was changed.
            If TextEditQWMC.Tag <> TextEditQWMC.EditValue Then
                strSql = "select * from STQW where stqwmc='" & SqlText(TextEditQWMC.EditValue) & "' and mcid='" & SqlText(arr(1)) & "'"

                ds = gDataOperator.GetDS(strSql)
                If ds Is Nothing Then
                    Exit Sub
                End If

                If ds.Tables(0).Rows.Count <> 0 Then
                    MsgBox("生态区位 :" & arr(0) & " 中，已含有名称为" & TextEditQWMC.EditValue & "的区位！ ", MsgBoxStyle.Information, "系统提示")
                    Exit Sub
                End If

                strSql = "update STQW set stqwmc='" & SqlText(TextEditQWMC.EditValue) & "',qwms='0' where stqwmcid='" & SqlText(arr(2)) & "'"
                db.exeole(strSql)

                ' Updates GYLXBMX rows that still carry the old name under the same parent,
                ' keeping them in step with STQW.
                strSql = "UPDATE GYLXBMX set STQWMC='" & SqlText(TextEditQWMC.EditValue) & "',STQWMS='0' " & _
                         "WHERE stqwmc = '" & SqlText(strOldQW) & "' and ssqw='" & SqlText(arr(0)) & "'"
                db.exeole(strSql)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Tag = Trim(TextEditQWMC.EditValue) + "," & arr(2)
                Me.Close()

            Else
                ' With the name unchanged, only the qwms and STQWMS flags are reset, in both
                ' tables.
                strSql = "update STQW set qwms='0' where stqwmcid='" & SqlText(arr(2)) & "'"

                db.exeole(strSql)

                strSql = "UPDATE GYLXBMX set STQWMS='0' " & _
                         "WHERE stqwmc = '" & SqlText(strOldQW) & "' and ssqw='" & SqlText(arr(0)) & "'"
                db.exeole(strSql)
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Tag = Trim(TextEditQWMC.EditValue) + "," & arr(2)
                Me.Close()
            End If

        End If

    End Sub

    Private Sub BTNNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNNO.Click
        Me.Close()
    End Sub

    Private Sub FormQWAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captures the starting name so BTNOK_Click can tell whether it was edited.
        TextEditQWMC.Tag = TextEditQWMC.EditValue
        Dim arr As Array
        arr = CStr(Me.Tag).Split(",")
        Dim strQW As String
        strQW = Strings.Left(arr(1), 3)
        ' The first three characters of the mcid choose the unit label text. The first case and
        ' any unlisted prefix keep the label's existing text.
        Select Case strQW
            Case "110", "610", "410"
            Case "320", "310", "520", "800", "900"
                LabelDanWei.Text = "平方公里"

            Case "210", "730", "710", "510"
                LabelDanWei.Text = "公里"

            Case "720"
                LabelDanWei.Text = "亩"

            Case "420"
                LabelDanWei.Text = "亿立方米"

        End Select

    End Sub

    Private Sub TextBoxFW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxFW.GotFocus
        ' Replaces the placeholder prompt with "0" on focus so a number can be entered.
        If TextBoxFW.EditValue = "请填数字" Then
            TextBoxFW.EditValue = "0"
        End If
    End Sub
End Class
