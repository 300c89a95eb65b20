' Builds a 32-row area report from the GYLXBMX table for one year, filtered by the protection
' levels that the global modConst.gstrBHDJ4Stat selects, and shows it in GridControl1 or stores it
' through CreateDataTable. GetData lays out four blocks of eight rows (one block per ownership
' group), each made of a subtotal row followed by seven land-type rows. FillData reads grouped
' sums and sends each group through GetDataDetail and GetLZData into the right row and column. It
' then subtotals with TJ_sub and GetTotalSum and computes each row's share against the reference
' areas that GetLDZMJ returns. FillData writes the field sSqlkind first and GetDataDetail reads
' it, so GetDataDetail only works when called from inside FillData.
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports System.Web.Services.Protocols

Partial Public Class UCGYLReportGroup
    Inherits UCGYLReportBase

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Holds the most recent FillData result inside CreateTable; the import pass reads it after the
    ''' second FillData call.
    ''' </summary>
    Dim DataTMPSet As DataSet
    ''' <summary>
    ''' Quoted, comma-separated BHDJ codes for the SQL IN clauses, set at the start of each FillData
    ''' run and reused by every GetDataDetail query in that run.
    ''' </summary>
    Dim sSqlkind As String

    ''' <summary>
    ''' The table must already have 32 rows, as GetData arranges, because both loops index Rows(0)
    ''' through Rows(31) directly. Ten Double columns hold the figures and three String columns hold
    ''' the labels.
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("HY_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GS_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BC_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("HA_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("BHQ_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GF_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("OTHER_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("Area_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("TotalArea_Column", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("Percent_Column", Type.GetType("System.Double"))

        oDS.Tables(0).Columns.Add("QS_Column", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("DL_Column", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("ColumnID", Type.GetType("System.String"))

        ' Rows 0-7 get "总计", 8-15 "国有", 16-23 "集体" and 24-31 "其他", so every block starts at a
        ' multiple of 8.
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

        ' Position within the block picks the land-type label: offset 0 ("合计") is the block
        ' subtotal and offsets 1-7 are the land types, in the same order as GetDataDetail's headID
        ' offsets 0-6 counted from block start + 1.
        For i As Integer = 1 To 32
            Select Case i
                Case 1, 9, 17, 25
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "合计"
                Case 2, 10, 18, 26
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "有林地"
                Case 3, 11, 19, 27
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "疏林地"
                Case 4, 12, 20, 28
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "灌木林地"
                Case 5, 13, 21, 29
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "灌丛地"
                Case 6, 14, 22, 30
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "未成林地"
                Case 7, 15, 23, 31
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "宜林地"
                Case 8, 16, 24, 32
                    oDS.Tables(0).Rows(i - 1)("DL_Column") = "苗圃地"
            End Select
            ' ColumnID is the 1-based row number; InitData zeroes the figure columns so the later
            ' += and subtotal additions never start from DBNull.
            oDS.Tables(0).Rows(i - 1)("ColumnID") = Convert.ToString(i)
            InitData(oDS, i - 1)
        Next
    End Sub

    ''' <summary>
    ''' Creates the single report table, named "codeId", with exactly 32 rows and hands it to
    ''' AddColumn for its columns, labels and zeroed figures.
    ''' </summary>
    Private Function GetData() As DataSet
        Dim oDS As DataSet = New DataSet
        Dim oDT As DataTable = oDS.Tables.Add("codeId")
        Dim oDR As DataRow
        Dim i As Integer

        ' The rows are added before any column exists, so each column that AddColumn adds later
        ' starts as DBNull in these rows until it is filled.
        For i = 0 To 31
            oDT.Rows.Add(oDS.Tables(0).NewRow)
        Next

        Call AddColumn(oDS)

        Return oDS

    End Function

    ''' <summary>
    ''' Zeroes the seven LZ columns and Area_Column of row i. TotalArea_Column and Percent_Column
    ''' stay DBNull until FillData fills them.
    ''' </summary>
    Public Sub InitData(ByVal oDS As DataSet, ByVal i As Integer)
        oDS.Tables(0).Rows(i)("HY_Column") = 0
        oDS.Tables(0).Rows(i)("GS_Column") = 0
        oDS.Tables(0).Rows(i)("BC_Column") = 0
        oDS.Tables(0).Rows(i)("HA_Column") = 0
        oDS.Tables(0).Rows(i)("BHQ_Column") = 0
        oDS.Tables(0).Rows(i)("GF_Column") = 0
        oDS.Tables(0).Rows(i)("OTHER_Column") = 0
        oDS.Tables(0).Rows(i)("Area_Column") = 0

    End Sub

    ''' <summary>
    ''' Handles one row i of the grouped result. It runs its own query for the total XBMJ of that
    ''' row's DL family and writes it to Area_Column, then has GetLZData add the row's grouped sum
    ''' to one LZ column. headID is the first land-type row of the target block (9, 17 or 25, or 1
    ''' for the totals block when isAllSum is True).
    ''' </summary>
    Public Sub GetDataDetail(ByVal yearData As Integer, ByVal headID As Integer, ByVal i As Integer, _
    ByVal oDS As DataSet, ByVal LMQS_dataSet As DataSet, ByVal isAllSum As Boolean)
        Dim sSql As String
        Dim LMQS, DL As String

        ' Column positions follow FillData's SELECT: 0 is LMSYQS, 1 is DL, 2 is lZ and 3 is the
        ' summed XBMJ.
        LMQS = LMQS_dataSet.Tables(0).Rows(i).Item(0)
        DL = LMQS_dataSet.Tables(0).Rows(i).Item(1)

        If Not isAllSum Then
            ' LMSYQS values "3" and "9" are counted together, so either one gets the combined area
            ' of both.
            If LMQS = "3" Or LMQS = "9" Then
                sSql = sSql + "SELECT sum(XBMJ)  FROM GYLXBMX WHERE LMSYQS In ('3','9')"
            Else
                sSql = sSql + "SELECT sum(XBMJ)  FROM GYLXBMX WHERE LMSYQS = '" & LMQS & "'"
            End If
            ' The filter keeps only the first two DL characters plus a one-character wildcard, so
            ' DL "131" queries "13_" and matches 131 and 132 together. The same happens for the
            ' 171/172/174 family.
            sSql = sSql + "  and DL like '" & DL.Substring(0, 2) & "_'"
            sSql = sSql + "  and LZ NOT in('120','130','140') "
            sSql = sSql + "  and NF=" + yearData.ToString
            sSql = sSql + "  and BHDJ In(" + sSqlkind + ") "
        Else
            sSql = sSql + "SELECT sum(XBMJ)  FROM GYLXBMX WHERE DL like '" & DL.Substring(0, 2) & "_'"
            sSql = sSql + " and LZ NOT in('120','130','140') "
            sSql = sSql + " and NF=" + yearData.ToString
            sSql = sSql + " and BHDJ In(" + sSqlkind + ") "
        End If

        Dim oDB As dbClass
        oDB = New dbClass
        Dim oDS_Result As DataSet
        ' The query text starts from sSql, which is Nothing, and VB string concatenation treats
        ' Nothing as an empty string.
        oDS_Result = oDB.getds(sSql)
        Dim Sum As Double

        ' SUM over no matching rows returns NULL, which is read here as an area of 0.
        If Not oDS_Result.Tables(0).Rows(0).IsNull(0) Then
            Sum = CDec(oDS_Result.Tables(0).Rows(0).Item(0))
        Else
            Sum = 0
        End If
        ' DL selects the row offset from headID. For example, LMQS "1" with DL "131" gives headID
        ' 9 + 2 = 11, the "疏林地" row of the "国有" block. Area_Column is assigned rather than added,
        ' so each grouped row of the same DL family writes the same value again. A DL outside
        ' these cases changes nothing.
        Select Case DL
            Case "110"
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "120"
                headID = headID + 1
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "131", "132"
                headID = headID + 2
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "180"
                headID = headID + 3
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "140"
                headID = headID + 4
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "171", "172", "174"
                headID = headID + 5
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
            Case "150"
                headID = headID + 6
                Call GetLZData(oDS, LMQS_dataSet, headID, i)
                oDS.Tables(0).Rows(headID)("Area_Column") = Sum
        End Select

    End Sub
    ''' <summary>
    ''' Adds column 3 of grouped row i (the XBMJ sum for that LMSYQS/DL/lZ combination) to one LZ
    ''' column of report row headID. The columns start at 0 from InitData, so += accumulates across
    ''' every lZ group that lands on the same row.
    ''' </summary>
    Private Sub GetLZData(ByVal oDS As DataSet, ByVal LMQS_dataSet As DataSet, ByVal headID As Integer, ByVal i As Integer)
        Dim LZ_Name As String = LMQS_dataSet.Tables(0).Rows(i).Item(2)
        Dim BHZS As Double = CDec(LMQS_dataSet.Tables(0).Rows(i).Item(3))
        ' Each LZ code from "111" to "117" maps to exactly one of the seven columns; any other
        ' code is ignored, and its area then shows only in Area_Column.
        Select Case LZ_Name
            Case "111"
                oDS.Tables(0).Rows(headID)("HY_Column") += BHZS
            Case "113"
                oDS.Tables(0).Rows(headID)("GS_Column") += BHZS
            Case "112"
                oDS.Tables(0).Rows(headID)("BC_Column") += BHZS
            Case "114"
                oDS.Tables(0).Rows(headID)("HA_Column") += BHZS
            Case "115"
                oDS.Tables(0).Rows(headID)("BHQ_Column") += BHZS
            Case "116"
                oDS.Tables(0).Rows(headID)("GF_Column") += BHZS
            Case "117"
                oDS.Tables(0).Rows(headID)("OTHER_Column") += BHZS
        End Select
    End Sub

    ''' <summary>
    ''' Writes the sum of rows headID+1 to headID+7 of the named column into row headID. For
    ''' example, headID 8 with "GS" adds rows 9-15 of GS_Column into row 8.
    ''' </summary>
    Private Sub GetTotalSum(ByVal oDS As DataSet, ByVal headID As Integer, ByVal codeIDstring As String)
        Dim i As Integer
        Dim Sum As Double

        For i = 1 To 7
            ' Null cells are skipped instead of turning the whole sum into DBNull.
            If Not oDS.Tables(0).Rows(headID + i).IsNull(codeIDstring + "_Column") Then
                Sum = CType(Sum + oDS.Tables(0).Rows(headID + i)(codeIDstring + "_Column"), Double)
            End If
        Next

        oDS.Tables(0).Rows(headID)(codeIDstring + "_Column") = Sum
    End Sub


    ''' <summary>
    ''' Builds and returns the complete report for the given year. The order of steps matters: the
    ''' level filter, then row filling, then block subtotals, then reference areas and percentages
    ''' for the land-type rows, then the block subtotal rows, and last the totals block, which is
    ''' derived from the other three blocks.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim iYear As Integer
        iYear = Convert.ToInt32(yearText)

        ' Any value not listed, including "ALL" as CreateTable sets it, falls to Case Else and
        ' includes all five level codes.
        Select Case modConst.gstrBHDJ4Stat
            Case "国家级重点"
                sSqlkind = "'11','12'"
            Case "省级"
                sSqlkind = "'20'"
            Case "市级"
                sSqlkind = "'30'"
            Case "县级"
                sSqlkind = "'40'"
                '2006-4-28~
                '11,12级包含补偿和不补偿
            Case "国家级重点纳入补偿"
                sSqlkind = "'11'"
            Case Else
                sSqlkind = "'11','12','20','30','40'"
        End Select

        Dim oDS As DataSet
        ' A new 32-row table is built on every call, so nothing carries over between runs.
        oDS = GetData()
        Dim i As Integer
        Dim j As Integer

        ' One row per LMSYQS/DL/lZ combination; its fourth column is that combination's area and
        ' feeds the LZ columns.
        Dim sSql As String = "SELECT LMSYQS, DL, lZ, sum(XBMJ) " & _
        "FROM GYLXBMX " & _
        "where NF =" & iYear & _
        " and BHDJ In(" & sSqlkind & ")  GROUP BY LMSYQS, DL, lZ"
        Dim DS_LMQS As DataSet = modConst.gDataOperator.GetDS(sSql)
        Dim LMQS As String
        ' Each grouped row is counted twice: once into its ownership block ("1" into the block at
        ' 8, "2" into the block at 16, any other value into the block at 24) and once into the
        ' totals block starting at row 0.
        For i = 0 To DS_LMQS.Tables(0).Rows.Count - 1
            LMQS = DS_LMQS.Tables(0).Rows(i).Item(0)

            Select Case LMQS
                Case "1"
                    Call GetDataDetail(iYear, 9, i, oDS, DS_LMQS, False)
                Case "2"
                    Call GetDataDetail(iYear, 17, i, oDS, DS_LMQS, False)
                Case Else
                    Call GetDataDetail(iYear, 25, i, oDS, DS_LMQS, False)
            End Select
            Call GetDataDetail(iYear, 1, i, oDS, DS_LMQS, True)
        Next i

        ' Subtotal rows 0, 8, 16 and 24 are recomputed from their seven land-type rows for all
        ' eight figure columns, which overwrites whatever the loop above left there.
        Call TJ_sub(oDS, 0)
        Call TJ_sub(oDS, 8)
        Call TJ_sub(oDS, 16)
        Call TJ_sub(oDS, 24)
        Dim ldzmj As Double
        ' Each land-type row of the three ownership blocks gets its own reference area from the
        ' ldzmj table, and its percentage is Area/reference*100 rounded to 2 places; for example,
        ' Area 50 against 200 gives 25.
        ldzmj = GetLDZMJ("GY_YOU")
        oDS.Tables(0).Rows(9)("TotalArea_Column") = ldzmj
        ' A reference area of 0, which includes GetLDZMJ's failure result, leaves the percentage
        ' as DBNull instead of dividing by zero.
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(9)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(9)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(9)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_SHU")
        oDS.Tables(0).Rows(10)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(10)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(10)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(10)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_GUANMU")
        oDS.Tables(0).Rows(11)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(11)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(11)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(11)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_GUANCONG")
        oDS.Tables(0).Rows(12)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(12)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(12)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(12)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_WEICHENG")
        oDS.Tables(0).Rows(13)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(13)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(13)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(13)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_YI")
        oDS.Tables(0).Rows(14)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(14)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(14)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(14)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("GY_MIAOPU")
        oDS.Tables(0).Rows(15)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(15)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(15)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(15)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_YOU")
        oDS.Tables(0).Rows(17)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(17)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(17)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(17)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_SHU")
        oDS.Tables(0).Rows(18)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(18)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(18)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(18)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_GUANMU")
        oDS.Tables(0).Rows(19)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(19)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(19)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(19)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_GUANCONG")
        oDS.Tables(0).Rows(20)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(20)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(20)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(20)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_WEICHENG")
        oDS.Tables(0).Rows(21)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(21)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(21)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(21)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_YI")
        oDS.Tables(0).Rows(22)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(22)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(22)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(22)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("JT_MIAOPU")
        oDS.Tables(0).Rows(23)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(23)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(23)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(23)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("QT_YOU")
        oDS.Tables(0).Rows(25)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(25)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(25)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(25)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("QT_SHU")
        oDS.Tables(0).Rows(26)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(26)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(26)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(26)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("QT_GUANMU")
        oDS.Tables(0).Rows(27)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(27)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(27)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(27)("Area_Column") / ldzmj * 100, 2)
        End If

        ldzmj = GetLDZMJ("QT_GUANCONG")
        oDS.Tables(0).Rows(28)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(28)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(28)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(28)("Area_Column") / ldzmj * 100, 2)
        End If

        ldzmj = GetLDZMJ("QT_WEICHENG")
        oDS.Tables(0).Rows(29)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(29)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(29)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(29)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("QT_YI")
        oDS.Tables(0).Rows(30)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(30)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(30)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(30)("Area_Column") / ldzmj * 100, 2)
        End If
        ldzmj = GetLDZMJ("QT_MIAOPU")
        oDS.Tables(0).Rows(31)("TotalArea_Column") = ldzmj
        If ldzmj = 0 Then
            oDS.Tables(0).Rows(31)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(31)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(31)("Area_Column") / ldzmj * 100, 2)
        End If

        '各权属总计：每种林种下的总面积，百分率由单位面积除得值除成
        For i = 1 To 7
            ' Row 8's TotalArea_Column starts as DBNull, so both sides treat DBNull as 0 while the
            ' seven rows 9-15 are added in.
            oDS.Tables(0).Rows(8)("TotalArea_Column") = IIf(IsDBNull(oDS.Tables(0).Rows(8)("TotalArea_Column")), 0, oDS.Tables(0).Rows(8)("TotalArea_Column")) + _
            IIf(IsDBNull(oDS.Tables(0).Rows(8 + i)("TotalArea_Column")), 0, oDS.Tables(0).Rows(8 + i)("TotalArea_Column"))
        Next
        ' Subtotal percentages use the subtotal Area against the summed reference areas, not an
        ' average of the row percentages.
        If oDS.Tables(0).Rows(8)("TotalArea_Column") = 0 Then
            oDS.Tables(0).Rows(8)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(8)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(8)("Area_Column") / oDS.Tables(0).Rows(8)("TotalArea_Column") * 100, 2)
        End If

        For i = 1 To 7
            oDS.Tables(0).Rows(16)("TotalArea_Column") = IIf(IsDBNull(oDS.Tables(0).Rows(16)("TotalArea_Column")), 0, oDS.Tables(0).Rows(16)("TotalArea_Column")) + _
            IIf(IsDBNull(oDS.Tables(0).Rows(16 + i)("TotalArea_Column")), 0, oDS.Tables(0).Rows(16 + i)("TotalArea_Column"))
        Next
        If oDS.Tables(0).Rows(16)("TotalArea_Column") = 0 Then
            oDS.Tables(0).Rows(16)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(16)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(16)("Area_Column") / oDS.Tables(0).Rows(16)("TotalArea_Column") * 100, 2)
        End If

        For i = 1 To 7
            oDS.Tables(0).Rows(24)("TotalArea_Column") = IIf(IsDBNull(oDS.Tables(0).Rows(24)("TotalArea_Column")), 0, oDS.Tables(0).Rows(24)("TotalArea_Column")) + _
            IIf(IsDBNull(oDS.Tables(0).Rows(24 + i)("TotalArea_Column")), 0, oDS.Tables(0).Rows(24 + i)("TotalArea_Column"))
        Next
        If oDS.Tables(0).Rows(24)("TotalArea_Column") = 0 Then
            oDS.Tables(0).Rows(24)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(24)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(24)("Area_Column") / oDS.Tables(0).Rows(24)("TotalArea_Column") * 100, 2)
        End If

        '总计行
        oDS.Tables(0).Rows(0)("TotalArea_Column") = 0
        ' The totals block has no reference areas of its own. Each row i from 1 to 7 adds up the
        ' matching land-type rows of the three ownership blocks, and row 0 adds up rows 1-7.
        For i = 1 To 7
            oDS.Tables(0).Rows(i)("TotalArea_Column") = 0
            ' j takes the values 8, 16 and 24; for i = 3 this adds rows 11, 19 and 27.
            For j = 8 To 24 Step 8
                oDS.Tables(0).Rows(i)("TotalArea_Column") = oDS.Tables(0).Rows(i)("TotalArea_Column") + oDS.Tables(0).Rows(i + j)("TotalArea_Column")
            Next
            If oDS.Tables(0).Rows(i)("TotalArea_Column") = 0 Then
                oDS.Tables(0).Rows(i)("Percent_Column") = DBNull.Value
            Else
                oDS.Tables(0).Rows(i)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(i)("Area_Column") / oDS.Tables(0).Rows(i)("TotalArea_Column") * 100, 2)
            End If
            ' Row 0 was set to 0 just before the loop, so this running addition has a numeric
            ' start value.
            oDS.Tables(0).Rows(0)("TotalArea_Column") = oDS.Tables(0).Rows(0)("TotalArea_Column") + oDS.Tables(0).Rows(i)("TotalArea_Column")
        Next
        If oDS.Tables(0).Rows(0)("TotalArea_Column") = 0 Then
            oDS.Tables(0).Rows(0)("Percent_Column") = DBNull.Value
        Else
            oDS.Tables(0).Rows(0)("Percent_Column") = Math.Round(oDS.Tables(0).Rows(0)("Area_Column") / oDS.Tables(0).Rows(0)("TotalArea_Column") * 100, 2)
        End If


        Return oDS
    End Function

    ''' <summary>
    ''' Builds the report for the configured year and binds its default view to the grid.
    ''' </summary>
    Public Sub BindDataSource()
        Dim oDS As DataSet
        oDS = FillData(modBase.GetConfigYear())
        GridControl1.DataSource = oDS.Tables(0).DefaultView
    End Sub

    ''' <summary>
    ''' Runs GetTotalSum for all eight figure columns on the block whose subtotal row is j.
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

    ''' <summary>
    ''' Runs FillData three times with different level settings and passes each result to
    ''' CreateDataTable under its own name, then sets the global level back to the value saved at
    ''' the start.
    ''' </summary>
    Public Sub CreateTable()
        Dim temp_strBHDJ As String
        temp_strBHDJ = modConst.gstrBHDJ4Stat
        ' FillData reads the level only from this global, so it has to be switched before each
        ' call.
        modConst.gstrBHDJ4Stat = "ALL"
        DataTMPSet = FillData(modBase.GetConfigYear)
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If

        CreateDataTable("UCGYLReportGroup", DataTMPSet)
        ' This second result stays in DataTMPSet and is the source for the ImportArea values
        ' below.
        modConst.gstrBHDJ4Stat = "国家级重点"
        DataTMPSet = FillData(modBase.GetConfigYear)
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If

        CreateDataTable("UCGYLReportGroup_import", DataTMPSet)

        'IMPORT BHDJ INCUSBSIDY
        Dim subsidyDS As DataSet
        ' With this setting FillData filters on code '11' only.
        modConst.gstrBHDJ4Stat = "国家级重点纳入补偿"
        subsidyDS = FillData(modBase.GetConfigYear)
        If subsidyDS.Tables.Count = 0 Then
            Exit Sub
        End If
        ' This column exists only on the third result; the loop below fills it wherever a row
        ' matches.
        subsidyDS.Tables(0).Columns.Add("ImportArea_Column", System.Type.GetType("System.Double"))

        Dim importRow, subsidyRow As DataRow
        ' Rows are matched on the QS and DL labels. Each FillData result has the same 32 label
        ' pairs, so each row of subsidyDS gets the Area_Column of the matching row in DataTMPSet.
        For Each subsidyRow In DataTMPSet.Tables(0).Rows
            For Each importRow In subsidyDS.Tables(0).Rows
                If subsidyRow("QS_Column") = importRow("QS_Column") And subsidyRow("DL_Column") = importRow("DL_Column") Then
                    importRow("ImportArea_Column") = subsidyRow("Area_Column")
                End If
            Next
        Next
        CreateDataTable("UCGYLReportGroup_subsidy", subsidyDS)
        Dim dbTemp As dbClass
        dbTemp = New dbClass
        ' Runs after CreateDataTable and removes the rows for three land types from the stored
        ' subsidy table, which leaves five rows per ownership group.
        dbTemp.exeole("DELETE FROM UCGYLReportGroup_subsidy WHERE DL_Column = '未成林地' or DL_Column = '宜林地' or DL_Column = '苗圃地'")
        ' Restores the level that was active before CreateTable ran, so later reports use the
        ' user's choice again.
        modConst.gstrBHDJ4Stat = temp_strBHDJ
    End Sub

    Private Sub UCGYLReportGroup_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed

    End Sub

    ''' <summary>
    ''' Returns the area stored in the ldzmj table for one kind key; only the first row's first
    ''' column is read.
    ''' </summary>
    Private Function GetLDZMJ(ByVal sKind As String) As Double
        Dim sSql As String = "SELECT area FROM ldzmj WHERE kind = '" + sKind + "'"
        Dim oDB As dbClass
        Dim oDS As DataSet
        Dim Sum As Double
        Try
            oDB = New dbClass
            oDS = oDB.getds(sSql)
            Sum = oDS.Tables(0).Rows(0).Item(0)
            Return Sum
        Catch ex As Exception
            Return 0
        End Try
    End Function

End Class
