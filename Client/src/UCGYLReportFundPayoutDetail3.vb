' Builds a per-unit spending plan table for one year from the GGGLZCXM records. GetData returns
' one row for each distinct DWMC value and adds four count/amount column pairs. FillData zeroes
' those columns for each row, queries that unit's summed sl and zjys grouped by GCDM, and copies
' codes 01 to 04 into the matching pair before computing a row total. BindDataSource and
' CreateTable both run FillData with the configured year: the first shows the table in the grid
' and the second passes it to CreateDataTable.
Option Explicit On 

Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.BandedGrid


'森林资源监测支出计划申请明细表
Partial Public Class UCGYLReportFundPayoutDetail3
    Inherits UCGYLReportBase


#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

#End Region
    ''' <summary>
    ''' Adds an Int32 count column and a Double amount column named from the given prefix, e.g.
    ''' "second" gives secondData_Column and secondCapital_Column.
    ''' </summary>
    Public Sub AddColumns(ByVal dataSet As DataSet, ByVal con_string As String)
        dataSet.Tables(0).Columns.Add(con_string + "Data_Column", Type.GetType("System.Int32"))
        dataSet.Tables(0).Columns.Add(con_string + "Capital_Column", Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' The prefixes added here must match the column names that FillData's Select Case writes to.
    ''' </summary>
    Public Function GetData() As DataSet
        Dim oDS As New DataSet
        Dim strsql As String
        strsql = "SELECT DWMC FROM GGGLZCXM  GROUP BY DWMC"
        oDS = gDataOperator.GetDS(strsql)

        AddColumns(oDS, "first")
        AddColumns(oDS, "second")
        AddColumns(oDS, "third")
        AddColumns(oDS, "forth")
        GetData = oDS
    End Function

    ''' <summary>
    ''' Row i must already exist. Zeroing keeps a unit that has no rows for a code at 0 instead of
    ''' DBNull, so FillData can add all four amounts for the total.
    ''' </summary>
    Public Sub InitData(ByVal oDS As DataSet, ByVal colString As String, ByVal i As Integer)
        oDS.Tables(0).Rows(i).Item(colString + "Data_Column") = 0
        oDS.Tables(0).Rows(i).Item(colString + "Capital_Column") = 0
    End Sub

    ''' <summary>
    ''' yearText must parse as an integer, or Convert.ToInt32 throws before any query runs.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim nf As Integer = Convert.ToInt32(yearText)
        Dim strsqlT As String
        Dim orgCode As String
        Dim prjCode As String
        Dim i As Integer
        Dim oDS As DataSet = GetData


        Dim xmdm As String
        Dim gdeal As Integer
        Dim gcapital As Double

        oDS.Tables(0).Columns.Add("DWMC_Column", System.Type.GetType("System.String"))

        oDS.Tables(0).Columns.Add("Total_Column", System.Type.GetType("System.Double"))
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            orgCode = oDS.Tables(0).Rows(i)("DWMC")
            oDS.Tables(0).Rows(i)("DWMC_Column") = FromDistcode2Name(orgCode)
            InitData(oDS, "first", i)
            InitData(oDS, "second", i)
            InitData(oDS, "third", i)
            InitData(oDS, "forth", i)
            oDS.Tables(0).Rows(i)("Total_Column") = 0

            '2005-9-5新加地区过滤
            If gstrGLJB4Stat = "" Then
                ' With no level filter, WHERE is followed directly by the XMLB condition appended
                ' below. Otherwise the gljb condition ends in "and" so that condition can follow
                ' it.
                strsqlT = "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum FROM GGGLZCXM WHERE "
            Else
                strsqlT = "SELECT  GCDM, SUM(sl) AS sl_Sum, sum(zjys) AS zjys_Sum FROM GGGLZCXM WHERE gljb='" & Replace(gstrGLJB4Stat, "'", "''") & "' and "
            End If
            strsqlT += " XMLB = '3'"
            ' Single quotes are doubled so a quote inside the unit value stays within the SQL
            ' literal.
            strsqlT += " and DWMC = '" & Replace(orgCode, "'", "''") & "'"
            strsqlT += " and NF =" & nf.ToString
            strsqlT += " and ywc='jh' "
            strsqlT += " GROUP BY  GCDM "
            strsqlT += " ORDER BY  GCDM"

            Dim ds As DataSet
            ds = gDataOperator.GetDS(strsqlT)
            Dim j As Integer
            For j = 0 To ds.Tables(0).Rows.Count - 1
                prjCode = ds.Tables(0).Rows(j)("GCDM")
                ' Reset for each GCDM row so a null sum gives 0 rather than the previous code's
                ' value.
                gdeal = 0
                If Not IsDBNull(ds.Tables(0).Rows(j)("sl_Sum")) Then gdeal = ds.Tables(0).Rows(j)("sl_Sum")
                gcapital = 0
                If Not IsDBNull(ds.Tables(0).Rows(j)("zjys_Sum")) Then gcapital = System.Convert.ToDouble(CDec(ds.Tables(0).Rows(j)("zjys_Sum")))
                ' Codes other than 01 to 04 are ignored and add nothing to the row or its total.
                Select Case prjCode
                    Case "01"
                        oDS.Tables(0).Rows(i).Item("firstData_Column") = gdeal
                        oDS.Tables(0).Rows(i).Item("firstCapital_Column") = gcapital
                    Case "02"
                        oDS.Tables(0).Rows(i).Item("secondData_Column") = gdeal
                        oDS.Tables(0).Rows(i).Item("secondCapital_Column") = gcapital
                    Case "03"
                        oDS.Tables(0).Rows(i).Item("thirdData_Column") = gdeal
                        oDS.Tables(0).Rows(i).Item("thirdCapital_Column") = gcapital
                    Case "04"
                        oDS.Tables(0).Rows(i).Item("forthData_Column") = gdeal
                        oDS.Tables(0).Rows(i).Item("forthCapital_Column") = gcapital
                End Select
            Next
            ' Sums only the four amount columns, e.g. 1.5 + 2 + 0 + 0.5 gives 4.
            oDS.Tables(0).Rows(i).Item("Total_Column") = oDS.Tables(0).Rows(i).Item("firstCapital_Column") + oDS.Tables(0).Rows(i).Item("secondCapital_Column") + oDS.Tables(0).Rows(i).Item("thirdCapital_Column") + oDS.Tables(0).Rows(i).Item("forthCapital_Column")
        Next
        FillData = oDS
    End Function

    Public Sub BindDataSource()
        Dim oDS As DataSet
        oDS = FillData(GetConfigYear)
        Me.GridControl1.DataSource = oDS.Tables(0).DefaultView
    End Sub
    ''' <summary>
    ''' Holds the table most recently built by CreateTable.
    ''' </summary>
    Dim DataTMPSet As DataSet
    Public Sub CreateTable()
        DataTMPSet = FillData(GetConfigYear)
        ' A DataSet with no tables skips CreateDataTable.
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If
        CreateDataTable("UCGYLReportFundPayoutDetail3", DataTMPSet)
    End Sub
End Class
