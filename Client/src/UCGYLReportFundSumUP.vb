' Builds a one-row fund summary for a district-level report, then shows it in a grid or writes it
' to a work table. GetData lists six-character district codes and adds twelve numeric columns:
' four measures (YS, BF, SF, JY), each split into GG, BC and total. FillData fills the first row
' with GG values from a project table and BC values from four tables joined by UNION ALL, then
' sumTotal adds each pair. At every query, the shared flags gstrYear4Stat and gstrGLJB4Stat choose
' between the current and last-year database, and whether to filter by gljb. BindDataSource and
' CreateTable both start from FillData with the configured year.
Imports Client.modBase
Imports Client.modConst
Imports Client.dbClass
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports Client.modUIFormat

Partial Public Class UCGYLReportFundSumUP
    Inherits UCGYLReportBase

    ''' <summary>
    ''' Holds the data set built by the latest CreateTable call, or Nothing when FillData found no
    ''' last-year database.
    ''' </summary>
    Private DataTMPSet As DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Adds three Double columns named prefix plus total_Column, BC_Column and GG_Column; for
    ''' example, "BF" gives BFtotal_Column, BFBC_Column and BFGG_Column, the exact names FillData
    ''' and sumTotal use. ADO.NET rejects a second call with the same prefix on one table as a
    ''' duplicate column.
    ''' </summary>
    Public Sub AddColumns(ByVal dataSet As DataSet, ByVal con_string As String)
        dataSet.Tables(0).Columns.Add(con_string + "total_Column", Type.GetType("System.Double"))
        dataSet.Tables(0).Columns.Add(con_string + "BC_Column", Type.GetType("System.Double"))
        dataSet.Tables(0).Columns.Add(con_string + "GG_Column", Type.GetType("System.Double"))
    End Sub

    ''' <summary>
    ''' Returns the district rows with the twelve measure columns added. In last-year mode it
    ''' returns Nothing when the prior year's .mdb file is absent, and FillData passes that on to
    ''' its callers.
    ''' </summary>
    Public Function GetData(ByVal dataTable As String) As DataSet

        Dim ds As DataSet = New DataSet
        Dim strSQL As String = "SELECT distcode as DWMC FROM TS_DISTRICT  WHERE LEN(distcode) = 6"

        ' In last-year mode the rows come from a separate database file named after the configured
        ' year minus one, so a configured year N needs GYL(N-1).mdb beside the data folder path.
        If gstrYear4Stat = "LastYear" Then
            If File.Exists("..\data\GYL" & CStr(CInt(modBase.GetConfigYear()) - 1) & ".mdb") Then
                Dim myDBClass = New dbClass()
                ds = myDBClass.getdslastyear(strSQL)
            Else
                Return Nothing
            End If
        Else
            ds = gDataOperator.GetDS(strSQL)
        End If

        '定义列
        AddColumns(ds, "YS")
        AddColumns(ds, "BF")
        AddColumns(ds, "SF")
        AddColumns(ds, "JY")

        Return ds
    End Function

    ''' <summary>
    ''' Returns a data set whose first row carries the district name plus the GG, BC and total
    ''' values of the four measures, or Nothing when GetData has no source. Both branches run the
    ''' same two query steps; the second only adds gljb = gstrGLJB4Stat to every WHERE clause.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        ' A non-numeric yearText makes Convert.ToInt32 throw. In last-year mode the NF filter uses
        ' the previous year so it matches the older database.
        Dim iNF As Integer = Convert.ToInt32(yearText)
        If gstrYear4Stat = "LastYear" Then
            iNF = iNF - 1
        End If

        Dim ds_temp As DataSet
        Dim sum_ysje As Double = 0
        Dim sum_bfje As Double = 0
        Dim sum_sfje As Double = 0
        Dim sum_jyje As Double = 0
        Dim ds1 As DataSet = GetData("GYLXBMX")
        If ds1 Is Nothing Then
            Return Nothing
        End If
        ' Only the first district row gets a name and values; any other rows from the district
        ' query keep empty measure columns.
        ds1.Tables(0).Columns.Add("DWMC_Column", Type.GetType("System.String"))
        Dim sdistcode As String = ds1.Tables(0).Rows(0)("DWMC")
        ds1.Tables(0).Rows(0)("DWMC_Column") = modBase.FromDistcode2Name(sdistcode)

        ' Single quotes are doubled so the code and level values can sit inside the quoted SQL
        ' literals built below.
        Dim sdistcodeSql As String = Replace(sdistcode, "'", "''")
        Dim sGLJBSql As String = Replace(gstrGLJB4Stat, "'", "''")

        ' i is never assigned, so every Rows(i) below addresses row 0, the same row named above.
        Dim i As Integer
        Dim j As Integer
        Dim strsql_temp As String
        Dim dbClass_Temp As dbClass
        ' An empty level sums across all gljb values; otherwise both queries are narrowed to that
        ' one level.
        If gstrGLJB4Stat = "" Then
            strsql_temp = " SELECT sum(zjys) AS ysje_sum, sum(sjtz) AS bfje_sum, sum(sjzc) AS sfje_sum " & _
                            " FROM GGGLZCXM WHERE DWMC = '" & sdistcodeSql & "' and ywc='wc' and NF = " & CStr(iNF)
            If gstrYear4Stat = "LastYear" Then
                Dim myDBClass = New dbClass()
                ds_temp = myDBClass.getdslastyear(strsql_temp)
            Else
                ds_temp = gDataOperator.GetDS(strsql_temp)
            End If

            ' A SUM with no matching records comes back as one null row, so null leaves the
            ' measure at 0. The value is read as Decimal and widened to Double when stored.
            If Not ds_temp.Tables(0).Rows(0).IsNull("ysje_sum") Then
                sum_ysje = CType(ds_temp.Tables(0).Rows(0)("ysje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("YSGG_Column") = sum_ysje

            If Not ds_temp.Tables(0).Rows(0).IsNull("bfje_sum") Then
                sum_bfje = CType(ds_temp.Tables(0).Rows(0)("bfje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("BFGG_Column") = sum_bfje

            If Not ds_temp.Tables(0).Rows(0).IsNull("sfje_sum") Then
                sum_sfje = CType(ds_temp.Tables(0).Rows(0)("sfje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("SFGG_Column") = sum_sfje

            If Not ds_temp.Tables(0).Rows(0).IsNull("bfje_sum") OrElse Not ds_temp.Tables(0).Rows(0).IsNull("sfje_sum") Then
                sum_jyje = Convert.ToDouble(FormatNumber(sum_bfje - sum_sfje, 2, TriState.UseDefault, TriState.UseDefault, TriState.True))
            End If
            ds1.Tables(0).Rows(i)("JYGG_Column") = sum_jyje

            ' Reset so the BC sums below start from zero rather than carrying the GG values.
            sum_ysje = 0
            sum_bfje = 0
            sum_sfje = 0
            sum_jyje = 0

            ' Four SELECTs joined by UNION ALL return one sum row per table. JGRJF matches the
            ' district on xian instead of DWMC, and HLYJF and JGRJF take their YS and SF figures
            ' from differently named columns.
            Dim strsql(4) As String
            strsql(0) = "SELECT sum(ysje) AS ysje_sum, sum(bfje) AS bfje_sum, sum(sfje) AS sfje_sum " & _
                        "FROM NHBCZJ where DWMC = '" & sdistcodeSql & "' and NF =" & CStr(iNF)
            strsql(1) = " UNION ALL SELECT sum(hlgz) AS ysje_sum,  sum(bfje) AS bfje_sum, sum(sfgz) AS sfje_sum " & _
                        "FROM HLYJF where DWMC = '" & sdistcodeSql & "' and NF =" & CStr(iNF)
            strsql(2) = " UNION ALL SELECT sum(ysgz) AS ysje_sum, sum(bfje) AS bfje_sum, sum(sfgz) AS sfje_sum " & _
                        "FROM JGRJF where xian = '" & sdistcodeSql & "' and NF =" & CStr(iNF)
            strsql(3) = " UNION ALL SELECT sum(ysje) AS ysje_sum , sum(bfje) AS bfje_sum, sum(sfje) AS sfje_sum " & _
                        " FROM FYBZJF where DWMC = '" & sdistcodeSql & "' and NF =" & CStr(iNF)
            strsql_temp = strsql(0) & strsql(1) & strsql(2) & strsql(3)
            If gstrYear4Stat = "LastYear" Then
                dbClass_Temp = New dbClass()
                ds_temp = dbClass_Temp.getdslastyear(strsql_temp)
            Else
                ds_temp = gDataOperator.GetDS(strsql_temp)
            End If

            ' Adds the rows together, skipping any table whose sum is null; for example, BF sums
            ' 100, null, 50 and null give BFBC 150.
            For j = 0 To ds_temp.Tables(0).Rows.Count - 1
                If Not ds_temp.Tables(0).Rows(j).IsNull("ysje_sum") Then
                    sum_ysje = sum_ysje + CType(ds_temp.Tables(0).Rows(j)("ysje_sum"), Decimal)
                End If
                If Not ds_temp.Tables(0).Rows(j).IsNull("bfje_sum") Then
                    sum_bfje = sum_bfje + CType(ds_temp.Tables(0).Rows(j)("bfje_sum"), Decimal)
                End If
                If Not ds_temp.Tables(0).Rows(j).IsNull("sfje_sum") Then
                    sum_sfje = sum_sfje + CType(ds_temp.Tables(0).Rows(j)("sfje_sum"), Decimal)
                End If
            Next
            ' Unlike the GG value, JYBC is always computed, so it is 0 when every BF and SF sum is
            ' null.
            sum_jyje = Convert.ToDouble(FormatNumber(sum_bfje - sum_sfje, 2, TriState.UseDefault, TriState.UseDefault, TriState.True))

            ds1.Tables(0).Rows(i)("YSBC_Column") = sum_ysje
            ds1.Tables(0).Rows(i)("BFBC_Column") = sum_bfje
            ds1.Tables(0).Rows(i)("SFBC_Column") = sum_sfje
            ds1.Tables(0).Rows(i)("JYBC_Column") = sum_jyje

            ' Must run after both the GG and BC columns are set, since sumTotal reads them. For
            ' example, BFGG 100 and SFGG 40 give JYGG 60; BFBC 200 and SFBC 150 give JYBC 50;
            ' JYtotal is then 110.
            sumTotal(ds1, i, "YS")
            sumTotal(ds1, i, "BF")
            sumTotal(ds1, i, "SF")
            sumTotal(ds1, i, "JY")
        Else
            ' Same steps as the branch above, with gljb added to each filter; a change to one
            ' branch needs mirroring in the other.
            strsql_temp = " SELECT sum(zjys) AS ysje_sum, sum(sjtz) AS bfje_sum, sum(sjzc) AS sfje_sum " & _
                            " FROM GGGLZCXM WHERE DWMC = '" & sdistcodeSql & "' and ywc='wc' and gljb='" & sGLJBSql & "' and NF = " & CStr(iNF)
            If gstrYear4Stat = "LastYear" Then
                Dim myDBClass = New dbClass()
                ds_temp = myDBClass.getdslastyear(strsql_temp)
            Else
                ds_temp = gDataOperator.GetDS(strsql_temp)
            End If

            If Not ds_temp.Tables(0).Rows(0).IsNull("ysje_sum") Then
                sum_ysje = CType(ds_temp.Tables(0).Rows(0)("ysje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("YSGG_Column") = sum_ysje

            If Not ds_temp.Tables(0).Rows(0).IsNull("bfje_sum") Then
                sum_bfje = CType(ds_temp.Tables(0).Rows(0)("bfje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("BFGG_Column") = sum_bfje

            If Not ds_temp.Tables(0).Rows(0).IsNull("sfje_sum") Then
                sum_sfje = CType(ds_temp.Tables(0).Rows(0)("sfje_sum"), Decimal)
            End If
            ds1.Tables(0).Rows(i)("SFGG_Column") = sum_sfje

            If Not ds_temp.Tables(0).Rows(0).IsNull("bfje_sum") OrElse Not ds_temp.Tables(0).Rows(0).IsNull("sfje_sum") Then
                sum_jyje = Convert.ToDouble(FormatNumber(sum_bfje - sum_sfje, 2, TriState.UseDefault, TriState.UseDefault, TriState.True))
            End If
            ds1.Tables(0).Rows(i)("JYGG_Column") = sum_jyje

            sum_ysje = 0
            sum_bfje = 0
            sum_sfje = 0
            sum_jyje = 0

            Dim strsql(23) As String
            strsql(0) = "SELECT sum(ysje) AS ysje_sum, sum(bfje) AS bfje_sum, sum(sfje) AS sfje_sum " & _
                        "FROM NHBCZJ where DWMC = '" & sdistcodeSql & "' and gljb='" & sGLJBSql & "' and NF =" & CStr(iNF)
            strsql(1) = " UNION ALL SELECT sum(hlgz) AS ysje_sum, sum(bfje) AS bfje_sum, sum(sfgz) AS sfje_sum " & _
                        "FROM HLYJF where DWMC = '" & sdistcodeSql & "' and gljb='" & sGLJBSql & "' and NF =" & CStr(iNF)
            strsql(2) = " UNION ALL SELECT sum(ysgz) AS ysje_sum, sum(bfje) AS bfje_sum, sum(sfgz) AS sfje_sum " & _
                        "FROM JGRJF where xian = '" & sdistcodeSql & "' and gljb='" & sGLJBSql & "' and NF =" & CStr(iNF)
            strsql(3) = " UNION ALL SELECT sum(ysje) AS ysje_sum , sum(bfje) AS bfje_sum, sum(sfje) AS sfje_sum " & _
                        "FROM FYBZJF where DWMC = '" & sdistcodeSql & "' and gljb='" & sGLJBSql & "' and NF =" & CStr(iNF)
            strsql_temp = strsql(0) & strsql(1) & strsql(2) & strsql(3)
            If gstrYear4Stat = "LastYear" Then
                dbClass_Temp = New dbClass()
                ds_temp = dbClass_Temp.getdslastyear(strsql_temp)
            Else
                ds_temp = gDataOperator.GetDS(strsql_temp)
            End If

            For j = 0 To ds_temp.Tables(0).Rows.Count - 1
                If Not ds_temp.Tables(0).Rows(j).IsNull("ysje_sum") Then
                    sum_ysje = sum_ysje + CType(ds_temp.Tables(0).Rows(j)("ysje_sum"), Decimal)
                End If
                If Not ds_temp.Tables(0).Rows(j).IsNull("bfje_sum") Then
                    sum_bfje = sum_bfje + CType(ds_temp.Tables(0).Rows(j)("bfje_sum"), Decimal)
                End If
                If Not ds_temp.Tables(0).Rows(j).IsNull("sfje_sum") Then
                    sum_sfje = sum_sfje + CType(ds_temp.Tables(0).Rows(j)("sfje_sum"), Decimal)
                End If
            Next
            sum_jyje = Convert.ToDouble(FormatNumber(sum_bfje - sum_sfje, 2, TriState.UseDefault, TriState.UseDefault, TriState.True))

            ds1.Tables(0).Rows(i)("YSBC_Column") = sum_ysje
            ds1.Tables(0).Rows(i)("BFBC_Column") = sum_bfje
            ds1.Tables(0).Rows(i)("SFBC_Column") = sum_sfje
            ds1.Tables(0).Rows(i)("JYBC_Column") = sum_jyje

            sumTotal(ds1, i, "YS")
            sumTotal(ds1, i, "BF")
            sumTotal(ds1, i, "SF")
            sumTotal(ds1, i, "JY")
        End If

        Return ds1


    End Function
    ''' <summary>
    ''' Shows the configured year's summary in GridControl1, or clears the grid when FillData
    ''' returns Nothing.
    ''' </summary>
    Public Sub BindDataSource()
        Dim ds1 As DataSet = FillData(GetConfigYear())
        If ds1 Is Nothing Then
            GridControl1.DataSource = Nothing
            Exit Sub
        End If
        GridControl1.DataSource = ds1.Tables(0).DefaultView
    End Sub
    ''' <summary>
    ''' Writes BC plus GG into the total column for the given row and measure prefix, counting a
    ''' null part as 0; for example, YSBC null and YSGG 80 give YStotal 80.
    ''' </summary>
    Private Sub sumTotal(ByVal oDS As DataSet, ByVal i As Integer, ByVal fieldID As String)
        Dim doubleBC As Double
        If oDS.Tables(0).Rows(i).IsNull(fieldID + "BC_Column") Then
            doubleBC = 0
        Else : doubleBC = oDS.Tables(0).Rows(i)(fieldID + "BC_Column")
        End If

        Dim doubleGG As Double
        If oDS.Tables(0).Rows(i).IsNull(fieldID + "GG_Column") Then
            doubleGG = 0
        Else : doubleGG = oDS.Tables(0).Rows(i)(fieldID + "GG_Column")
        End If

        oDS.Tables(0).Rows(i)(fieldID + "total_Column") = doubleBC + doubleGG
    End Sub


    ''' <summary>
    ''' Refreshes the UCGYLReportFundSumUP table from FillData's result. The delete runs before the
    ''' Nothing check, so the table is emptied even when no last-year database exists and nothing is
    ''' written back.
    ''' </summary>
    Public Sub CreateTable()
        DataTMPSet = FillData(GetConfigYear())
        Dim strSQL_temp As String
        Dim myDBClass_Temp As dbClass
        strSQL_temp = "delete * from UCGYLReportFundSumUP"
        myDBClass_Temp = New dbClass
        myDBClass_Temp.exeole(strSQL_temp)

        If DataTMPSet Is Nothing Then
            Return
        End If
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If
        ' Passes the table name and the filled data set to CreateDataTable.
        CreateDataTable("UCGYLReportFundSumUP", DataTMPSet)
    End Sub

End Class
