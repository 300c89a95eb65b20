' Builds a fixed 15-row fund payout report that sets current-year figures, filtered by ywc='jh',
' beside last-year figures, filtered by ywc='wc', in three project categories of up to four
' sub-items each. FillData lays out the grid: GetData creates the empty rows, the XMLB table
' supplies the header and sub-item names, and InitData zeroes the numeric cells of each named
' sub-item row. GetDetailData then runs once per year and overwrites those cells with grouped sums
' from GGGLZCXM. BindDataSource shows the result in the grid, and CreateTable writes it to the
' UCGYLReportFundPayout table.
Imports System.IO
Imports CTI.DataOperator
Imports System.Data.OleDb
Imports Client.BusinessService.DataTmpService
Public Class UCGYLReportFundPayout
    Inherits UCGYLReportBase

    ''' <summary>
    ''' Adds the name column plus a count and an amount column for each year; GetDetailData builds
    ''' the year columns' names by prefixing "year" or "Lastyear", so renaming them here breaks
    ''' those writes.
    ''' </summary>
    Public Sub AddColumns(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("ProjectName_Column", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("LastyearNumber_Column", Type.GetType("System.Int32"))
        oDS.Tables(0).Columns.Add("LastyearCapital_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("yearNumber_Column", Type.GetType("System.Int32"))
        oDS.Tables(0).Columns.Add("yearCapital_Column", Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' Rows are added before any column exists, so after AddColumns every cell starts as DBNull.
    ''' The 15 rows are fixed slots: 0, 5 and 10 are category headers, and 1 to 4, 6 to 9 and 11 to
    ''' 14 hold sub-items.
    ''' </summary>
    Private Function GetData() As DataSet
        Dim ODS As New DataSet
        Dim otable As DataTable
        otable = ODS.Tables.Add("Projects")

        Dim i As Integer

        For i = 0 To 14
            otable.Rows.Add(ODS.Tables(0).NewRow)
        Next
        AddColumns(ODS)
        Return ODS
    End Function

    ''' <summary>
    ''' Zeroes the four numeric cells of row i so that a sub-item with no matching data shows 0
    ''' rather than a blank; header rows never pass through here and keep DBNull.
    ''' </summary>
    Private Sub InitData(ByVal oDS As DataSet, ByVal i As Integer)
        oDS.Tables(0).Rows.Item(i).Item("LastyearNumber_Column") = 0
        oDS.Tables(0).Rows.Item(i).Item("LastyearCapital_Column") = 0
        oDS.Tables(0).Rows.Item(i).Item("yearNumber_Column") = 0
        oDS.Tables(0).Rows.Item(i).Item("yearCapital_Column") = 0
    End Sub
    ''' <summary>
    ''' Writes grouped sums into the rows of oDS for one year. yearstring picks both the query and
    ''' the target columns: exactly "year" under a case-sensitive comparison selects the current
    ''' year, and any other value is treated as last year.
    ''' </summary>
    Public Sub GetDetailData(ByVal oDS As DataSet, ByVal yearstring As String)
        Dim sDataMember As String
        Dim sql As String
        Dim odataset As DataSet


        Dim xmlb As String
        Dim gcdm As String
        Dim sl As Integer
        Dim zjys As Double
        Dim i As Integer
        If StrComp(yearstring, "year") = 0 Then
            sql = " ywc='jh'"
            sDataMember = " sum(zjys) as zjys_Sum"
        Else
            ' Overwritten so that the column names built below resolve to LastyearNumber_Column
            ' and LastyearCapital_Column.
            yearstring = "Lastyear"
            sql = " ywc='wc'"
            sDataMember = " sum(sjzc) as zjys_Sum"
        End If
        Dim j As Integer
        ' An empty gstrGLJB4Stat means no gljb filter; otherwise its single quotes are doubled
        ' before it is embedded in the SQL literal.
        If StrComp(gstrGLJB4Stat, "") = 0 Then
            sDataMember = "SELECT XMLB, GCDM, SUM(sl) as sl_Sum, " & sDataMember & " FROM GGGLZCXM WHERE " & sql
        Else
            sDataMember = "SELECT XMLB, GCDM, SUM(sl) as sl_Sum, " & sDataMember & " FROM GGGLZCXM WHERE gljb='" & _
                          Replace(gstrGLJB4Stat, "'", "''") & "' and " & sql
        End If
        ' Each result row is one XMLB and GCDM pair, so each report row gets at most one write per
        ' call.
        sDataMember = sDataMember & " GROUP BY XMLB, GCDM ORDER BY XMLB, GCDM"
        If StrComp(yearstring, "Lastyear") = 0 Then
            ' 上年度未加乡统计完成表时不报错
            If Not File.Exists("..\data\GYL" & CStr(CInt(GetConfigYear()) - 1) & ".mdb") Then
                ' oDS is passed ByVal, so this clears only the local reference; the caller's rows
                ' stay as they were, and the last-year cells keep the zeros from InitData.
                oDS = Nothing
                Exit Sub
            End If
            Dim ob As New dbClass
            odataset = ob.getdslastyear(sDataMember)

        Else
            odataset = gDataOperator.GetDS(sDataMember)
        End If

        For i = 0 To odataset.Tables(0).Rows.Count - 1
            xmlb = CStr(odataset.Tables(0).Rows.Item(i).Item("XMLB"))
            gcdm = CStr(odataset.Tables(0).Rows.Item(i).Item("GCDM"))
            sl = 0
            If Not IsDBNull(odataset.Tables(0).Rows.Item(i).Item("sl_Sum")) Then sl = CInt(odataset.Tables(0).Rows.Item(i).Item("sl_Sum"))
            ' A group whose values are all null sums to DBNull, which is taken as zero.
            ' Amounts pass through Decimal before being stored in the Double column.
            zjys = 0
            If Not IsDBNull(odataset.Tables(0).Rows.Item(i).Item("zjys_Sum")) Then zjys = CDbl(CDec(odataset.Tables(0).Rows.Item(i).Item("zjys_Sum")))
            ' Category picks the block and GCDM the offset within it: XMLB "2" with GCDM "03"
            ' lands in row 8, the block start of 6 plus 2. Values are placed by code, not by the
            ' position FillData used for the names, so a name and its numbers share a row only
            ' when a category's codes run 01 to 04 in order.
            Select Case xmlb
                Case "1"
                    Select Case gcdm
                        Case "01"
                            j = 1
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "02"
                            j = 2
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "03"
                            j = 3
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "04"
                            j = 4
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                    End Select
                Case "2"
                    Select Case gcdm
                        Case "01"
                            j = 6
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "02"
                            j = 7
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "03"
                            j = 8
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "04"
                            j = 9
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                    End Select
                Case "3"
                    Select Case gcdm
                        Case "01"
                            j = 11
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "02"
                            j = 12
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "03"
                            j = 13
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                        Case "04"
                            j = 14
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Number_Column") = sl
                            oDS.Tables(0).Rows.Item(j).Item(yearstring & "Capital_Column") = zjys
                    End Select
                ' Categories other than 1, 2 and 3 are ignored, as are GCDM codes outside 01 to 04
                ' in the blocks above.
                Case Else

            End Select

        Next
    End Sub
    Public Overrides Function FillData(ByVal yearText As String) As System.Data.DataSet
        Dim odataset As System.Data.DataSet
        Dim oTable As System.Data.DataTable

        Dim i As Integer
        Dim j As Integer
        Dim oDS As DataSet
        Dim sDataMember As String
        Dim sDS As DataSet
        Dim sTB As DataTable
        Dim iTB As Integer
        Dim j1 As Integer
        j1 = 0
        oDS = GetData()
        ' XMID values 1, 2 and 3 map to header rows 0, 5 and 10 with the prefixes 一., 二. and 三.;
        ' any other XMID is skipped.
        sDataMember = "SELECT distinct XMLB as xiangmu,XMID From XMLB ORDER BY XMID ASC"
        odataset = gDataOperator.GetDS(sDataMember)
        For i = 0 To odataset.Tables(0).Rows.Count - 1
            Select Case CStr(odataset.Tables(0).Rows(i).Item(1))
                Case "1"
                    oDS.Tables(0).Rows(0).Item("ProjectName_Column") = "一." & CStr(odataset.Tables(0).Rows(i).Item(0))
                    Dim sDataMember1 As Object
                    ' Sub-item names are read in GCDM order and written to consecutive rows after
                    ' the header, and InitData zeroes each one; only named rows get zeros, so
                    ' unused slots keep DBNull.
                    sDataMember1 = "select GCMC,GCDM From XMLB where XMID ='" & Replace(CStr(odataset.Tables(0).Rows(i).Item(1)), "'", "''") & "' ORDER BY GCDM ASC"
                    sDS = gDataOperator.GetDS(sDataMember1)

                    j = 1
                    ' Each block has room for four sub-items before the next header slot.
                    For j1 = 0 To sDS.Tables(0).Rows.Count - 1
                        oDS.Tables(0).Rows(j).Item("ProjectName_Column") = CStr(sDS.Tables(0).Rows(j1).Item(0))
                        InitData(oDS, j)
                        j = j + 1
                    Next
                Case "2"
                    oDS.Tables(0).Rows(5).Item("ProjectName_Column") = "二." & CStr(odataset.Tables(0).Rows(i).Item(0))
                    Dim sDataMember2 As Object
                    sDataMember2 = "select GCMC,GCDM From XMLB where XMID ='" & Replace(CStr(odataset.Tables(0).Rows(i).Item(1)), "'", "''") & "' ORDER BY GCDM ASC"
                    sDS = gDataOperator.GetDS(sDataMember2)

                    j = 6
                    For j1 = 0 To sDS.Tables(0).Rows.Count - 1
                        oDS.Tables(0).Rows(j).Item("ProjectName_Column") = CStr(sDS.Tables(0).Rows(j1).Item(0))
                        InitData(oDS, j)
                        j = j + 1
                    Next
                Case "3"
                    oDS.Tables(0).Rows(10).Item("ProjectName_Column") = "三." & CStr(odataset.Tables(0).Rows(i).Item(0))
                    Dim sDataMember3 As Object
                    sDataMember3 = "select GCMC,GCDM From XMLB where XMID ='" & Replace(CStr(odataset.Tables(0).Rows(i).Item(1)), "'", "''") & "' ORDER BY GCDM ASC"
                    sDS = gDataOperator.GetDS(sDataMember3)

                    j = 11
                    For j1 = 0 To sDS.Tables(0).Rows.Count - 1
                        oDS.Tables(0).Rows(j).Item("ProjectName_Column") = CStr(sDS.Tables(0).Rows(j1).Item(0))
                        InitData(oDS, j)
                        j = j + 1
                    Next
            End Select
        Next

        Dim y As Integer
        y = Convert.ToInt32(yearText)
        ' InitData has already run for the named rows, so these calls replace zeros only where
        ' data exists; the two calls write separate columns, so their order does not change the
        ' result.
        GetDetailData(oDS, "year")
        GetDetailData(oDS, "Lastyear")


        Return oDS

    End Function

    ''' <summary>
    ''' Builds the report for the configured year and binds the table's default view to
    ''' GridControl1.
    ''' </summary>
    Public Sub BindDataSource()

        Dim ods As DataSet = FillData(GetConfigYear())

        GridControl1.DataSource = ods.Tables(0).DefaultView
    End Sub

    ''' <summary>
    ''' Returns a copy without the three header rows. When the rows are still in Added state, as
    ''' FillData leaves them, Delete removes each row at once and later indices shift: deleting 0
    ''' moves original row 5 to index 4, and deleting that row moves original row 10 to index 8.
    ''' </summary>
    Private Function GetDataSet(ByVal ods As DataSet) As DataSet
        Dim dsTemp As DataSet
        dsTemp = ods.Copy()
        dsTemp.Tables(0).Rows(0).Delete()
        dsTemp.Tables(0).Rows(4).Delete()
        dsTemp.Tables(0).Rows(8).Delete()
        Return dsTemp
    End Function

    ''' <summary>
    ''' Holds the report most recently built by CreateTable.
    ''' </summary>
    Private DataTMPSet As DataSet
    Public Sub CreateTable()
        DataTMPSet = FillData(GetConfigYear())
        Dim ob As New dbClass
        ' The stored table is emptied before the checks below, so it stays empty whenever no data
        ' set is written.
        Dim osql As String = "delete * from UCGYLReportFundPayout"
        ob.exeole(osql)

        If DataTMPSet Is Nothing Then Exit Sub
        If DataTMPSet.Tables.Count = 0 Then Exit Sub

        ' CreateDataTable receives the full 15-row set, header rows included.
        CreateDataTable("UCGYLReportFundPayout", DataTMPSet)
    End Sub
End Class
