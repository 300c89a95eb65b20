''' <summary>
''' Builds a yearly report table with one row per distinct DWMC value in GGGLZCXM, plus four pairs
''' of count and amount columns and a total. GetData fetches the distinct DWMC values and adds the
''' column pairs. FillData then queries sl and zjys sums grouped by GCDM for each row and writes
''' each sum into the pair chosen by its GCDM code. BindDataSource shows the result in GridControl1,
''' while CreateTable keeps it in DataTMPSet and passes it to CreateDataTable. The prefixes "first"
''' to "forth" must match across AddColumns, InitData and the Select Case.
''' </summary>
Public Class UCGYLReportFundPayoutDetail2
    Inherits Client.UCGYLReportBase
    Dim DataTMPSet As DataSet

    Public Sub AddColumns(ByVal dataSet As DataSet, ByVal con_string As String)
        ' Each prefix yields an Int32 column ending "Data_Column" and a Double column ending
        ' "Capital_Column", so reusing a prefix on the same table would raise a duplicate column
        ' name error.
        dataSet.Tables(0).Columns.Add(con_string & "Data_Column", Type.GetType("System.Int32"))
        dataSet.Tables(0).Columns.Add(con_string & "Capital_Column", Type.GetType("System.Double"))
    End Sub

    Public Function GetData() As DataSet
        Dim oDS As New DataSet
        ' GROUP BY makes this return one row per distinct DWMC value, and each of those rows
        ' becomes one report line.
        Dim strSQL As String = "SELECT DWMC FROM GGGLZCXM  GROUP BY DWMC"
        oDS = gDataOperator.GetDS(strSQL)

        AddColumns(oDS, "first")
        AddColumns(oDS, "second")
        AddColumns(oDS, "third")
        AddColumns(oDS, "forth")

        Return oDS
    End Function

    Public Sub InitData(ByVal oDS As DataSet, ByVal colString As String, ByVal i As Integer)
        ' New columns start as DBNull in existing rows, so zeroing them lets the total below add
        ' all four amounts even when a code has no data.
        oDS.Tables(0).Rows(i).Item(colString & "Data_Column") = 0
        oDS.Tables(0).Rows(i).Item(colString & "Capital_Column") = 0
    End Sub

    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        ' A yearText that is not a number makes Convert.ToInt32 throw before any query runs.
        Dim intYear As Integer = Convert.ToInt32(yearText)
        Dim rowCount As Integer
        Dim count As Integer
        Dim DWBM As String
        Dim XMBH As String
        Dim iData As Integer
        Dim dData As Double
        Dim XMLB As String
        Dim strSQL As String

        Dim oDS As DataSet
        oDS = GetData()

        oDS.Tables(0).Columns.Add("DWMC_Column", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("Total_Column", Type.GetType("System.Double"))

        For iRecord As Integer = 0 To oDS.Tables(0).Rows.Count - 1
            DWBM = oDS.Tables(0).Rows(iRecord).Item("DWMC")
            oDS.Tables(0).Rows(iRecord).Item("DWMC_Column") = FromDistcode2Name(DWBM)

            InitData(oDS, "first", iRecord)
            InitData(oDS, "second", iRecord)
            InitData(oDS, "third", iRecord)
            InitData(oDS, "forth", iRecord)
            oDS.Tables(0).Rows(iRecord).Item("Total_Column") = 0

            strSQL = ""
            ' With no gljb filter the WHERE clause starts directly with the XMLB test; otherwise
            ' quotes are doubled and "and" is appended so both branches join the same remaining
            ' conditions.
            If gstrGLJB4Stat = "" Then
                strSQL = strSQL & "" _
                        & "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum" _
                        & " FROM GGGLZCXM" _
                        & " WHERE "
            Else
                strSQL = strSQL & "" _
                        & "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum" _
                        & " FROM GGGLZCXM" _
                        & " WHERE gljb='" & Replace(gstrGLJB4Stat, "'", "''") & "'" _
                        & " and "
            End If
            strSQL = strSQL & "" _
   & " XMLB = '2'"
            strSQL = strSQL & "" _
                    & " and DWMC = '" & Replace(DWBM, "'", "''") & "'"
            strSQL = strSQL & "" _
                    & " and NF =" & intYear.ToString
            strSQL = strSQL & " and ywc='jh' " '计划明细表 取计划
            strSQL = strSQL & "" _
   & " GROUP BY  GCDM "
            strSQL = strSQL & "" _
                    & " ORDER BY  GCDM"

            Dim DS As DataSet
            DS = gDataOperator.GetDS(strSQL)

            ' An empty result gives -1 here, so the loop is skipped and the row keeps its zeros.
            rowCount = DS.Tables(0).Rows.Count - 1
            For count = 0 To rowCount
                XMBH = DS.Tables(0).Rows(count).Item("GCDM")
                iData = 0
                ' A null SUM leaves the default 0 rather than writing DBNull into the row.
                If Not IsDBNull(DS.Tables(0).Rows(count).Item("sl_Sum")) Then iData = DS.Tables(0).Rows(count).Item("sl_Sum")
                dData = 0
                If Not IsDBNull(DS.Tables(0).Rows(count).Item("zjys_Sum")) Then dData = CType(DS.Tables(0).Rows(count).Item("zjys_Sum"), Decimal)
                XMLB = XMBH

                ' Because the query groups by GCDM, each code appears at most once per row, and
                ' codes other than "01" to "04" are dropped.
                Select Case XMLB
                    Case "01"
                        oDS.Tables(0).Rows(iRecord).Item("firstData_Column") = iData
                        oDS.Tables(0).Rows(iRecord).Item("firstCapital_Column") = dData
                    Case "02"
                        oDS.Tables(0).Rows(iRecord).Item("secondData_Column") = iData
                        oDS.Tables(0).Rows(iRecord).Item("secondCapital_Column") = dData
                    Case "03"
                        oDS.Tables(0).Rows(iRecord).Item("thirdData_Column") = iData
                        oDS.Tables(0).Rows(iRecord).Item("thirdCapital_Column") = dData
                    Case "04"
                        oDS.Tables(0).Rows(iRecord).Item("forthData_Column") = iData
                        oDS.Tables(0).Rows(iRecord).Item("forthCapital_Column") = dData
                End Select
            Next

            ' For example, capital sums of 10.5, 0, 4 and 0 give a total of 14.5.
            oDS.Tables(0).Rows(iRecord).Item("Total_Column") = oDS.Tables(0).Rows(iRecord).Item("firstCapital_Column") + oDS.Tables(0).Rows(iRecord).Item("secondCapital_Column") + oDS.Tables(0).Rows(iRecord).Item("thirdCapital_Column") + oDS.Tables(0).Rows(iRecord).Item("forthCapital_Column")
        Next
        Return oDS
    End Function

    Public Sub BindDataSource()
        Dim dataSet As DataSet
        dataSet = FillData(GetConfigYear)
        GridControl1.DataSource = dataSet.Tables(0).DefaultView
    End Sub

    Public Sub CreateTable()
        DataTMPSet = FillData(GetConfigYear)
        ' CreateDataTable is called only when FillData returned at least one table; the result
        ' stays in DataTMPSet either way.
        If DataTMPSet.Tables.Count = 0 Then
            '不做事情
        Else
            CreateDataTable("UCGYLReportFundPayoutDetail2", DataTMPSet)
        End If


    End Sub
End Class
