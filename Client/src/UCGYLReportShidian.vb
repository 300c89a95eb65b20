' Builds and shows a 32-row area report for one year. The rows form four blocks of eight (总计, 国有,
' 集体, 其他), and each block is a 合计 row followed by seven land-class rows. FillData loads a template
' of land-class names through GetData and AddColumn. It then reads XBMJ sums grouped by TDQS, DL
' and LZ, and routes each group through GetDataDetail and GetLZData into the matching row and
' column. Only records with SFSDMJ = '是' and the given NF are counted. The 合计 rows are computed
' last by TJ_sub, because they sum the detail rows, and the table is then bound to GridControl1.
Partial Public Class UCGYLReportShidian

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求此调用。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds the report columns to table 0 and labels its first 32 rows. The table must already hold
    ''' at least 32 rows, or Rows(i - 1) throws. Rows past index 31 get no labels.
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("HY_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GS_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BC_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("HA_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BHQ_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GF_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("OTHER_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("Area_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("Percent_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("QS_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("DL_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("columnID", System.Type.GetType("System.String"))
        ' columnID numbers the rows 1 to 32 and is stored as a string.
        For i As Integer = 1 To 32
            oDS.Tables(0).Rows(i - 1)("columnID") = i
        Next
        ' Rows 0–7 get 总计, rows 8–15 get 国有, rows 16–23 get 集体 and rows 24–31 get 其他.
        For i As Integer = 1 To 32
            If i < 9 Then
                oDS.Tables(0).Rows(i - 1)("QS_Column") = "总计"
            ElseIf i < 17 Then
                oDS.Tables(0).Rows(i - 1)("QS_Column") = "国有"
            ElseIf i < 25 Then
                oDS.Tables(0).Rows(i - 1)("QS_Column") = "集体"
            Else
                oDS.Tables(0).Rows(i - 1)("QS_Column") = "其他"
            End If
        Next
        ' The first row of each block is labelled 合计, and the other seven copy a codename. For
        ' block k (0–3) and class r (1–7), the source index is 7k + r − 1. For example, i = 10
        ' (row 9, the first 国有 class) reads Rows(7), the first row of the second copy. This lines
        ' up only when each copy from GetData holds exactly seven rows.
        For i As Integer = 1 To 32
            Select Case (i)
                Case 1, 9, 17, 25
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "合计"
                Case Else
                    If i < 9 Then
                        oDS.Tables(0).Rows(i - 1)("DL_Column") = oDS.Tables(0).Rows(i - 2)("codename")
                    Else
                        If i < 17 Then
                            oDS.Tables(0).Rows(i - 1)("DL_Column") = oDS.Tables(0).Rows(i - 3)("codename")
                        Else
                            If i < 25 Then
                                oDS.Tables(0).Rows(i - 1)("DL_Column") = oDS.Tables(0).Rows(i - 4)("codename")
                            Else
                                oDS.Tables(0).Rows(i - 1)("DL_Column") = oDS.Tables(0).Rows(i - 5)("codename")
                            End If
                        End If
                    End If
            End Select

        Next
    End Sub

    ''' <summary>
    ''' Repeats the dictionary's land classes five times, sorted by copy and then by codeID, so the
    ''' table holds consecutive copies in code order for AddColumn to label.
    ''' </summary>
    Private Function GetData() As DataSet
        Dim sql As String = "SELECT codename, 1 AS copyNo, codeID FROM TS_CODEDICTIONARY WHERE codeclass='公益林地类' " & _
                            "UNION ALL SELECT codename, 2, codeID FROM TS_CODEDICTIONARY WHERE codeclass='公益林地类' " & _
                            "UNION ALL SELECT codename, 3, codeID FROM TS_CODEDICTIONARY WHERE codeclass='公益林地类' " & _
                            "UNION ALL SELECT codename, 4, codeID FROM TS_CODEDICTIONARY WHERE codeclass='公益林地类' " & _
                            "UNION ALL SELECT codename, 5, codeID FROM TS_CODEDICTIONARY WHERE codeclass='公益林地类' " & _
                            "ORDER BY copyNo ASC, codeID ASC"
        Dim oDS As DataSet = gDataOperator.GetDS(sql)
        AddColumn(oDS)
        Return oDS
    End Function
    ''' <summary>
    ''' Handles row i of TDQS_dataSet, whose columns are read by position as TDQS, DL, LZ and area.
    ''' headID is the row of the block's first land class, and DL "01"–"07" offsets it by 0–6. For
    ''' example, headID 17 with DL "03" targets row 19. Any other DL writes nothing, although its
    ''' area query still runs.
    ''' </summary>
    Public Sub GetDataDetail(ByVal yearData As Integer, ByVal headID As Integer, ByVal i As Integer, ByVal oDS As DataSet, ByVal TDQS_dataSet As DataSet, ByVal isAllSum As Boolean)
        Dim strTDQS As String = CType(TDQS_dataSet.Tables(0).Rows(i).Item(0), String)
        Dim strDL As String = CType(TDQS_dataSet.Tables(0).Rows(i).Item(1), String)
        Dim querysql As String
        ' With isAllSum the area ignores TDQS, which gives the class total needed by the 总计 block.
        If Not isAllSum Then
            querysql = "SELECT sum(XBMJ)  FROM GYLXBMX WHERE TDQS = '" + Replace(strTDQS, "'", "''") + "' and DL ='" + Replace(strDL, "'", "''") + "' and SFSDMJ = '是' and NF=" & yearData
        Else
            querysql = "SELECT sum(XBMJ)  FROM GYLXBMX WHERE DL ='" + Replace(strDL, "'", "''") + "' and SFSDMJ = '是' and NF=" & yearData
        End If

        Dim DSTemp As DataSet = gDataOperator.GetDS(querysql)
        Dim sumArea As Double = Convert.ToDouble(CDec(DSTemp.Tables(0).Rows(0).Item(0)))


        ' Area_Column is assigned, not accumulated. Each group row with the same DL recomputes the
        ' same sum and overwrites the cell with that identical value.
        Select Case (strDL)
            Case "01"
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "02"
                headID = headID + 1
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "03"
                headID = headID + 2
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "04"
                headID = headID + 3
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "05"
                headID = headID + 4
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "06"
                headID = headID + 5
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
            Case "07"
                headID = headID + 6
                GetLZData(oDS, TDQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID).Item("Area_Column") = sumArea
        End Select

    End Sub
    ''' <summary>
    ''' Adds the group's summed area (column 3) to the column picked by LZ code "01"–"07"; any other
    ''' code adds nothing. Accumulating matters in the 总计 block, where groups from different TDQS
    ''' with the same DL and LZ land on one cell.
    ''' </summary>
    Private Sub GetLZData(ByVal oDS As DataSet, ByVal TDQS_dataSet As DataSet, ByVal headID As Integer, ByVal i As Integer)
        Dim strLZ As String = CType(TDQS_dataSet.Tables(0).Rows(i).Item(2), String)
        Dim sumArea As Double = Convert.ToDouble(CDec(TDQS_dataSet.Tables(0).Rows(i).Item(3)))
        Select Case (strLZ)
            Case "01"
                AddArea(oDS.Tables(0).Rows(headID), "HY_Column", sumArea)
            Case "02"
                AddArea(oDS.Tables(0).Rows(headID), "GS_Column", sumArea)
            Case "03"
                AddArea(oDS.Tables(0).Rows(headID), "BC_Column", sumArea)
            Case "04"
                AddArea(oDS.Tables(0).Rows(headID), "HA_Column", sumArea)
            Case "05"
                AddArea(oDS.Tables(0).Rows(headID), "BHQ_Column", sumArea)
            Case "06"
                AddArea(oDS.Tables(0).Rows(headID), "GF_Column", sumArea)
            Case "07"
                AddArea(oDS.Tables(0).Rows(headID), "OTHER_Column", sumArea)
        End Select
    End Sub
    ''' <summary>
    ''' The first contribution replaces the null and later ones add to it, so 2.5 followed by 1.0
    ''' gives 3.5.
    ''' </summary>
    Private Sub AddArea(ByVal oRow As DataRow, ByVal columnName As String, ByVal area As Double)
        If oRow.IsNull(columnName) Then
            oRow.Item(columnName) = area
        Else
            oRow.Item(columnName) = CDbl(oRow.Item(columnName)) + area
        End If
    End Sub
    ''' <summary>
    ''' Sums the seven detail rows below headID in one column and writes the result into the headID
    ''' row, skipping nulls. If all seven are null, the subtotal becomes 0 rather than staying null.
    ''' </summary>
    Private Sub GetTotalSum(ByVal oDS As DataSet, ByVal headID As Integer, ByVal codeIDstring As String)
        Dim totalSum As Double
        For i As Integer = 1 To 7 Step 1
            If Not oDS.Tables(0).Rows(headID + i).IsNull(codeIDstring + "_Column") Then
                totalSum = totalSum + oDS.Tables(0).Rows(headID + i).Item(codeIDstring + "_Column")
            End If

        Next
        oDS.Tables(0).Rows(headID).Item(codeIDstring + "_Column") = totalSum
    End Sub
    Public Overrides Function FillData(ByVal yearText As String) As System.Data.DataSet
        ' A non-numeric yearText throws here. The year then enters the SQL as an integer.
        Dim intYear As Integer = Convert.ToInt32(yearText)
        Dim oDS As DataSet = GetData()

        Dim sqlstring As String = "SELECT TDQS, DL, lZ, sum(XBMJ) FROM GYLXBMX WHERE SFSDMJ = '是' " & _
                                    "and NF =" & intYear & " GROUP BY TDQS, DL, lZ"
        Dim TDQS_dataSet As DataSet = gDataOperator.GetDS(sqlstring)
        Dim strTDQS As String
        ' Each group is written twice. It goes once into its ownership block (TDQS 01 to rows
        ' 9–15, 02 to rows 17–23, 03 to rows 25–31) and always into the 总计 block starting at row
        ' 1. Any other TDQS value reaches only 总计.
        For i As Integer = 0 To TDQS_dataSet.Tables(0).Rows.Count - 1 Step 1
            strTDQS = CType(TDQS_dataSet.Tables(0).Rows(i).Item(0), String)
            Select Case (strTDQS)
                Case "01"
                    GetDataDetail(intYear, 9, i, oDS, TDQS_dataSet, False)
                Case "02"
                    GetDataDetail(intYear, 17, i, oDS, TDQS_dataSet, False)
                Case "03"
                    GetDataDetail(intYear, 25, i, oDS, TDQS_dataSet, False)
                Case Else
            End Select
            GetDataDetail(intYear, 1, i, oDS, TDQS_dataSet, True)
        Next
        '确定所有的合计值
        TJ_sub(oDS, 0)
        ' Rows 0, 8, 16 and 24 are the blocks' 合计 rows. They are summed only after the loop has
        ' filled every detail row; run earlier, they would miss areas.
        TJ_sub(oDS, 8)
        TJ_sub(oDS, 16)
        TJ_sub(oDS, 24)
        GridControl1.DataSource = oDS.Tables(0).DefaultView
        ' The data is shown through the grid binding above, and the caller receives Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' Fills every subtotal column of block header row j, Area_Column included, from the seven rows
    ''' below it.
    ''' </summary>
    Private Sub TJ_sub(ByVal oDS As DataSet, ByVal j As Integer)
        GetTotalSum(oDS, j, "HY")
        GetTotalSum(oDS, j, "GS")
        GetTotalSum(oDS, j, "BC")
        GetTotalSum(oDS, j, "HA")
        GetTotalSum(oDS, j, "BHQ")
        GetTotalSum(oDS, j, "GF")
        GetTotalSum(oDS, j, "OTHER")
        GetTotalSum(oDS, j, "Area")

    End Sub

End Class
