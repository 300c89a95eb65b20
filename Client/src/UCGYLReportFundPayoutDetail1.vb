' Builds a yearly plan report with one row per unit (DWMC) found in GGGLZCXM, showing quantity and
' amount for four project codes plus an amount total. GetData creates the row skeleton and column
' pairs, and FillData runs one grouped query per unit to fill them. BindDataSource shows the
' result in GridControl1, while CreateTable keeps it in DataTMPSet and passes it to
' CreateDataTable. Each call re-runs every query for the year from GetConfigYear.
Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Nodes
Imports System.Security.Cryptography
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DataOperator
''' <summary>
''' 年度计划明细表查询（根据分类查询）
''' </summary>
''' <remarks>
''' </remarks>
Public Class UCGYLReportFundPayoutDetail1
    Inherits UCGYLReportBase

    ''' <summary>
    ''' Holds the last result built by CreateTable.
    ''' </summary>
    Dim DataTMPSet As DataSet



#Region "Component Designer generated code"

#End Region

#Region "用户代码"

    '添加列

    Sub AddColumns(ByVal dataSet As DataSet, ByVal con_string As String)
        ' Column names are the prefix plus a suffix, e.g. "first" gives "firstData_Column";
        ' FillData writes to these exact names, so a prefix change must also be made there.
        dataSet.Tables(0).Columns.Add(con_string & "Data_Column", System.Type.GetType("System.Int32"))
        dataSet.Tables(0).Columns.Add(con_string & "Capital_Column", System.Type.GetType("System.Double"))
    End Sub
    Public Function GetData() As DataSet

        Dim resultDS As New DataSet
        Dim sqlText As String

        ' Yields one row per distinct unit, and these rows drive the outer loop in FillData.
        sqlText = "SELECT DWMC FROM GGGLZCXM  GROUP BY DWMC"
        resultDS = gDataOperator.GetDS(sqlText)

        ' This order of prefixes fixes the order of the four column pairs in the table.
        AddColumns(resultDS, "first")
        AddColumns(resultDS, "second")
        AddColumns(resultDS, "third")
        AddColumns(resultDS, "forth")

        '将所有字段添加完毕

        Return resultDS
    End Function

    Sub InitData(ByVal oDS As DataSet, ByVal colString As String, ByVal i As Integer)
        ' Zeroing lets codes with no data show 0 and keeps the total below a sum of numbers rather
        ' than DBNull.
        oDS.Tables(0).Rows(i).Item(colString & "Data_Column") = 0
        oDS.Tables(0).Rows(i).Item(colString & "Capital_Column") = 0
    End Sub
    '重载函数，用于返回区分特定类别的实体数据
    Public Overrides Function FillData(ByVal yearText As String) As DataSet

        Dim ds, resultDS As DataSet
        Dim intRowCount As Integer 'intResultCount
        Dim i As Integer 'rowFlag
        Dim strSpec As String 'strsql
        Dim DWMC As String
        Dim col_index As Integer
        Dim XMSL As Integer
        Dim XMJE As Double
        '用于查询的SQL语句。查询时使用查询得到的第一列'
        Dim proc_id As String
        ' A non-numeric year text makes Convert.ToInt32 throw; the parsed value is then put into
        ' the SQL as a plain number.
        Dim year As Integer = Convert.ToInt32(yearText)

        resultDS = GetData()
        ' These are added after GetData, so they come after the eight count and amount columns.
        resultDS.Tables(0).Columns.Add("DWMC_Column", System.Type.GetType("System.String"))
        resultDS.Tables(0).Columns.Add("Total_Column", System.Type.GetType("System.Double"))

        For i = 0 To resultDS.Tables(0).Rows.Count - 1
            '用于填充数据的第一个字段。

            DWMC = resultDS.Tables(0).Rows(i).Item("DWMC")
            ' The raw code stays in DWMC for the query, and only the display column gets the
            ' converted name.
            resultDS.Tables(0).Rows(i).Item("DWMC_Column") = FromDistcode2Name(DWMC)

            InitData(resultDS, "first", i)
            InitData(resultDS, "second", i)
            InitData(resultDS, "third", i)
            InitData(resultDS, "forth", i)

            resultDS.Tables(0).Rows(i).Item("Total_Column") = 0

            strSpec = ""
            ' An empty gstrGLJB4Stat means no gljb filter; otherwise the clause ends in "and" so
            ' that the XMLB condition follows it.
            If gstrGLJB4Stat = "" Then
                strSpec += "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum FROM GGGLZCXM WHERE "
            Else
                ' Single quotes are doubled so that the value stays inside the SQL string literal.
                strSpec += "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum FROM GGGLZCXM WHERE gljb='" & Replace(gstrGLJB4Stat, "'", "''") & "' and "
            End If

            strSpec += " XMLB = '1'"

            '查询所有下属的年度计划项目
            strSpec += " and DWMC = '" & Replace(DWMC, "'", "''") & "'"
            strSpec &= " and NF =" & year.ToString
            strSpec &= " and ywc='jh' "
            strSpec &= " GROUP BY  GCDM "
            strSpec &= " ORDER BY  GCDM"

            ds = gDataOperator.GetDS(strSpec)
            ' This is the last row index; an empty result gives -1, so the loop is skipped and the
            ' row keeps its zeros.
            intRowCount = ds.Tables(0).Rows.Count - 1
            For col_index = 0 To intRowCount
                proc_id = ds.Tables(0).Rows(col_index).Item("GCDM")
                XMSL = 0
                If Not IsDBNull(ds.Tables(0).Rows(col_index).Item("sl_Sum")) Then XMSL = ds.Tables(0).Rows(col_index).Item("sl_Sum")
                XMJE = 0
                ' The sum is converted to Decimal first, then to Double for the Capital column.
                If Not IsDBNull(ds.Tables(0).Rows(col_index).Item("zjys_Sum")) Then XMJE = CDbl(CDec(ds.Tables(0).Rows(col_index).Item("zjys_Sum")))

                ' Codes other than 01 to 04 are ignored and left out of the total. For example, 01
                ' with sl 3 and zjys 12.5 plus 04 with sl 1 and zjys 2 gives firstData 3,
                ' forthData 1 and Total 14.5.
                Select Case proc_id
                    Case "01" '火灾开设隔离带'
                        resultDS.Tables(0).Rows(i).Item("firstData_Column") = XMSL
                        resultDS.Tables(0).Rows(i).Item("firstCapital_Column") = XMJE
                    Case "02" '生物防火林带'
                        resultDS.Tables(0).Rows(i).Item("secondData_Column") = XMSL
                        resultDS.Tables(0).Rows(i).Item("secondCapital_Column") = XMJE
                    Case "03" '购置防火器材'
                        resultDS.Tables(0).Rows(i).Item("thirdData_Column") = XMSL
                        resultDS.Tables(0).Rows(i).Item("thirdCapital_Column") = XMJE
                    Case "04" '其他'
                        resultDS.Tables(0).Rows(i).Item("forthData_Column") = XMSL
                        resultDS.Tables(0).Rows(i).Item("forthCapital_Column") = XMJE
                End Select
            Next
            '获取直接存放值的字段
            resultDS.Tables(0).Rows(i).Item("Total_Column") = resultDS.Tables(0).Rows(i).Item("firstCapital_Column") + _
                                                    resultDS.Tables(0).Rows(i).Item("secondCapital_Column") + _
                                                    resultDS.Tables(0).Rows(i).Item("thirdCapital_Column") + _
                                                    resultDS.Tables(0).Rows(i).Item("forthCapital_Column")
        Next

        Return resultDS

    End Function

    '绑定数据源
    Public Sub BindDataSource()
        ' A fresh query runs on every bind, so the grid shows the current database state.
        Dim resultDS As DataSet = FillData(GetConfigYear())
        GridControl1.DataSource = resultDS.Tables(0).DefaultView

    End Sub


    Public Sub CreateTable()
        DataTMPSet = FillData(GetConfigYear())

        ' With no table there is nothing to pass on, so CreateDataTable is skipped.
        If DataTMPSet.Tables.Count = 0 Then Return

        CreateDataTable("UCGYLReportFundPayoutDetail1", DataTMPSet)
    End Sub


#End Region
End Class
