''' <summary>
''' Builds a yearly grid of GYLXBMX area totals with one row per DWMC, counting only records where
''' SFSDMJ = '是'. FillData drives the work: GetData fetches the per-DWMC totals and uses AddColumn
''' to append seven groups of eight Double columns. For each row, the LZ totals pick a group prefix,
''' and GetTotalData splits that LZ's area by DL code into the group's columns. All methods write
''' into one shared DataSet by row index, so the row order from GetData must stay fixed while
''' FillData runs, and the finished table is bound to GridControl1.
''' </summary>
Public Class UCGYLReportShidianDetail
    Inherits UCGYLReportBase

#Region "统计按权重的和，并存入字段"
    ''' <summary>
    ''' Adds one column group per prefix, so "HYL" gives HYL_YLD_Column through HYL_Area_Column;
    ''' these names must match the strings GetTotalData and FillData write to, and adding the same
    ''' prefix twice throws because the names would repeat.
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet, ByVal colString As String)
        oDS.Tables(0).Columns.Add(colString + "_YLD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_SLD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_GMLD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_WCLD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_GCD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_YL_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_MPD_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_Area_Column", Type.GetType("System.Double"))
    End Sub
    ''' <summary>
    ''' Returns one row per DWMC with its summed XBMJ as TotalArea, then widens the table with the
    ''' HYL, BHL, GSL, HAL, ZRBH, GFL and OTHER groups, whose cells all start as DBNull.
    ''' </summary>
    Public Function GetData(ByVal yearData As Integer) As DataSet
        Dim oDS As New DataSet

        Dim strSQL As String = "SELECT DWMC, SUM(XBMJ) AS TotalArea FROM GYLXBMX " _
        & " where SFSDMJ = '是' and NF =" + CStr(yearData) + " GROUP BY DWMC"
        oDS = gDataOperator.GetDS(strSQL)

        AddColumn(oDS, "HYL")
        AddColumn(oDS, "BHL")
        AddColumn(oDS, "GSL")
        AddColumn(oDS, "HAL")
        AddColumn(oDS, "ZRBH")
        AddColumn(oDS, "GFL")
        AddColumn(oDS, "OTHER")

        Return oDS
    End Function

    ''' <summary>
    ''' Fills the DL breakdown for one LZ into row i of oDS; i must be the row whose DWMC equals
    ''' xian_ID, because nothing here checks that they match.
    ''' </summary>
    Public Sub GetTotalData(ByVal i As Integer, ByVal xian_ID As String, ByVal LZH_Code As String, ByVal oDS As DataSet, ByVal colString As String, ByVal yearData As String)
        Dim odstemp As DataSet
        Dim trimstr As String
        Dim i2 As Integer
        Dim tempArea As Double
        Dim strSQL As String = "SELECT DL, sum(XBMJ) FROM GYLXBMX WHERE DWMC ='" + Replace(xian_ID, "'", "''") + "' And LZ ='" + Replace(LZH_Code, "'", "''") + "' and SFSDMJ = '是' And NF =" + yearData + " GROUP BY DL"
        odstemp = gDataOperator.GetDS(strSQL)

        For i2 = 0 To odstemp.Tables(0).Rows.Count - 1
            trimstr = odstemp.Tables(0).Rows(i2)(0)
            tempArea = Convert.ToDouble(CDec(odstemp.Tables(0).Rows(i2)(1)))
            ' Most DL codes overwrite their column, since GROUP BY DL returns each code once, but
            ' 131/132 and 171/172/174 share a column and are added up, with DBNull counted as 0;
            ' for example 131 = 2.5 and 132 = 1.0 give _GMLD_Column = 3.5. Any other DL code is
            ' dropped.
            Select Case trimstr
                Case "110"
                    oDS.Tables(0).Rows(i).Item(colString + "_YLD_Column") = tempArea
                Case "120"
                    oDS.Tables(0).Rows(i).Item(colString + "_SLD_Column") = tempArea
                Case "131", "132"
                    oDS.Tables(0).Rows(i).Item(colString + "_GMLD_Column") = tempArea + If(IsDBNull(oDS.Tables(0).Rows(i).Item(colString + "_GMLD_Column")), 0.0, CDbl(oDS.Tables(0).Rows(i).Item(colString + "_GMLD_Column")))
                Case "140"
                    oDS.Tables(0).Rows(i).Item(colString + "_WCLD_Column") = tempArea
                Case "173"
                    oDS.Tables(0).Rows(i).Item(colString + "_GCD_Column") = tempArea
                Case "171", "172", "174"
                    oDS.Tables(0).Rows(i).Item(colString + "_YL_Column") = tempArea + If(IsDBNull(oDS.Tables(0).Rows(i).Item(colString + "_YL_Column")), 0.0, CDbl(oDS.Tables(0).Rows(i).Item(colString + "_YL_Column")))
                Case "150"
                    oDS.Tables(0).Rows(i).Item(colString + "_MPD_Column") = tempArea
                Case Else
            End Select
        Next i2
    End Sub
