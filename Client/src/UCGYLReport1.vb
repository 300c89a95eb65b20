Public Class UCGYLReport1
    ''' <summary>
    ''' Holds the result of the last CreateTable call, which is filled with the "国家级重点" selection
    ''' and then handed to CreateDataTable.
    ''' </summary>
    Dim DataTMPSet As DataSet
    ''' <summary>
    ''' Quoted, comma-separated BHDJ list placed inside the IN clause of both queries. FillData
    ''' rebuilds it from gstrBHDJ4Stat on every call.
    ''' </summary>
    Dim sSqlkind As String

    ''' <summary>
    ''' Expects table 0 to already hold at least five rows, as GetEmptyDS arranges, or the Rows(k)
    ''' lookups below throw. C0 is the text label and C1–C14 are numeric cells, so column ordinal n
    ''' is the same as "Cn".
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("C0", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("C1", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C2", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C3", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C4", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C5", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C6", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C7", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C8", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C9", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C10", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C11", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C12", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C13", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C14", Type.GetType("System.Double"))
        ' Row 0 is the totals row that FillData accumulates into. Rows 1–4 receive the LMQS values
        ' "1", "2", "3" and "9" in that order.
        oDS.Tables(0).Rows(0).Item("C0") = "总计"
        oDS.Tables(0).Rows(1).Item("C0") = "国有"
        oDS.Tables(0).Rows(2).Item("C0") = "集体"
        oDS.Tables(0).Rows(3).Item("C0") = "个人"
        oDS.Tables(0).Rows(4).Item("C0") = "其他"

        Dim k As Integer
        For k = 0 To 4
            oDS.Tables(0).Rows(k).Item("C1") = 0
            oDS.Tables(0).Rows(k).Item("C2") = 0
            oDS.Tables(0).Rows(k).Item("C3") = 0
            oDS.Tables(0).Rows(k).Item("C4") = 0
            oDS.Tables(0).Rows(k).Item("C5") = 0
            oDS.Tables(0).Rows(k).Item("C6") = 0
            oDS.Tables(0).Rows(k).Item("C7") = 0
            oDS.Tables(0).Rows(k).Item("C8") = 0
            oDS.Tables(0).Rows(k).Item("C9") = 0
            oDS.Tables(0).Rows(k).Item("C10") = 0
            oDS.Tables(0).Rows(k).Item("C11") = 0
            oDS.Tables(0).Rows(k).Item("C12") = 0
            oDS.Tables(0).Rows(k).Item("C13") = 0
            oDS.Tables(0).Rows(k).Item("C14") = 0
        Next
    End Sub

    ''' <summary>
    ''' The year text must be numeric, or Convert.ToInt32 throws before any query runs. An empty
    ''' result set leaves every cell at 0.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim year As Integer = Convert.ToInt32(yearText)

        Dim nODS As DataSet = GetEmptyDS()
        ' An unmatched gstrBHDJ4Stat value falls through to the last Else, which selects all five
        ' BHDJ codes.
        If gstrBHDJ4Stat = "国家级重点" Then
            sSqlkind = "'11','12'"
        Else
            If gstrBHDJ4Stat = "省级" Then
                sSqlkind = "'20'"
            Else
                If gstrBHDJ4Stat = "市级" Then
                    sSqlkind = "'30'"
                Else
                    If gstrBHDJ4Stat = "县级" Then
                        sSqlkind = "'40'"
                    Else
                        If gstrBHDJ4Stat = "国家级重点纳入补偿" Then
                            sSqlkind = "'11'"
                        Else
                            sSqlkind = "'11','12','20','30','40'"
                        End If
                    End If
                End If
            End If
        End If
        Dim sSql As String
        ' Both queries share the same filters, and the second adds SSFQ = '01'. Their results
        ' therefore fill two parallel column blocks: C1–C7 for all rows and C8–C14 for the SSFQ
        ' subset.
        sSql = "SELECT sum(XBMJ) as MJ, LMQS, DL  FROM GYLXBMX where NF =" & year & " and BHDJ In(" & sSqlkind & ") "
        sSql = sSql & " and STQW Not in ('520','8000','9000') and STQW <> ''  and LZ NOT in('120','130','140') and DL <> '210'"
        sSql = sSql & " GROUP BY LMQS, DL ORDER BY LMQS, DL"
        Dim DatasetFF As DataSet = gDataOperator.GetDS(sSql)
        sSql = "SELECT sum(XBMJ) as MJ, LMQS, DL  FROM GYLXBMX where NF =" & year & " and BHDJ In(" & sSqlkind & ") "
        sSql = sSql & " and STQW Not in ('520','8000','9000') and STQW <> '' and LZ NOT in('120','130','140') and DL <> '210' and SSFQ = '01'"
        sSql = sSql & " GROUP BY LMQS, DL ORDER BY LMQS, DL"
        Dim DatasetFG As DataSet = gDataOperator.GetDS(sSql)

        Dim DR As DataRow
        Dim i As Integer
        If DatasetFF.Tables.Count > 0 Then
            For Each DR In DatasetFF.Tables(0).Rows
                Dim iCol As Integer
                Dim iRow As Integer
                ' Any LMQS or DL value not listed in these cases is skipped, so its area appears
                ' in no cell, not even the totals.
                Select Case DR.Item("LMQS")
                    Case "1"
                        iRow = 1
                    Case "2"
                        iRow = 2
                    Case "3"
                        iRow = 3
                    Case "9"
                        iRow = 4
                    Case Else
                        Continue For
                End Select
                Select Case DR.Item("DL")
                    Case "110"
                        iCol = 2
                    Case "120"
                        iCol = 3
                    Case "131", "132"
                        iCol = 4
                    Case "140"
                        iCol = 5
                    Case "161", "162", "163", "171", "172", "174", "180"
                        iCol = 6
                    Case "150"
                        iCol = 7
                    Case Else
                        Continue For
                End Select
                ' For example, a grouped row with LMQS "2", DL "131" and MJ 500 adds 500 to
                ' Rows(2).C4, to the row total Rows(2).C1 and to the column total Rows(0).C4. DL
                ' "132" lands in the same cell, so the two codes merge.
                nODS.Tables(0).Rows(iRow).Item(iCol) = Convert.ToDouble(nODS.Tables(0).Rows(iRow).Item(iCol)) + DR.Item("MJ")
                nODS.Tables(0).Rows(iRow).Item(1) = Convert.ToDouble(nODS.Tables(0).Rows(iRow).Item(1)) + DR.Item("MJ")
                nODS.Tables(0).Rows(0).Item(iCol) = Convert.ToDouble(nODS.Tables(0).Rows(0).Item(iCol)) + DR.Item("MJ")
            Next
            ' The grand total is taken from the four row totals only after the loop, because the
            ' loop never writes Rows(0).Item(1).
            nODS.Tables(0).Rows(0).Item(1) = nODS.Tables(0).Rows(1).Item(1) + nODS.Tables(0).Rows(2).Item(1) + nODS.Tables(0).Rows(3).Item(1) + nODS.Tables(0).Rows(4).Item(1)
        End If

        If DatasetFG.Tables.Count > 0 Then
            For Each DR In DatasetFG.Tables(0).Rows
                Dim iCol As Integer
                Dim iRow As Integer
                Select Case DR.Item("LMQS")
                    Case "1"
                        iRow = 1
                    Case "2"
                        iRow = 2
                    Case "3"
                        iRow = 3
                    Case "9"
                        iRow = 4
                    Case Else
                        Continue For
                End Select
                ' Column indices here are the first block's indices shifted by 7, so each subset
                ' cell sits seven columns to the right of its full-set cell.
                Select Case DR.Item("DL")
                    Case "110"
                        iCol = 9
                    Case "120"
                        iCol = 10
                    Case "131", "132"
                        iCol = 11
                    Case "140"
                        iCol = 12
                    Case "161", "162", "163", "171", "172", "174", "180"
                        iCol = 13
                    Case "150"
                        iCol = 14
                    Case Else
                        Continue For
                End Select
                nODS.Tables(0).Rows(iRow).Item(iCol) = Convert.ToDouble(nODS.Tables(0).Rows(iRow).Item(iCol)) + DR.Item("MJ")
                nODS.Tables(0).Rows(iRow).Item(8) = Convert.ToDouble(nODS.Tables(0).Rows(iRow).Item(8)) + DR.Item("MJ")
                nODS.Tables(0).Rows(0).Item(iCol) = Convert.ToDouble(nODS.Tables(0).Rows(0).Item(iCol)) + DR.Item("MJ")
            Next
            ' Rows(0).C8 is the grand total of the subset block, built the same way as Rows(0).C1.
            nODS.Tables(0).Rows(0).Item(8) = nODS.Tables(0).Rows(1).Item(8) + nODS.Tables(0).Rows(2).Item(8) + nODS.Tables(0).Rows(3).Item(8) + nODS.Tables(0).Rows(4).Item(8)
        End If
        ' Every row, including the totals row, is divided by 10000 after all additions are done.
        ' C0 is excluded because it holds text. With the example above, 500 becomes 0.05.
        For Each DR In nODS.Tables(0).Rows
            For i = 1 To 14
                DR(i) = DR(i) / 10000
            Next
        Next
        Return nODS
    End Function
    ''' <summary>
    ''' Rows are added before columns exist, and AddColumn then adds the columns to those five rows.
    ''' AddColumn depends on this order.
    ''' </summary>
    Private Function GetEmptyDS() As DataSet
        Dim DS As DataSet = New DataSet()
        Dim A1 As DataTable = DS.Tables.Add("T1")
        For k As Integer = 0 To 4
            A1.Rows.Add(DS.Tables(0).NewRow)
        Next
        AddColumn(DS)
        Return DS
    End Function
    Public Sub BindDataSource()
        Dim oDS As DataSet
        ' Binds the DefaultView of the single table that FillData returns. GetConfigYear supplies
        ' the year text.
        oDS = FillData(GetConfigYear)
        Me.GridControl1.DataSource = oDS.Tables(0).DefaultView
    End Sub
    ''' <summary>
    ''' Temporarily overrides the shared gstrBHDJ4Stat so that FillData uses the '11','12'
    ''' selection. The saved value is written back once CreateDataTable returns, so later
    ''' BindDataSource calls see the user's own selection.
    ''' </summary>
    Public Sub CreateTable()
        Dim kind As String = gstrBHDJ4Stat
        gstrBHDJ4Stat = "国家级重点"
        DataTMPSet = FillData(GetConfigYear)
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If
        CreateDataTable("UCGYLReport1", DataTMPSet)
        gstrBHDJ4Stat = kind
    End Sub
End Class
