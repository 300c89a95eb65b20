' Lets the user add a county to the district table by choosing a province, then a city, then a
' county from three linked lookup lists. The lists are filled from the national district table.
' Load fills the province list. Each province or city change queries the next list through
' GetDistAndNextWhereClause and clears or disables whatever depends on it. OK is enabled only
' after the county list raises a change, and its handler checks again that the code is a county
' before inserting its name and code. A second button opens another dialog, and this form closes
' with OK when that dialog does.
Imports LoginService
Public Class FormCountyAdd
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private Sub FormCountyAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim StrSql As String
        ' OK stays disabled until LookUpEditXian raises a change, so nothing can be confirmed
        ' before a county is picked.
        SimpleButtonOK.Enabled = False
        Dim dsTemp As DataSet
        Try
            ' Codes ending in 0000 are provinces, and the 000000 row is excluded so it never
            ' appears as a choice.
            StrSql = "SELECT DISTNAME,DISTCODE FROM ts_district_china WHERE distcode LIKE '%0000' and distcode <> '000000'"
            Dim oDb As New dbClass
            dsTemp = oDb.getds(StrSql)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' On a failed query the lists stay unbound and the form stays open with nothing to
            ' pick.
            Exit Sub
        End Try
        LookUpEditSheng.Properties.DataSource = dsTemp.Tables(0)
        LookUpEditSheng.Properties.DisplayMember = "DISTNAME"
        LookUpEditSheng.Properties.ValueMember = "DISTCODE"
        ' The city columns are set here and again in the province handler; the zero-width DISTCODE
        ' column keeps the code as the value without showing it.
        With LookUpEditDi
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With

    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        Dim dsTemp As New DataSet
        ' The child queries also return the parent row, e.g. province 110000 yields both 110000
        ' and 110100 in the city list, so a code ending in 00 is a province or city, not a county.
        ' Convert.ToString turns an empty value into an empty string, and OrElse keeps Substring
        ' from running on it.
        If String.IsNullOrEmpty(Convert.ToString(LookUpEditXian.EditValue)) OrElse CType(LookUpEditXian.EditValue, String).Substring(4) = "00" Then
            MsgBox("请选择具体县名称！", vbOKOnly + vbInformation, "提示")
            SimpleButtonOK.Enabled = False
        Else
            Dim StrSql As String
            ' The name is read back from the national table because the insert needs it; Rows(0)
            ' expects the selected code to exist there.
            StrSql = "SELECT DISTNAME FROM ts_district_china WHERE distcode = '" & LookUpEditXian.EditValue & "'"
            Dim oDb As New dbClass
            dsTemp = oDb.getds(StrSql)
            ' Only the name and code are filled and the other three values are empty strings; with
            ' no column list, the values follow the table's column order.
            StrSql = "INSERT INTO ts_district VALUES ('','" & S2D(dsTemp.Tables(0).Rows(0).Item(0)) & "','" & S2D(CType(LookUpEditXian.EditValue, String)) & "','','')"
            Call gDataOperator.ExecuteSQL(StrSql)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    '根据行政区划码集合得到查询行政区划码的where 子句字符串
    Private Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim i As Integer
        Dim DistWhereStr As String
        Dim TempStr As String
        ' Worked cases: "110000" adds like '11__00', "110100" adds like '1101__', and "110101"
        ' adds like '110101___', which matches nine-character codes under it. Codes of any other
        ' length add nothing.
        For i = 1 To DistCodeCollection.Count
            TempStr = Convert.ToString(DistCodeCollection(i))
            If TempStr.Length = 6 Then
                If TempStr.Substring(2) = "0000" Then '本行政区划码是省或直辖市
                    DistWhereStr = DistWhereStr & " or distcode like '" & TempStr.Substring(0, 2) & "__00' "
                Else
                    If TempStr.Substring(4) = "00" Then  '本行政区划码为地市
                        DistWhereStr = DistWhereStr & " or distcode like '" & TempStr.Substring(0, 4) & "__' "
                    Else
                        DistWhereStr = DistWhereStr & " Or distcode like '" & TempStr & "___' "
                    End If
                End If
            Else
                If TempStr.Length = 9 Then
                    DistWhereStr = DistWhereStr & " Or distcode like '" & TempStr & "___' "
                End If
            End If
        Next
        ' Strips the leading " or" or " Or" (three characters) from the first term. With no
        ' code of length 6 or 9, a term that matches no row is used. "order by" is
        ' appended, so the result must end the SQL.
        If String.IsNullOrEmpty(DistWhereStr) Then DistWhereStr = " or 1 = 0 "
        DistWhereStr = "(" & DistWhereStr.Substring(3) & ") order by distcode"
        GetDistAndNextWhereClause = DistWhereStr
    End Function
    Private Sub LookUpEditSheng_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditSheng.EditValueChanged
        Dim StrSql As String
        Dim oDb As dbClass
        Dim dsTemp As New DataSet
        Dim DistCodeCollection As Collection
        DistCodeCollection = New Collection
        ' The Collection is 1-based, matching the loop from 1 in GetDistAndNextWhereClause; only
        ' one code is passed here.
        DistCodeCollection.Add(Me.LookUpEditSheng.EditValue)
        StrSql = "Select DISTNAME,DISTCODE From TS_DISTRICT_CHINA where " & GetDistAndNextWhereClause(DistCodeCollection)
        oDb = New dbClass
        dsTemp = oDb.getds(StrSql)
        LookUpEditDi.Properties.DataSource = dsTemp.Tables(0)
        LookUpEditDi.Properties.DisplayMember = "DISTNAME"
        LookUpEditDi.Properties.ValueMember = "DISTCODE"
        With LookUpEditDi
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With

        ' Clearing the county source on a province change keeps a county from the previous
        ' province from staying selectable, and OK is disabled again below.
        LookUpEditXian.Properties.DataSource = Nothing
        LookUpEditXian.Properties.DisplayMember = "DISTNAME"
        LookUpEditXian.Properties.ValueMember = "DISTCODE"
        With LookUpEditXian
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With
        SimpleButtonOK.Enabled = False
    End Sub

    Private Sub LookUpEditDi_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditDi.EditValueChanged
        Dim StrSql As String
        Dim oDb As dbClass
        Dim dsTemp As New DataSet
        Dim DistCodeCollection As Collection
        DistCodeCollection = New Collection
        ' For a city code such as 110100, this lists the 1101__ rows, including the city itself.
        DistCodeCollection.Add(Me.LookUpEditDi.EditValue)
        StrSql = "Select DISTNAME,DISTCODE From TS_DISTRICT_CHINA where " & GetDistAndNextWhereClause(DistCodeCollection)
        oDb = New dbClass
        dsTemp = oDb.getds(StrSql)
        LookUpEditXian.Properties.DataSource = dsTemp.Tables(0)
        LookUpEditXian.Properties.DisplayMember = "DISTNAME"
        LookUpEditXian.Properties.ValueMember = "DISTCODE"
        With LookUpEditXian
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With
        SimpleButtonOK.Enabled = False
    End Sub

    Private Sub LookUpEditXian_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditXian.EditValueChanged
        ' Any change enables OK, including a cleared value; the click handler does the real check.
        SimpleButtonOK.Enabled = True

    End Sub

    Private Sub SimpleButtonZDMC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonZDMC.Click
        Dim aFrm As New FormZhiShuDW
        Dim returnVal As Windows.Forms.DialogResult
        returnVal = aFrm.ShowDialog()
        ' If the other dialog confirms, this form also closes with OK so its caller sees the same
        ' result.
        If returnVal = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
        ' A form shown with ShowDialog is hidden, not disposed, on close, so it is disposed here.
        aFrm.Dispose()
    End Sub
End Class
