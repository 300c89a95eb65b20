''' <summary>
''' Builds a one-row yearly summary from BHGLQK rows and then shows it in a grid or saves it to a
''' table. FillData totals areas by the first digit of ZH and by change reason BGYY, and sums AJCS.
''' It adds a BZZMJ total from GYLXBMX, then keeps only row 0 to hold every total. BindDataSource
''' puts that row in GridControl1, while CreateTable stores it in the DataTMPSet field, empties the
''' UCGYLReportProtectManage table and hands the data to CreateDataTable. When gstrYear4Stat is
''' "LastYear", the year drops by one and a previous-year mdb file under ..\data must exist, or
''' FillData returns Nothing.
''' </summary>
Public Class UCGYLReportProtectManage
    Inherits UCGYLReportBase

    Private DataTMPSet As DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds the eight total columns to the first table; it must run before InitData, which writes
    ''' to them.
    ''' </summary>
    Sub AddColumns(ByVal oDS As DataSet)

        oDS.Tables(0).Columns.Add("BZZMJ_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("AJCS_Column", Type.GetType("System.Int32"))
        oDS.Tables(0).Columns.Add("BGZY_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BGWFZY_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BGUPDATE_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BGOTHER_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("SLHZ_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("HC_Column", Type.GetType("System.Double"))
    End Sub 'AddColumns
    Sub InitData(ByVal oDS As DataSet, ByVal i As Integer)

        oDS.Tables(0).Rows(i).Item("BZZMJ_Column") = 0
        oDS.Tables(0).Rows(i).Item("AJCS_Column") = 0
        oDS.Tables(0).Rows(i).Item("BGZY_Column") = 0
        oDS.Tables(0).Rows(i).Item("BGWFZY_Column") = 0
        oDS.Tables(0).Rows(i).Item("BGUPDATE_Column") = 0
        oDS.Tables(0).Rows(i).Item("BGOTHER_Column") = 0
        oDS.Tables(0).Rows(i).Item("SLHZ_Column") = 0
        oDS.Tables(0).Rows(i).Item("HC_Column") = 0
    End Sub 'InitData


    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        ' Convert.ToInt32 throws on non-numeric text; in "LastYear" mode the year N becomes N-1
        ' for the NF filter.
        Dim pyInt As Integer = Convert.ToInt32(yearText)
        If gstrYear4Stat = "LastYear" Then pyInt = pyInt - 1

        Dim sqlpart As String = "SELECT DWMC, AJCS, ZHMJ, BGMJ,ZH, BGYY FROM BHGLQK where NF=" & pyInt.ToString
        Dim DataTMPSet As DataSet
        If gstrYear4Stat = "LastYear" Then
            ' The file name uses the configured year minus one, not yearText.
            If (System.IO.File.Exists("..\data\GYL" & CInt(modBase.GetConfigYear()) - 1 & ".mdb")) Then
                Dim data As dbClass = New dbClass
                DataTMPSet = data.getdslastyear(sqlpart)
            Else
                Return Nothing
            End If
        Else
            DataTMPSet = gDataOperator.GetDS(sqlpart)
        End If
        ' An empty result is returned as is, without the added columns.
        If DataTMPSet.Tables(0).Rows.Count = 0 Then Return DataTMPSet
        AddColumns(DataTMPSet)
        'here to stat data
        InitData(DataTMPSet, 0)
        DataTMPSet.Tables(0).Columns.Add("DWMC_Column", Type.GetType("System.String"))
        Dim i As Integer
        Dim strdwdm As String
        Dim dblzhmj, dblzhblmj, dblbgzymj, dblbgyymj, dblbgupdatemj, dblbgothermj As Double
        Dim dblajcs As Double
        Dim strbgyy As String
        For i = 0 To DataTMPSet.Tables(0).Rows.Count - 1
            strdwdm = CStr(DataTMPSet.Tables(0).Rows(i).Item("DWMC"))
            ' Row 0 is overwritten on every pass, so it ends up with the name converted from the
            ' last row's DWMC.
            DataTMPSet.Tables(0).Rows.Item(0).Item("DWMC_Column") = modBase.FromDistcode2Name(strdwdm)
            ' The ZH <> "" test keeps Substring(0, 1) from throwing on an empty string.
            If Not DataTMPSet.Tables(0).Rows(i).IsNull("ZH") AndAlso CStr(DataTMPSet.Tables(0).Rows(i).Item("ZH")) <> "" AndAlso Not DataTMPSet.Tables(0).Rows(i).IsNull("ZHMJ") Then
                Dim ZH As String = CStr(DataTMPSet.Tables(0).Rows(i).Item("ZH"))
                Dim zb As String = ZH.Substring(0, 1)
                ' For example, rows with ZH "1…" ZHMJ 5 and "2…" ZHMJ 3 give HC_Column 5 and
                ' SLHZ_Column 3.
                Select Case zb
                    Case "1" '中央
                        dblzhmj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("ZHMJ")))
                    Case "2" '国家级
                        dblzhblmj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("ZHMJ")))
                    Case "3" '省级
                End Select
            End If

            If Not DataTMPSet.Tables(0).Rows(i).IsNull("BGYY") AndAlso Not DataTMPSet.Tables(0).Rows(i).IsNull("BGMJ") Then
                strbgyy = CStr(DataTMPSet.Tables(0).Rows(i).Item("BGYY"))
                ' Reason "10" goes to BGZY_Column, "11" to BGWFZY_Column, "22" to BGUPDATE_Column,
                ' and "20"/"21"/"23" to BGOTHER_Column. Other codes are not counted.
                Select Case strbgyy
                    Case "10"
                        dblbgyymj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("BGMJ")))
                    Case "11"
                        dblbgzymj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("BGMJ")))
                    Case "22"
                        dblbgupdatemj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("BGMJ")))
                    Case "20", "21", "23"
                        dblbgothermj += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("BGMJ")))
                End Select

            End If

            If Not DataTMPSet.Tables(0).Rows(i).IsNull("AJCS") Then
                dblajcs += Convert.ToDouble(CDec(DataTMPSet.Tables(0).Rows(i).Item("AJCS")))
            End If
        Next
        ' Deleting from the end keeps the lower indices valid; only row 0 is kept to hold the
        ' totals.
        For i = DataTMPSet.Tables(0).Rows.Count - 1 To 1 Step -1
            DataTMPSet.Tables(0).Rows(i).Delete()
        Next
        Dim BZZds As DataSet = New DataSet
        Dim dblbzzzl As Double
        Dim data2 As dbClass = New dbClass
        ' This sum has no year filter, so it covers every GYLXBMX row with BHDJ '11' in the chosen
        ' database.
        Dim strsqlbzz As String = "select sum(XBMJ) as BZZMJ from GYLXBMX where BHDJ='11'"

        If gstrYear4Stat = "LastYear" Then
            BZZds = data2.getdslastyear(strsqlbzz)
        Else
            BZZds = data2.getds(strsqlbzz)
        End If
        ' SUM over no matching rows gives DBNull, which leaves the total at 0.
        If Not (BZZds.Tables(0).Rows(0).Item("BZZMJ") Is DBNull.Value) Then
            dblbzzzl = CDbl(BZZds.Tables(0).Rows(0).Item("BZZMJ"))
        End If
        ' AcceptChanges removes the rows marked deleted, so the table has exactly one row.
        DataTMPSet.Tables(0).AcceptChanges()
        DataTMPSet.Tables(0).Rows(0).Item("HC_Column") = dblzhmj
        DataTMPSet.Tables(0).Rows(0).Item("SLHZ_Column") = dblzhblmj
        DataTMPSet.Tables(0).Rows(0).Item("BGZY_Column") = dblbgyymj
        DataTMPSet.Tables(0).Rows(0).Item("BGWFZY_Column") = dblbgzymj
        DataTMPSet.Tables(0).Rows(0).Item("BGUPDATE_Column") = dblbgupdatemj
        DataTMPSet.Tables(0).Rows(0).Item("BGOTHER_Column") = dblbgothermj
        DataTMPSet.Tables(0).Rows(0).Item("AJCS_Column") = dblajcs
        DataTMPSet.Tables(0).Rows(0).Item("BZZMJ_Column") = dblbzzzl

        Return DataTMPSet

    End Function

    Public Sub BindDataSource()
        Dim DataTMPSet As DataSet
        ' A Nothing result (missing previous-year file) clears the grid instead of throwing.
        DataTMPSet = FillData(modBase.GetConfigYear())
        If DataTMPSet Is Nothing Then
            Me.GridControl1.DataSource = Nothing
        Else
            Me.GridControl1.DataSource = DataTMPSet.Tables(0).DefaultView
        End If
    End Sub
    Public Sub CreateTable()
        Me.DataTMPSet = FillData(modBase.GetConfigYear())

        ' The delete runs before the null checks, so the stored table is emptied even when no new
        ' data follows.
        Dim sqldelete As String = "delete * from UCGYLReportProtectManage"
        Dim data As dbClass = New dbClass
        data.exeole(sqldelete)

        If DataTMPSet Is Nothing Then
            Exit Sub
        Else
            If DataTMPSet.Tables.Count = 0 Then Exit Sub
        End If
        CreateDataTable("UCGYLReportProtectManage", DataTMPSet)

    End Sub


End Class
