' Builds a per-unit area breakdown for the configured year. GetData sums XBMJ per DWMC under fixed
' DL/LZ exclusions and a BHDJ filter, then adds eight Double columns for each of seven LZ groups.
' FillData zeroes those columns for each unit row, sums area per LZ, and for each recognised LZ
' code calls GetTotalData to split that LZ's area by DL into the group's columns. The BHDJ filter
' lives in sSqlkind, which FillData sets before GetData and GetTotalData read it, so FillData is
' the entry point. BindDataSource shows the result in the grid, while CreateTable keeps it in
' DataTMPSet and passes it to CreateDataTable.
Imports DevExpress.XtraGrid.Columns
Public Class UCGYLReportDetail
    Inherits UCGYLReportBase

#Region "Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region
    ''' <summary>
    ''' Holds the last dataset built by CreateTable.
    ''' </summary>
    Dim DataTMPSet As DataSet
    ''' <summary>
    ''' Comma-separated, quoted BHDJ codes spliced into each IN clause; FillData must assign it
    ''' before GetData or GetTotalData builds SQL.
    ''' </summary>
    Dim sSqlkind As String
    ''' <summary>
    ''' Adds the eight per-group Double columns as prefix plus suffix, so "HYL" yields
    ''' HYL_YLD_Column through HYL_Area_Column; a DataTable rejects a repeated column name, so each
    ''' prefix can be added only once per dataset.
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet, ByVal colString As String)
        oDS.Tables(0).Columns.Add(colString + "_YLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_SLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_GMLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_WCLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_GCD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_YL_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_MPD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add(colString + "_Area_Column", System.Type.GetType("System.Double"))
    End Sub

    Public Function GetData(ByVal yearData As Integer) As DataSet
        Dim oDS As New DataSet
        Dim sSql As String
        ' Gives one row per DWMC with TotalArea; FillData's per-unit LZ query repeats these DL, LZ
        ' and BHDJ filters so its group areas are drawn from the same records.
        sSql = "SELECT DWMC, SUM(XBMJ) AS TotalArea FROM GYLXBMX where NF =" + yearData.ToString()
        sSql += " and DL NOT In ('161','162','163','210') "
        sSql += " and LZ NOT In('120','130','140') "
        sSql += " and BHDJ In(" + sSqlkind + ") "
        sSql += "  GROUP BY DWMC"
        oDS = modConst.gDataOperator.GetDS(sSql)
        Me.AddColumn(oDS, "HYL")
        Me.AddColumn(oDS, "BHL")
        Me.AddColumn(oDS, "GSL")
        Me.AddColumn(oDS, "HAL")
        Me.AddColumn(oDS, "ZRBH")
        Me.AddColumn(oDS, "GFL")
        Me.AddColumn(oDS, "OTHER")
        Return oDS
    End Function

    Public Sub InitData(ByVal oDS As DataSet, ByVal colString As String, ByVal i As Integer)
        ' New columns start as DBNull, so zeroing is needed before GetTotalData accumulates with
        ' +=, and it leaves groups with no data at 0 rather than blank.
        oDS.Tables(0).Rows(i)(colString + "_YLD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_SLD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_GMLD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_WCLD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_GCD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_YL_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_MPD_Column") = 0
        oDS.Tables(0).Rows(i)(colString + "_Area_Column") = 0
    End Sub
    Public Sub GetTotalData(ByVal i As Integer, ByVal xian_ID As String, ByVal LZH_Code As String, ByVal oDS As DataSet, ByVal colString As String, ByVal yearData As Integer)
        Dim sSql As String
        ' Sums area per DL for one unit, one LZ code and the year, with single quotes doubled in
        ' the text values; the DL codes excluded elsewhere have no case below, so they are dropped
        ' here too.
        sSql = "SELECT DL, sum(XBMJ) FROM GYLXBMX WHERE DWMC ='" + Replace(xian_ID, "'", "''")
        sSql += "' And LZ ='" + Replace(LZH_Code, "'", "''")
        sSql += "' And NF =" + yearData.ToString()
        sSql += " And BHDJ In(" + sSqlkind + ") "
        sSql += " GROUP BY DL"
        Dim oDs2 As DataSet = modConst.gDataOperator.GetDS(sSql)
        Dim j As Integer
        Dim dl As String
        Dim dmjdy As Double
        For j = 0 To oDs2.Tables(0).Rows.Count - 1
            dl = oDs2.Tables(0).Rows(j).Item(0)
            ' CDec converts the database sum, which is then widened to Double for storage.
            dmjdy = CDec(oDs2.Tables(0).Rows(j).Item(1))
            Select Case dl
                Case "110"
                    oDS.Tables(0).Rows(i)(colString + "_YLD_Column") = dmjdy
                Case "120"
                    oDS.Tables(0).Rows(i)(colString + "_SLD_Column") = dmjdy
                ' Both codes add into one column, relying on InitData's zero; DL 131 at 3.5 and
                ' 132 at 2.0 leave 5.5.
                Case "131", "132"
                    oDS.Tables(0).Rows(i)(colString + "_GMLD_Column") += dmjdy
                Case "140"
                    oDS.Tables(0).Rows(i)(colString + "_WCLD_Column") = dmjdy
                Case "180"
                    oDS.Tables(0).Rows(i)(colString + "_GCD_Column") = dmjdy
                ' Three DL codes accumulate into the same column in the same way as 131 and 132.
                Case "171", "172", "174"
                    oDS.Tables(0).Rows(i)(colString + "_YL_Column") += dmjdy
                Case "150"
                    oDS.Tables(0).Rows(i)(colString + "_MPD_Column") = dmjdy
                ' DL 200, and any code not listed, is stored in no column.
                Case "200"
            End Select
        Next

    End Sub

    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim i, j As Integer
        Dim dwmc, sSql, sLZ As String
        Dim yearData As Integer
        Dim dsLZ As DataSet
        Dim dmjdy As Double
        ' Convert.ToInt32 throws a FormatException on non-numeric year text.
        yearData = Convert.ToInt32(yearText)
        ' Maps the configured level to BHDJ codes; any other value, including an empty one,
        ' selects all five codes.
        If modConst.gstrBHDJ4Stat = "国家级重点" Then
            sSqlkind = "'11','12'"
        ElseIf modConst.gstrBHDJ4Stat = "省级" Then
            sSqlkind = "'20'"
        ElseIf modConst.gstrBHDJ4Stat = "市级" Then
            sSqlkind = "'30'"
        ElseIf modConst.gstrBHDJ4Stat = "县级" Then
            sSqlkind = "'40'"
        Else
            sSqlkind = "'11','12','20','30','40'"
        End If
        Dim oDS As New DataSet
        oDS = Me.GetData(yearData)
        ' Holds the readable unit name resolved from the DWMC code for each row.
        oDS.Tables(0).Columns.Add("DWMC_Column", System.Type.GetType("System.String"))
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            dwmc = oDS.Tables(0).Rows(i).Item("DWMC")
            oDS.Tables(0).Rows(i)("DWMC_Column") = modBase.FromDistcode2Name(dwmc)
            ' Zeroing must come before any GetTotalData call on this row.
            Me.InitData(oDS, "HYL", i)
            Me.InitData(oDS, "BHL", i)
            Me.InitData(oDS, "GSL", i)
            Me.InitData(oDS, "HAL", i)
            Me.InitData(oDS, "ZRBH", i)
            Me.InitData(oDS, "GFL", i)
            Me.InitData(oDS, "OTHER", i)
            sSql = "SELECT GYLXBMX.LZ, Sum(GYLXBMX.XBMJ) FROM GYLXBMX WHERE DWMC ='" + Replace(dwmc, "'", "''") + "' "
            sSql += " and NF=" + yearData.ToString()
            sSql += " and DL NOT In ('161','162','163','210') "
            sSql += " and LZ NOT In('120','130','140') "
            sSql += " and BHDJ In(" + sSqlkind + ") "
            sSql += " GROUP BY LZ "
            dsLZ = modConst.gDataOperator.GetDS(sSql)
            For j = 0 To dsLZ.Tables(0).Rows.Count - 1
                sLZ = dsLZ.Tables(0).Rows(j).Item(0)
                dmjdy = CDec(dsLZ.Tables(0).Rows(j).Item(1))
                ' LZ codes 111 to 117 each map to one column group: GetTotalData fills its DL
                ' split, then the group's Area column takes the LZ total. For example, LZ "113"
                ' summing 40.0 sets GSL_Area_Column to 40.0, and its DL parts go into the GSL
                ' columns.
                Select Case sLZ
                    Case "111"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "HYL", yearData)
                        oDS.Tables(0).Rows(i)("HYL_Area_Column") = dmjdy
                    Case "112"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "BHL", yearData)
                        oDS.Tables(0).Rows(i)("BHL_Area_Column") = dmjdy
                    Case "113"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "GSL", yearData)
                        oDS.Tables(0).Rows(i)("GSL_Area_Column") = dmjdy
                    Case "114"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "HAL", yearData)
                        oDS.Tables(0).Rows(i)("HAL_Area_Column") = dmjdy
                    Case "115"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "ZRBH", yearData)
                        oDS.Tables(0).Rows(i)("ZRBH_Area_Column") = dmjdy
                    Case "116"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "GFL", yearData)
                        oDS.Tables(0).Rows(i)("GFL_Area_Column") = dmjdy
                    Case "117"
                        Me.GetTotalData(i, dwmc, sLZ, oDS, "OTHER", yearData)
                        oDS.Tables(0).Rows(i)("OTHER_Area_Column") = dmjdy
                    ' LZ 118 and unlisted codes add to TotalArea but to no group.
                    Case "118"
                End Select
            Next
        Next
        Return oDS
    End Function
    ''' <summary>
    ''' Rebuilds the table for the configured year and binds its default view, so grid sorting and
    ''' filtering act on the view.
    ''' </summary>
    Public Sub BindDataSource()
        Dim ds As DataSet
        ds = Me.FillData(modBase.GetConfigYear())
        Me.GridControl1.DataSource = ds.Tables(0).DefaultView
    End Sub
    Public Sub CreateTable()
        Me.DataTMPSet = Me.FillData(modBase.GetConfigYear())
        ' With no table to pass on, CreateDataTable is skipped.
        If Me.DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        Else
            Me.CreateDataTable("UCGYLReportDetail", Me.DataTMPSet)
        End If
    End Sub
End Class
