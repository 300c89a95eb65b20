''' <summary>
''' Builds a five-row area summary for one year: a total row plus one row for each LMQS group. Area
''' is split by BAOHUDJ into three columns and a total, and the same split is repeated for the
''' subset where ssfq is "01". GetEmptyDS and InitTable produce the zeroed, labelled table. FillData
''' picks the BHDJ filter from the shared gstrBHDJ4Stat, runs one grouped query, adds its sums into
''' that table, derives the total columns and divides every figure by 10000. BindDataSource shows
''' the result in the grid, while CreateTable forces the 国家级重点 filter for its call and then restores
''' the shared setting.
''' </summary>
Public Class UCGYLReport3
    Inherits UCGYLReportBase

    Private DataTMPSet As DataSet
    Private sSqlkind As String

    Public Sub New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化代码

    End Sub

    ''' <summary>
    ''' Column positions matter: CA is index 0, C0 is index 1, and C1..C8 are indices 2..9, which
    ''' InitTable and FillData address by number.
    ''' </summary>
    Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("CA", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("C0", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("C1", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C2", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C3", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C4", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C5", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C6", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C7", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C8", Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' Expects the five rows from GetEmptyDS. Setting the numeric cells to 0 replaces the DBNull
    ''' they hold from columns added after the rows, so later additions start from zero.
    ''' </summary>
    Sub InitTable(ByVal oDS As DataSet)
        Dim sCountyName As String
        sCountyName = GetCountyName()
        Dim i, j As Int32
        oDS.Tables(0).Rows(0).Item("CA") = sCountyName
        oDS.Tables(0).Rows(0).Item("C0") = "合计"
        oDS.Tables(0).Rows(1).Item("C0") = "国有"
        oDS.Tables(0).Rows(2).Item("C0") = "集体"
        oDS.Tables(0).Rows(3).Item("C0") = "个人"
        oDS.Tables(0).Rows(4).Item("C0") = "其他"

        For i = 1 To 4
            oDS.Tables(0).Rows(i).Item("CA") = sCountyName
        Next
        For i = 0 To 4
            For j = 2 To 9
                oDS.Tables(0).Rows(i).Item(j) = 0
            Next
        Next
    End Sub

    Public Overrides Function FillData(ByVal yearText As String) As DataSet

        ' Throws if yearText is not an integer; the parsed number, not the raw text, is what goes
        ' into the SQL.
        Dim Year As Int32 = Convert.ToInt32(yearText)
        Dim dtEmptyTable As DataSet = GetEmptyDS()
        InitTable(dtEmptyTable)
        ' Any value not listed, including an empty one, falls through to all five BHDJ codes.
        If gstrBHDJ4Stat = "国家级重点" Then
            sSqlkind = "'11','12'"
        ElseIf gstrBHDJ4Stat = "省级" Then
            sSqlkind = "'20'"
        ElseIf gstrBHDJ4Stat = "市级" Then
            sSqlkind = "'30'"
        ElseIf gstrBHDJ4Stat = "县级" Then
            sSqlkind = "'40'"
        ElseIf gstrBHDJ4Stat = "国家级重点纳入补偿" Then
            sSqlkind = "'11'"
        Else
            sSqlkind = "'11','12','20','30','40'"
        End If

        Dim strsql As String
        strsql = "SELECT sum(XBMJ) as MJ, LMQS,BAOHUDJ,ssfq " & _
         " FROM GYLXBMX where  NF =" & Year & " and BHDJ In(" & sSqlkind & ") "

        strsql &= " and STQW Not in ('520','8000','9000') and STQW <> '' and LZ NOT in('120','130','140') and DL <> '210'"
        strsql &= " GROUP BY LMQS, BAOHUDJ,ssfq " & _
                     " ORDER BY LMQS"

        Dim dsTmp As DataSet = gDataOperator.GetDS(strsql)
        Dim sCountyName As String
        sCountyName = GetCountyName()

        If dsTmp.Tables.Count > 0 Then
            Dim ibhdj As Int32
            Dim drTmp As DataRow
            Dim obj As Object
            Dim iBH As Int32
            For Each drTmp In dsTmp.Tables(0).Rows
                ' ibhdj is a column index: BAOHUDJ "1", "2" and "3" go to C2, C3 and C4 (indices
                ' 3..5). Any other value leaves 0, which keeps the row out of the totals.
                ibhdj = 0
                If Not drTmp("BAOHUDJ") Is DBNull.Value Then
                    obj = drTmp("BAOHUDJ")
                    If obj = "1" Then
                        ibhdj = 3
                    ElseIf obj = "2" Then
                        ibhdj = 4
                    ElseIf obj = "3" Then
                        ibhdj = 5
                    End If
                End If
                ' Row 0 holds the grand total. Ownership codes "1", "2", "3" and "9" map to rows
                ' 1..4. Any other code is counted in row 4 (其他).
                Select Case drTmp("LMQS")
                    Case "1"
                        iBH = 1
                    Case "2"
                        iBH = 2
                    Case "3"
                        iBH = 3
                    Case "9"
                        iBH = 4
                    Case Else
                        iBH = 4
                End Select
                ' The message appears once for each grouped row without a mapped BAOHUDJ, and that
                ' row's area is left out of every column.
                If ibhdj = 0 Then
                    MsgBox("存在保护等级为空的小班数据，这些小班的面积将不能被统计。")
                Else
                    ' For ssfq "01" the same area is also added four columns to the right, into
                    ' C6..C8 (indices 7..9). Example: MJ 25000 with LMQS "1", BAOHUDJ "2" and ssfq
                    ' "01" adds 25000 to rows 1 and 0 at indices 4 and 8.
                    If Not drTmp("ssfq") Is DBNull.Value AndAlso drTmp("ssfq") = "01" Then
                        dtEmptyTable.Tables(0).Rows(iBH).Item(ibhdj + 4) = _
                        Convert.ToDouble(dtEmptyTable.Tables(0).Rows(iBH).Item(ibhdj + 4)) + drTmp("MJ")
                    End If
                    dtEmptyTable.Tables(0).Rows(iBH).Item(ibhdj) = _
                    Convert.ToDouble(dtEmptyTable.Tables(0).Rows(iBH).Item(ibhdj)) + drTmp("MJ")

                    If Not drTmp("ssfq") Is DBNull.Value AndAlso drTmp("ssfq") = "01" Then
                        dtEmptyTable.Tables(0).Rows(0).Item(ibhdj + 4) = _
                        Convert.ToDouble(dtEmptyTable.Tables(0).Rows(0).Item(ibhdj + 4)) + drTmp("MJ")
                    End If
                    ' Row 0 receives every counted area, so it equals the sum of rows 1..4.
                    dtEmptyTable.Tables(0).Rows(0).Item(ibhdj) = _
                    Convert.ToDouble(dtEmptyTable.Tables(0).Rows(0).Item(ibhdj)) + drTmp("MJ")
                End If
            Next
            '计算2和合计
            Dim i, j As Int32
            ' C1 (index 2) becomes the sum of C2..C4, and C5 (index 6) the sum of C6..C8. Both
            ' start at 0 from InitTable. In the example, row 1 ends with C1 = 25000 and C5 =
            ' 25000.
            For i = 0 To dtEmptyTable.Tables(0).Rows.Count - 1
                For j = 3 To 5
                    dtEmptyTable.Tables(0).Rows(i).Item(2) = dtEmptyTable.Tables(0).Rows(i).Item(2) + dtEmptyTable.Tables(0).Rows(i).Item(j)
                Next
                For j = 7 To 9
                    dtEmptyTable.Tables(0).Rows(i).Item(6) = dtEmptyTable.Tables(0).Rows(i).Item(6) + dtEmptyTable.Tables(0).Rows(i).Item(j)
                Next
            Next
        End If

        Dim drTmp1 As DataRow
        Dim j1 As Int32
        ' Runs even when the query returned no table, which leaves the zeros unchanged. In the
        ' example, 25000 becomes 2.5.
        For Each drTmp1 In dtEmptyTable.Tables(0).Rows
            For j1 = 2 To 9
                drTmp1.Item(j1) = drTmp1.Item(j1) / 10000
            Next
        Next

        Return dtEmptyTable

    End Function

    ''' <summary>
    ''' Rows are added before any columns exist, so every cell starts as DBNull until InitTable
    ''' fills it.
    ''' </summary>
    Private Function GetEmptyDS() As DataSet
        Dim dsTmp As New DataSet
        Dim dt As DataTable
        dt = dsTmp.Tables.Add("T1")
        Dim i As Int32
        For i = 0 To 4
            dt.Rows.Add(dsTmp.Tables(0).NewRow)
        Next

        AddColumn(dsTmp)
        Return dsTmp
    End Function

    Sub BindDataSource()
        Dim oDS As DataSet
        ' Uses whatever gstrBHDJ4Stat currently holds, unlike CreateTable.
        oDS = FillData(GetConfigYear())

        GridControl1.DataSource = oDS.Tables(0).DefaultView
    End Sub

    Public Sub CreateTable()
        ' The shared filter is saved and overridden so that FillData selects BHDJ '11' and '12'.
        ' It is set back after CreateDataTable.
        Dim sBHDJ As String = gstrBHDJ4Stat
        gstrBHDJ4Stat = "国家级重点"
        DataTMPSet = FillData(GetConfigYear())
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If
        CreateDataTable("UCGYLReport3", DataTMPSet)
        gstrBHDJ4Stat = sBHDJ
    End Sub
End Class
