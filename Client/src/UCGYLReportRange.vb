''' <summary>
''' Builds a per-code area report for one year from GYLXBMX and hands it to the grid or to
''' CreateDataTable. FillData picks a BHDJ filter from the global gstrBHDJ4Stat and queries the
''' distinct STQW/SSQW/STQWMC/STQWMS groups. It then adds the computed columns (AddColumn), zeroes
''' them (InitData) and fills per-DL area sums, a row total and a unit text. GetOtherClolumns then
''' appends zeroed rows for dictionary codes that had no data. CreateTable calls FillData twice,
''' switching the global level between the calls so the second table covers only level '11'.
''' </summary>
Public Class UCGYLReportRange
    Inherits Client.UCGYLReportBase
    ''' <summary>
    ''' Holds the dataset last built by CreateTable; BindDataSource declares a local of the same
    ''' name, so it leaves this field unchanged.
    ''' </summary>
    Private DataTMPSet As DataSet
    ''' <summary>
    ''' Quoted BHDJ list set at the start of FillData and reused in both its outer and inner
    ''' queries.
    ''' </summary>
    Private sSqlkind As String
    ''' <summary>
    ''' Must run once on a fresh query result before any row is filled; adding a name that already
    ''' exists makes Columns.Add throw. The area columns are Double so the += accumulations in
    ''' FillData add numbers.
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("columnID", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("STQWcodeID_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("STQWMC_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("SSQW_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("STQWMS_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("YLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("SLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GMLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("WCLD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("GCD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("YL_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("MPD_Column", System.Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("DWID_Column", System.Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("AllArea_Column", System.Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' Zeroes every area column of row i, so the += cases in FillData start from 0 instead of
    ''' DBNull, and so rows with no matching DL show 0. STQWMS_Column is not touched.
    ''' </summary>
    Public Sub InitData(ByVal oDS As DataSet, ByVal i As Integer)
        oDS.Tables(0).Rows(i)("YLD_Column") = 0
        oDS.Tables(0).Rows(i)("SLD_Column") = 0
        oDS.Tables(0).Rows(i)("GMLD_Column") = 0
        oDS.Tables(0).Rows(i)("WCLD_Column") = 0
        oDS.Tables(0).Rows(i)("GCD_Column") = 0
        oDS.Tables(0).Rows(i)("YL_Column") = 0
        oDS.Tables(0).Rows(i)("MPD_Column") = 0
        oDS.Tables(0).Rows(i)("AllArea_Column") = 0
    End Sub

    '填充数据。
    Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim sSql As String
        Dim iRow As Integer

        Dim istrNFValue As Integer
        Dim oDS As DataSet
        Dim oDSInner As DataSet
        Dim k As Integer
        Dim sDL As String
        Dim dArea As Double
        Dim AreaSum As Double

        Dim sBHDJ As String
        Dim sSTQWCode As String
        Dim sSSQWString As String
        Dim sSTQWMC As String
        Dim sSSQW As String

        ' yearText must be an integer string, or Convert.ToInt32 throws.
        istrNFValue = Convert.ToInt32(yearText)
        oDS = New DataSet

        ' Any value not listed here, including an empty one, selects all five levels.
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

        ' The outer query gives one row per distinct group. Columns 0 to 3 are read by position
        ' below, so the select order must stay STQW, SSQW, STQWMC, STQWMS.
        sSql = " Select STQW,SSQW,STQWMC,STQWMS from  GYLXBMX Where NF=" + istrNFValue.ToString()
        sSql = sSql + " and STQW Not in ('520','900') "
        sSql = sSql + " and STQW<>'' "
        sSql = sSql + " and DL NOT In ('161','162','163','210') "
        sSql = sSql + " and LZ NOT In('120','130','140') "
        sSql = sSql + " and BHDJ In(" + sSqlkind + ") "
        sSql = sSql + " Group by STQW,SSQW,STQWMC,STQWMS "
        sSql = sSql + " order by STQW"

        oDS = gDataOperator.GetDS(sSql)

        AddColumn(oDS)

        ' Collects each row's STQW code followed by a comma, e.g. "110,210,"; GetOtherClolumns
        ' strips the last comma.
        sSSQWString = ""
        For iRow = 0 To oDS.Tables(0).Rows.Count - 1

            InitData(oDS, iRow)

            sSTQWCode = oDS.Tables(0).Rows(iRow)(0)

            sSSQWString = sSSQWString + sSTQWCode + ","

            ' columnID is a 1-based sequence number.
            oDS.Tables(0).Rows(iRow)("columnID") = iRow + 1
            oDS.Tables(0).Rows(iRow)("STQWcodeID_Column") = FromSTQWName(sSTQWCode)
            oDS.Tables(0).Rows(iRow)("SSQW_Column") = IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(1)), "", oDS.Tables(0).Rows(iRow)(1))
            oDS.Tables(0).Rows(iRow)("STQWMC_Column") = IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(2)), "", oDS.Tables(0).Rows(iRow)(2))
            oDS.Tables(0).Rows(iRow)("STQWMS_Column") = oDS.Tables(0).Rows(iRow)(3)

            sSTQWMC = IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(2)), "", oDS.Tables(0).Rows(iRow)(2))
            sSSQW = IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(1)), "", oDS.Tables(0).Rows(iRow)(1))

            ' Sums XBMJ per DL for exactly this group under the same DL, LZ and BHDJ filters as
            ' the outer query. A NULL SSQW or STQWMC is matched with IS NULL because "= value"
            ' would never match it. Single quotes are doubled before being put into the SQL.
            sSql = " Select  DL,SUM(XBMJ) from  GYLXBMX where STQW = '"
            sSql = sSql + Replace(sSTQWCode, "'", "''") + "'"
            sSql = sSql + CStr(IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(2)), " and STQWMC IS NULL", " and STQWMC='" + Replace(sSTQWMC, "'", "''") + "'"))
            sSql = sSql + CStr(IIf(IsDBNull(oDS.Tables(0).Rows(iRow)(1)), " and SSQW IS NULL", " and SSQW = '" + Replace(sSSQW, "'", "''") + "'"))
            sSql = sSql + " and NF=" + istrNFValue.ToString()
            sSql = sSql + " and DL NOT In ('161','162','163','210') "
            sSql = sSql + " and LZ NOT In('120','130','140') "
            sSql = sSql + " and BHDJ In(" + sSqlkind + ") "
            sSql = sSql + " Group by DL"

            oDSInner = gDataOperator.GetDS(sSql)

            ' Each DL row fills one column. Example: DL 131 with 2.5 and DL 132 with 1.0 give
            ' GMLD_Column 3.5 and add 3.5 to AreaSum. DL codes not listed add nothing to the
            ' total.
            For k = 0 To oDSInner.Tables(0).Rows.Count - 1
                sDL = oDSInner.Tables(0).Rows(k)(0)
                dArea = Convert.ToDouble(CDec(oDSInner.Tables(0).Rows(k)(1)))
                Select Case sDL
                    Case "110" '有林地
                        oDS.Tables(0).Rows(iRow)("YLD_Column") = dArea
                        AreaSum += dArea
                    Case "120" '疏林地
                        oDS.Tables(0).Rows(iRow)("SLD_Column") = dArea
                        AreaSum += dArea
                    Case "131", "132" '灌木林地
                        oDS.Tables(0).Rows(iRow)("GMLD_Column") += dArea
                        AreaSum += dArea
                    Case "180" '灌丛地
                        oDS.Tables(0).Rows(iRow)("GCD_Column") = dArea
                        AreaSum += dArea
                    Case "140" '未成林地
                        oDS.Tables(0).Rows(iRow)("WCLD_Column") = dArea
                        AreaSum += dArea
                    Case "171", "172", "174" '宜林地
                        oDS.Tables(0).Rows(iRow)("YL_Column") += dArea
                        AreaSum += dArea
                    Case "150" '苗圃地
                        oDS.Tables(0).Rows(iRow)("MPD_Column") = dArea
                        AreaSum += dArea
                    Case Else
                End Select

            Next

            ' AreaSum is reset after each group so one row's total does not carry into the next.
            oDS.Tables(0).Rows(iRow)("AllArea_Column") = AreaSum
            AreaSum = 0

            ' Unit text is chosen by STQW code; codes not listed leave DWID_Column DBNull.
            Select Case sSTQWCode
                Case "110", "310", "320", "410", "610"
                    oDS.Tables(0).Rows(iRow)("DWID_Column") = "平方公里"
                Case "210", "510", "710", "730"
                    oDS.Tables(0).Rows(iRow)("DWID_Column") = "公里"
                Case "420"
                    oDS.Tables(0).Rows(iRow)("DWID_Column") = "亿立方米"
                Case "720"
                    oDS.Tables(0).Rows(iRow)("DWID_Column") = "亩"
                Case Else
            End Select

        Next

        ' The current row count is passed so appended rows can be addressed from that index on.
        Call GetOtherClolumns(oDS, oDS.Tables(0).Rows.Count, sSSQWString)

        Return oDS
    End Function

    ''' <summary>
    ''' Turns the comma list into a quoted SQL list: "110,210," becomes "110,210", then
    ''' "'110','210'". An empty list adds no codeID exclusion, so every dictionary code except 520
    ''' and 900 is appended.
    ''' </summary>
    Private Sub GetOtherClolumns(ByVal oDS As DataSet, ByVal countData As Integer, ByVal pSTQWCode As String)
        Dim sSTQWCodeString As String
        Dim i As Integer
        Dim oDS2 As DataSet
        Dim sSTQWcode As String
        Dim sSqlCheck As String
        Dim sSTQWHave As String
        Dim oRow As DataRow

        If Len(pSTQWCode) < 1 Then
            sSTQWCodeString = ""
        Else
            sSTQWHave = Mid(pSTQWCode, 1, Len(pSTQWCode) - 1)
            For i = 0 To sSTQWHave.Split(",").Length - 1
                If i = sSTQWHave.Split(",").Length - 1 Then
                    sSTQWCodeString = sSTQWCodeString + "'" & Replace(Convert.ToString(sSTQWHave.Split(",").GetValue(i)), "'", "''") & "'"
                Else
                    sSTQWCodeString = sSTQWCodeString + "'" & Replace(Convert.ToString(sSTQWHave.Split(",").GetValue(i)), "'", "''") & "',"
                End If
            Next
        End If

        ' sSqlCheck starts as Nothing; concatenating with & treats it as an empty string.
        sSqlCheck = sSqlCheck & "SELECT codeID FROM TS_CODEDICTIONARY WHERE codeclass='生态区位分类' "
        If sSTQWCodeString <> "" Then
            sSqlCheck = sSqlCheck & " and codeID Not in ( " & sSTQWCodeString & ")"
        End If
        sSqlCheck = sSqlCheck & " and codeID Not in ('520','900') ORDER BY codeID"
        oDS2 = gDataOperator.GetDS(sSqlCheck)
        For i = 0 To oDS2.Tables(0).Rows.Count - 1
            oRow = oDS.Tables(0).NewRow
            ' The dictionary row has only codeID, so its value fills the first column (STQW) and
            ' the other columns keep their defaults.
            oRow.ItemArray = oDS2.Tables(0).Rows(i).ItemArray.Clone
            oDS.Tables(0).Rows.Add(oRow)
            sSTQWcode = oDS2.Tables(0).Rows(i)("codeID")

            ' Appended rows follow the countData original rows in order, so row i of the
            ' dictionary result sits at countData + i.
            oDS.Tables(0).Rows(countData + i)("STQWcodeID_Column") = FromSTQWName(sSTQWcode)
            oDS.Tables(0).Rows(countData + i)("columnID") = countData + i + 1
            Call InitData(oDS, countData + i)
            Select Case sSTQWcode
                Case "110", "310", "320", "410", "610"
                    oDS.Tables(0).Rows(countData + i)("DWID_Column") = "平方公里"
                Case "210", "510", "710", "730"
                    oDS.Tables(0).Rows(countData + i)("DWID_Column") = "公里"
                Case "420"
                    oDS.Tables(0).Rows(countData + i)("DWID_Column") = "亿立方米"
                Case "720"
                    oDS.Tables(0).Rows(countData + i)("DWID_Column") = "亩"
                Case Else
            End Select

        Next
    End Sub

    ''' <summary>
    ''' Refills for the configured year and binds the default view of table 0 to the grid.
    ''' </summary>
    Public Sub BindDataSource()
        Dim DataTMPSet As DataSet
        DataTMPSet = FillData(GetConfigYear)
        GridControl1.DataSource = DataTMPSet.Tables(0).DefaultView
    End Sub
    ''' <summary>
    ''' Builds two named tables: one for the current level, then one for "国家级重点纳入补偿".
    ''' </summary>
    Public Sub CreateTable()
        Dim stmpBhdj4Stat As String
        ' Saves the global level so it can be put back after the second fill.
        stmpBhdj4Stat = gstrBHDJ4Stat

        DataTMPSet = FillData(GetConfigYear)
        ' Nothing is created when FillData returns no tables.
        If DataTMPSet.Tables.Count = 0 Then
        Else
            CreateDataTable("UCGYLReportRange", DataTMPSet)

            ' FillData reads this global, so setting it here makes the second fill use only BHDJ
            ' '11'.
            gstrBHDJ4Stat = "国家级重点纳入补偿"
            DataTMPSet = FillData(GetConfigYear)
            If DataTMPSet.Tables.Count = 0 Then
            Else
                CreateDataTable("UCGYLReportRange_subsidy", DataTMPSet)
                ' Restores the level saved at the start once the second table has been created.
                gstrBHDJ4Stat = stmpBhdj4Stat
            End If
        End If
    End Sub
End Class
