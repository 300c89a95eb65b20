' Converts coded field values of this control between numeric codes and display names, and
' prepares the control when it loads. Each lookup function takes the field code from the editor's
' name and queries TS_CODEDICTIONARY joined with TS_DATADICTIONARY through dbClass.getds.
' CodeToCharaters and CharatersToCode run those lookups over the same fixed set of editors and
' write each result back into its EditValue. The load handler enables three lookups on the parent
' FormGYLInputMain, hides add and delete, and fills two combo lists from ZDWH.
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    ''' <summary>
    ''' Empty text returns Nothing. Non-numeric text is taken to be a name already and is returned
    ''' unchanged. Numeric text is matched as a codeid and replaced by its codename. If there is no
    ''' match, the editor's text turns red and the code is kept. Any exception shows a message box
    ''' and returns the input unchanged.
    ''' </summary>
    Private Function GetCharactersByCode(ByVal ConName As DevExpress.XtraEditors.TextEdit, ByVal ConText As String)
        Try
            If ConText = "" Then Return Nothing

            If IsNumeric(ConText) = False Then
                Return ConText
            End If
            Dim StrSQL As String
            Dim strcontval() As String
            Dim strcont As String = ConName.Name
            strcontval = strcont.Split("_")
            ' The editor's Name must contain an underscore. The segment after the first underscore
            ' is the fieldcode, e.g. "GYLXBMX_QLJG" gives "QLJG". Without an underscore, index 1
            ' does not exist and the catch branch runs.
            Dim strcontname As String = strcontval(1)
            ' includeitem picks the code class that belongs to this field of table 公益林小班明细. Single
            ' quotes in the value are doubled so that they stay inside the SQL literal.
            StrSQL = "select a.codename from TS_CODEDICTIONARY a, TS_DATADICTIONARY b where b.tablename='公益林小班明细' and b.fieldcode='" & strcontname & "' and b.includeitem=a.codeclass and a.codeid='" & Replace(ConText, "'", "''") & "'"
            Dim mydataset As New DataSet
            Dim mydbClass As New dbClass
            mydataset = mydbClass.getds(StrSQL)
            If mydataset.Tables(0).Rows.Count > 0 Then
                ' If the dictionary holds duplicate codes, the first row returned wins.
                Return mydataset.Tables(0).Rows(0).Item(0)
            Else
                ConName.Properties.Appearance.ForeColor = System.Drawing.Color.Red
                Return ConText
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ConText
        End Try
    End Function

    ''' <summary>
    ''' This is the reverse of GetCharactersByCode. Empty text exits with Nothing. Numeric text is
    ''' taken to be a code already and is returned. A name is replaced by its codeid. When no row
    ''' matches, the function ends without a Return, so the caller receives Nothing and the editor
    ''' is not marked red.
    ''' </summary>
    Private Function GetCodeByCharacters(ByVal ConName As DevExpress.XtraEditors.TextEdit, ByVal ConText As String)
        Try
            If ConText = "" Then Exit Function
            If IsNumeric(ConText) = True Then
                Return ConText
            End If
            Dim StrSQL As String
            Dim strcontval() As String
            Dim strcont As String = ConName.Name
            strcontval = strcont.Split("_")
            Dim strcontname As String = strcontval(1)
            StrSQL = "select a.codeid from TS_CODEDICTIONARY a, TS_DATADICTIONARY b where b.tablename='公益林小班明细' and b.fieldcode='" & strcontname & "' and b.includeitem=a.codeclass and a.codename='" & Replace(ConText, "'", "''") & "'"
            Dim mydataset As New DataSet
            Dim mydbClass As New dbClass
            mydataset = mydbClass.getds(StrSQL)
            If mydataset.Tables(0).Rows.Count > 0 Then
                Return mydataset.Tables(0).Rows(0).Item(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Return ConText
        End Try
    End Function

    ''' <summary>
    ''' Sets twenty editors from code to name. Values that are already names are non-numeric, so
    ''' they pass through, and running this twice leaves them unchanged.
    ''' </summary>
    Private Sub CodeToCharaters()
        Me.BhdjEdit.EditValue = GetCharactersByCode(BhdjEdit, BhdjEdit.EditValue)
        Me.DwxzEdit.EditValue = GetCharactersByCode(Me.DwxzEdit, Me.DwxzEdit.EditValue)
        Me.GYLXBMX_BAOHUDJ.EditValue = GetCharactersByCode(Me.GYLXBMX_BAOHUDJ, Me.GYLXBMX_BAOHUDJ.EditValue)
        Me.TdqsEdit.EditValue = GetCharactersByCode(Me.TdqsEdit, Me.TdqsEdit.EditValue)
        Me.GYLXBMX_TDSYQS.EditValue = GetCharactersByCode(Me.GYLXBMX_TDSYQS, Me.GYLXBMX_TDSYQS.EditValue)
        Me.LmqsEdit.EditValue = GetCharactersByCode(Me.LmqsEdit, Me.LmqsEdit.EditValue)
        Me.GYLXBMX_LMSYQS.EditValue = GetCharactersByCode(Me.GYLXBMX_LMSYQS, Me.GYLXBMX_LMSYQS.EditValue)
        Me.DlEdit.EditValue = GetCharactersByCode(Me.DlEdit, Me.DlEdit.EditValue)
        Me.LzEdit.EditValue = GetCharactersByCode(Me.LzEdit, Me.LzEdit.EditValue)
        Me.QyEdit.EditValue = GetCharactersByCode(Me.QyEdit, Me.QyEdit.EditValue)
        Me.LzuEdit.EditValue = GetCharactersByCode(Me.LzuEdit, Me.LzuEdit.EditValue)
        Me.SljkdjEdit.EditValue = GetCharactersByCode(Me.SljkdjEdit, Me.SljkdjEdit.EditValue)
        Me.GYLXBMX_QLJG.EditValue = GetCharactersByCode(Me.GYLXBMX_QLJG, Me.GYLXBMX_QLJG.EditValue)
        Me.SecondCodeEdit.EditValue = GetCharactersByCode(Me.SecondCodeEdit, Me.SecondCodeEdit.EditValue)
        Me.HmhcdEdit.EditValue = GetCharactersByCode(Me.HmhcdEdit, Me.HmhcdEdit.EditValue)
        Me.FourthCodeEdit.EditValue = GetCharactersByCode(Me.FourthCodeEdit, Me.FourthCodeEdit.EditValue)
        Me.FifthCodeEdit.EditValue = GetCharactersByCode(Me.FifthCodeEdit, Me.FifthCodeEdit.EditValue)
        Me.SixthCodeEdit.EditValue = GetCharactersByCode(Me.SixthCodeEdit, Me.SixthCodeEdit.EditValue)
        Me.FirstCodeEdit.EditValue = GetCharactersByCode(Me.FirstCodeEdit, Me.FirstCodeEdit.EditValue)
        Me.StqwEdit.EditValue = GetCharactersByCode(Me.StqwEdit, Me.StqwEdit.EditValue)
    End Sub

    ''' <summary>
    ''' Lists the same twenty editors in the same order as CodeToCharaters, so any field converted
    ''' to a name can be converted back to its code.
    ''' </summary>
    Private Sub CharatersToCode()
        Me.BhdjEdit.EditValue = GetCodeByCharacters(BhdjEdit, BhdjEdit.EditValue)
        Me.DwxzEdit.EditValue = GetCodeByCharacters(Me.DwxzEdit, Me.DwxzEdit.EditValue)
        Me.GYLXBMX_BAOHUDJ.EditValue = GetCodeByCharacters(Me.GYLXBMX_BAOHUDJ, Me.GYLXBMX_BAOHUDJ.EditValue)
        Me.TdqsEdit.EditValue = GetCodeByCharacters(Me.TdqsEdit, Me.TdqsEdit.EditValue)
        Me.GYLXBMX_TDSYQS.EditValue = GetCodeByCharacters(Me.GYLXBMX_TDSYQS, Me.GYLXBMX_TDSYQS.EditValue)
        Me.LmqsEdit.EditValue = GetCodeByCharacters(Me.LmqsEdit, Me.LmqsEdit.EditValue)
        Me.GYLXBMX_LMSYQS.EditValue = GetCodeByCharacters(Me.GYLXBMX_LMSYQS, Me.GYLXBMX_LMSYQS.EditValue)
        Me.DlEdit.EditValue = GetCodeByCharacters(Me.DlEdit, Me.DlEdit.EditValue)
        Me.LzEdit.EditValue = GetCodeByCharacters(Me.LzEdit, Me.LzEdit.EditValue)
        Me.QyEdit.EditValue = GetCodeByCharacters(Me.QyEdit, Me.QyEdit.EditValue)
        Me.LzuEdit.EditValue = GetCodeByCharacters(Me.LzuEdit, Me.LzuEdit.EditValue)
        Me.SljkdjEdit.EditValue = GetCodeByCharacters(Me.SljkdjEdit, Me.SljkdjEdit.EditValue)
        Me.GYLXBMX_QLJG.EditValue = GetCodeByCharacters(Me.GYLXBMX_QLJG, Me.GYLXBMX_QLJG.EditValue)
        Me.SecondCodeEdit.EditValue = GetCodeByCharacters(Me.SecondCodeEdit, Me.SecondCodeEdit.EditValue)
        Me.HmhcdEdit.EditValue = GetCodeByCharacters(Me.HmhcdEdit, Me.HmhcdEdit.EditValue)
        Me.FourthCodeEdit.EditValue = GetCodeByCharacters(Me.FourthCodeEdit, Me.FourthCodeEdit.EditValue)
        Me.FifthCodeEdit.EditValue = GetCodeByCharacters(Me.FifthCodeEdit, Me.FifthCodeEdit.EditValue)
        Me.SixthCodeEdit.EditValue = GetCodeByCharacters(Me.SixthCodeEdit, Me.SixthCodeEdit.EditValue)
        Me.FirstCodeEdit.EditValue = GetCodeByCharacters(Me.FirstCodeEdit, Me.FirstCodeEdit.EditValue)
        Me.StqwEdit.EditValue = GetCodeByCharacters(Me.StqwEdit, Me.StqwEdit.EditValue)
    End Sub

    ''' <summary>
    ''' Returns True when TextDaima exactly equals one comma-separated entry, with no trimming. For
    ''' example, DaiMa "11,12,21" with "12" gives True, but with " 12" the loop ends with no match
    ''' and the Boolean default, False, is returned.
    ''' </summary>
    Private Function YZDaima(ByVal DaiMa As String, ByVal TextDaima As String) As Boolean
        Dim str() As String = DaiMa.Split(",")
        Dim strval As String
        For Each strval In str
            If TextDaima = strval Then
                Return True
            End If
        Next
    End Function

    Private Sub UCInputXiaoBanDaiMa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' The control must sit on a FormGYLInputMain, because these casts fail for any other
        ' parent form.
        CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Enabled = True
        CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Enabled = True
        CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.Enabled = True
        ' Only saving is offered here, so the add and delete buttons are hidden.
        Me.btnAdd.Visible = False
        Me.btnDelete.Visible = False
        Me.btnSave.Text = "保存"

        Dim StrSQL As String
        Dim mydataset As New DataSet
        Dim mydbClass As New dbClass
        Dim i As Integer
        ' Values from ZDWH rows whose dlb is 村民组 are appended to GYLXBMX_ZU's list in the order
        ' the query returns them. An empty result adds nothing.
        StrSQL = "select jtlx from ZDWH where dlb='村民组'"
        mydataset = mydbClass.getds(StrSQL)
        If mydataset.Tables(0).Rows.Count > 0 Then
            For i = 0 To mydataset.Tables(0).Rows.Count - 1
                GYLXBMX_ZU.Properties.Items.Add(mydataset.Tables(0).Rows(i).Item(0))
            Next
        End If

        StrSQL = "select jtlx from ZDWH where dlb='树种组成'"
        ' mydataset is reassigned to this second query's result before the 树种组成 values fill
        ' GYLXBMX_SZJG.
        mydataset = mydbClass.getds(StrSQL)
        If mydataset.Tables(0).Rows.Count > 0 Then
            For i = 0 To mydataset.Tables(0).Rows.Count - 1
                GYLXBMX_SZJG.Properties.Items.Add(mydataset.Tables(0).Rows(i).Item(0))
            Next
        End If

        Me.PanelItemlist.Visible = False
        Me.Cursor = Cursors.Default
    End Sub

End Class