#End Region
    ''' <summary>
    ''' For the given year, loads the per-DWMC rows, numbers and names them, fills every column
    ''' group, and shows the result by binding the grid.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim oDSTest As DataSet
        Dim i As Integer
        Dim i2 As Integer
        Dim xian_ID As String
        Dim LZH_Code As String

        Dim tempArea As Double


        ' Convert.ToInt32 throws a FormatException if the year text is not numeric.
        Dim yearData As Integer = Convert.ToInt32(yearText)

        Dim oDS As New DataSet

        Dim strSQL As String

        oDS = GetData(yearData)
        oDS.Tables(0).Columns.Add("columnID", Type.GetType("System.String"))
        ' columnID holds the 1-based row number stored as text, so row 0 gets "1".
        For i = 1 To oDS.Tables(0).Rows.Count
            oDS.Tables(0).Rows(i - 1)("columnID") = i
        Next i
        oDS.Tables(0).Columns.Add("DWMC_Column", Type.GetType("System.String"))
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            xian_ID = oDS.Tables(0).Rows(i)("DWMC")
            ' FromDistcode2Name turns the DWMC code into the text shown in DWMC_Column.
            oDS.Tables(0).Rows(i).Item("DWMC_Column") = FromDistcode2Name(xian_ID)

            ' Per-LZ totals for this DWMC; each LZ code from 111 to 117 selects one column group,
            ' and other codes are ignored.
            strSQL = "SELECT LZ,SUM(xbmj) FROM GYLXBMX WHERE DWMC ='" + Replace(xian_ID, "'", "''") + "' and SFSDMJ = '是' and NF =" + CStr(yearData) + " GROUP BY LZ"
            oDSTest = gDataOperator.GetDS(strSQL)

            For i2 = 0 To oDSTest.Tables(0).Rows.Count - 1
                LZH_Code = oDSTest.Tables(0).Rows(i2)(0)
                tempArea = Convert.ToDouble(CDec(oDSTest.Tables(0).Rows(i2)(1)))
                Select Case LZH_Code
                    Case "111"
                        ' yearData is an Integer here and is converted implicitly to the String
                        ' that GetTotalData puts into its SQL.
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "HYL", yearData)
                        ' The group's _Area_Column gets the full LZ total, including DL codes that
                        ' GetTotalData drops, so the other columns in the group need not add up to
                        ' it.
                        oDS.Tables(0).Rows(i).Item("HYL_Area_Column") = tempArea
                    Case "112"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "BHL", yearData)
                        oDS.Tables(0).Rows(i).Item("BHL_Area_Column") = tempArea
                    Case "113"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "GSL", yearData)
                        oDS.Tables(0).Rows(i).Item("GSL_Area_Column") = tempArea
                    Case "114"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "HAL", yearData)
                        oDS.Tables(0).Rows(i).Item("HAL_Area_Column") = tempArea
                    Case "115"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "ZRBH", yearData)
                        oDS.Tables(0).Rows(i).Item("ZRBH_Area_Column") = tempArea
                    Case "116"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "GFL", yearData)
                        oDS.Tables(0).Rows(i).Item("GFL_Area_Column") = tempArea
                    Case "117"
                        GetTotalData(i, xian_ID, LZH_Code, oDS, "OTHER", yearData)
                        oDS.Tables(0).Rows(i).Item("OTHER_Area_Column") = tempArea
                    Case Else
                End Select
            Next i2
        Next i

        ' Displays the finished table through its DefaultView.
        Me.GridControl1.DataSource = oDS.Tables(0).DefaultView

    End Function
End Class
