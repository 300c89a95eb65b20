' Builds a one-year area report, grouped into a fixed list of region categories and split by land
' class, and shows it in a grid or passes it to CreateDataTable. GetEmptyDS and InitTable lay out
' a 17-row skeleton: a grand total row plus sixteen category header rows, with every numeric cell
' at zero. FillData queries GYLXBMX and adds each result row's area to several rows: a per-name
' detail row, its category's 合计/小计 rows and the grand total row. Detail rows are inserted inside
' the skeleton, so every row is found by its text columns through GetRowNumberFromSTQW rather than
' by a fixed index. After accumulation, FillData sums the per-class columns into two total columns
' and divides every number by 10000. The BHDJ filter comes from the global gstrBHDJ4Stat, which
' CreateTable overrides for the duration of its call.
Option Strict Off

Public Class UCGYLReport2

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    ''' <summary>
    ''' Holds the table last built by CreateTable, which passes it to CreateDataTable under the name
    ''' UCGYLReport2.
    ''' </summary>
    Private DataTMPSet As DataSet

    ''' <summary>
    ''' BHDJ code list for the SQL IN clause, already quoted and comma-separated; FillData sets it
    ''' from gstrBHDJ4Stat at the start of each call.
    ''' </summary>
    Dim sSqlkind As String
    ''' <summary>
    ''' Appends the 17 report columns to the first table. The rest of the class reads and writes
    ''' cells by position, so this order is a contract: 0 CA county name, 1 CB category, 2 C0 item
    ''' name or 合计/小计 label, 3 C1 overall total, 4–9 C2–C7 area by land-class group, 10 C8 total of
    ''' the ssfq "01" part, 11–16 C9–C14 the ssfq "01" area for the same groups (group column plus
    ''' 7).
    ''' </summary>
    Public Sub AddColumn(ByVal oDS As DataSet)
        oDS.Tables(0).Columns.Add("CA", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("CB", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("C0", Type.GetType("System.String"))
        oDS.Tables(0).Columns.Add("C1", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C2", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C3", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C4", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C5", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C6", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C7", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C8", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C9", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C10", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C11", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C12", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C13", Type.GetType("System.Double"))
        oDS.Tables(0).Columns.Add("C14", Type.GetType("System.Double"))
    End Sub
    ''' <summary>
    ''' Fills the 17 pre-created skeleton rows. Row 0 is the grand total 总计; rows 1–16 are category
    ''' header rows in report order, labelled 合计 for a top-level category or 小计 for a subcategory
    ''' beneath the preceding 合计 row. Needs at least 17 rows and the AddColumn columns.
    ''' GetRowNumberFromSTQW later searches the CB/C0 text written here, so these strings must
    ''' exactly match the ones used in FillData.
    ''' </summary>
    Public Sub InitTable(ByVal oDS As DataSet)
        Dim i As Integer
        Dim j As Integer
        Dim sCountyName As String
        sCountyName = modBase.GetCountyName
        oDS.Tables(0).Rows(0).Item("CA") = sCountyName
        oDS.Tables(0).Rows(0).Item("CB") = "总计"
        oDS.Tables(0).Rows(0).Item("C0") = ""
        oDS.Tables(0).Rows(1).Item("CB") = "江河源头"
        oDS.Tables(0).Rows(1).Item("C0") = "合计"

        oDS.Tables(0).Rows(2).Item("CB") = "江河两岸"
        oDS.Tables(0).Rows(2).Item("C0") = "合计"

        oDS.Tables(0).Rows(3).Item("CB") = "保护区与自然遗产"
        oDS.Tables(0).Rows(3).Item("C0") = "合计"

        oDS.Tables(0).Rows(4).Item("CB") = "其中：国家级保护区"
        oDS.Tables(0).Rows(4).Item("C0") = "小计"

        oDS.Tables(0).Rows(5).Item("CB") = "自然遗产"
        oDS.Tables(0).Rows(5).Item("C0") = "小计"

        oDS.Tables(0).Rows(6).Item("CB") = "湿地与水库"
        oDS.Tables(0).Rows(6).Item("C0") = "合计"
        oDS.Tables(0).Rows(7).Item("CB") = "其中：湿地"
        oDS.Tables(0).Rows(7).Item("C0") = "小计"
        oDS.Tables(0).Rows(8).Item("CB") = "水库"
        oDS.Tables(0).Rows(8).Item("C0") = "小计"


        oDS.Tables(0).Rows(9).Item("CB") = "边境地区"
        oDS.Tables(0).Rows(9).Item("C0") = "合计"

        oDS.Tables(0).Rows(10).Item("CB") = "荒漠化和水土流失严重地区"
        oDS.Tables(0).Rows(10).Item("C0") = "合计"

        oDS.Tables(0).Rows(11).Item("CB") = "沿海防护林、红树林、海峡西岸"
        oDS.Tables(0).Rows(11).Item("C0") = "合计"

        oDS.Tables(0).Rows(12).Item("CB") = "东北内蒙古重点国有林区"
        oDS.Tables(0).Rows(12).Item("C0") = "合计"
        oDS.Tables(0).Rows(13).Item("CB") = "其中：原始林"
        oDS.Tables(0).Rows(13).Item("C0") = "小计"
        oDS.Tables(0).Rows(14).Item("CB") = "自然保护区"
        oDS.Tables(0).Rows(14).Item("C0") = "小计"
        oDS.Tables(0).Rows(15).Item("CB") = "重点保护树种天然林"
        oDS.Tables(0).Rows(15).Item("C0") = "小计"

        oDS.Tables(0).Rows(16).Item("CB") = "上述范围外的2001年试点面积"
        oDS.Tables(0).Rows(16).Item("C0") = "合计"
        ' Row 0 already got its CA above; this loop covers the sixteen header rows.
        For i = 1 To 16
            oDS.Tables(0).Rows(i).Item("CA") = sCountyName
        Next
        For i = 0 To 16
            For j = 3 To 16
                oDS.Tables(0).Rows(i).Item(j) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Returns the report for the given year as a DataSet whose single table holds the skeleton
    ''' rows plus any inserted detail rows. yearText must parse as an integer, or Convert.ToInt32
    ''' throws. If the query yields no table, the zeroed skeleton is returned.
    ''' </summary>
    Public Overrides Function FillData(ByVal yearText As String) As DataSet
        Dim oRow As DataRow
        Dim oDS As DataSet
        Dim i As Integer
        Dim k As Integer
        Dim j As Integer
        Dim oDSNull As DataSet
        Dim iYear As Integer
        iYear = Convert.ToInt32(yearText)
        oDSNull = GetEmptyDS()
        InitTable(oDSNull)

        ' Maps the level held in gstrBHDJ4Stat to the BHDJ codes for the IN clause; any other
        ' value, including an empty one, selects all five codes.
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
        Dim sSql As String
        Dim iRowNumber As Integer
        Dim bInsert As Boolean

        ' Area is summed per combination of dwmc, STQW, SSQW, STQWMC, ssfq and dl, so several
        ' result rows can feed the same report cell. For example, two dwmc values sharing STQW and
        ' STQWMC add into one detail row. Ordering by STQW fixes the order in which new detail
        ' rows are appended within each block.
        sSql = "Select dwmc,sum(xbmj) as MJ,STQW,SSQW,STQWMC,ssfq,dl from  " & _
               "GYLXBMX Where NF =" & iYear & " and BHDJ In(" + sSqlkind + ")"
        ' STQW codes 520, 8000 and 9000, an empty STQW, DL 210 and LZ 120/130/140 are kept out of
        ' every total, the grand total included.
        sSql += " and STQW Not in ('520','8000','9000') and STQW <> '' and DL <> '210' and LZ NOT In('120','130','140') "
        sSql += " Group by dwmc,STQW,SSQW,STQWMC,ssfq,dl  order by STQW"

        oDS = gDataOperator.GetDS(sSql)
        Dim sCountyName As String
        Dim iDLColumn As Integer  '地类分组号

        Dim oNewRow As DataRow
        Dim iHangShu As Integer
        Dim iTop As Integer
        sCountyName = GetCountyName()
        If oDS.Tables.Count > 0 Then
            oDSNull.Tables(0).NewRow()
            For Each oRow In oDS.Tables(0).Rows
                ' A null ssfq counts as outside the 天保 zone, like any code other than "01".
                If IsDBNull(oRow.Item("ssfq")) Then oRow.Item("ssfq") = ""
                ' Picks the land-class column: 110 → index 4 (C2), 120 → 5, 131/132 → 6, 140 → 7,
                ' the 16x/17x/180 group → 8, 150 → 9. A row with any other DL skips all
                ' accumulation, so it appears in no total. Example: DL 131 with ssfq "01" and MJ
                ' 25000 adds 25000 to index 6 (C4) and to index 13 (C11).
                Select Case oRow.Item("DL")
                    Case "110"
                        iDLColumn = 4
                    Case "120"
                        iDLColumn = 5
                    Case "131", "132"
                        iDLColumn = 6
                    Case "140"
                        iDLColumn = 7
                    Case "161", "162", "163", "171", "172", "174", "180"
                        iDLColumn = 8
                    Case "150"
                        iDLColumn = 9
                    Case Else
                        Continue For
                End Select

                ' Each case adds MJ to the cells of its region. For categories that list
                ' individual names (110, 210, 310, 320, 410, 420, 820), a detail row keyed by CB
                ' plus STQWMC is found or created first. The category's 合计 and/or 小计 header rows
                ' then receive the same amount.
                Select Case oRow.Item("STQW")

                    Case "110" '江河源头，

                        ' Reset before each lookup, because GetRowNumberFromSTQW only sets it to
                        ' False on a match and never back to True.
                        bInsert = True
                        ' Gets either the existing detail row for this STQWMC or the last row of
                        ' the 江河源头 block; a new row goes right after that row, so names appear in
                        ' first-seen order.
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "江河源头", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "江河源头"
                            oNewRow(2) = oRow.Item("STQWMC")
                            ' Zeroes all numeric cells so that later additions and the final
                            ' division find numbers, not DBNull.
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            ' The ssfq "01" share goes into the column seven places to the right,
                            ' in addition to the full amount in the group column.
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            ' Inserting at iRowNumber + 1 places the row directly after the last
                            ' row of its block and pushes every later row down by one.
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)

                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        ' The header of this block sits above its detail rows, so the insert just
                        ' made does not move it. Headers of later blocks move down one place per
                        ' inserted row, which is why every header is found by text.
                        iTop = GetRowNumberFromSTQW(oDSNull, "江河源头", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                    Case "210" '江河两岸，

                        bInsert = True
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "江河两岸", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "江河两岸"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "江河两岸", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If
                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                    ' A national reserve adds to both the 保护区与自然遗产 合计 row and its own 其中：国家级保护区 小计
                    ' row. Its detail rows go after the last 其中：国家级保护区 row, that is, between that
                    ' 小计 row and the 自然遗产 header.
                    Case "310" '国家级自然保护区，
                        bInsert = True

                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "其中：国家级保护区", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "其中：国家级保护区"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "保护区与自然遗产", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")


                        iTop = GetRowNumberFromSTQW(oDSNull, "其中：国家级保护区", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")



                    ' Same pattern as 310: detail rows go under 自然遗产, and the amount is added to
                    ' the shared 保护区与自然遗产 合计 and to the 自然遗产 小计, so that 合计 equals the sum of its
                    ' two 小计 rows.
                    Case "320" '自然遗产，

                        bInsert = True
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "自然遗产", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "自然遗产"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "保护区与自然遗产", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                        iTop = GetRowNumberFromSTQW(oDSNull, "自然遗产", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                    ' Wetlands (410) and reservoirs (420) each keep their own detail rows and 小计,
                    ' and both add into the shared 湿地与水库 合计 row.
                    Case "410"   '其中：湿地 。

                        bInsert = True
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "其中：湿地", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "其中：湿地"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")


                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "湿地与水库", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                        iTop = GetRowNumberFromSTQW(oDSNull, "其中：湿地", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                    Case "420" '水库。

                        bInsert = True
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "水库", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "水库"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "湿地与水库", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                        iTop = GetRowNumberFromSTQW(oDSNull, "水库", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")


                    ' Categories 510, 610 and 710–730 have no detail rows; only their 合计 row is
                    ' updated.
                    Case "510" '边境地区。
                        iTop = GetRowNumberFromSTQW(oDSNull, "边境地区", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                    Case "610" '荒漠化和水土流失严重地区。
                        iTop = GetRowNumberFromSTQW(oDSNull, "荒漠化和水土流失严重地区", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                    Case "710", "720", "730" '沿海防护林、红树林、海峡西岸。

                        iTop = GetRowNumberFromSTQW(oDSNull, "沿海防护林、红树林、海峡西岸", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                    ' 810 gets no detail rows. It updates the 其中：原始林 小计 and the 东北内蒙古重点国有林区 合计,
                    ' which also collects 820 and 830.
                    Case "810"    '其中：原始林，东北内蒙的合计。
                        iTop = GetRowNumberFromSTQW(oDSNull, "其中：原始林", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                        iTop = GetRowNumberFromSTQW(oDSNull, "东北内蒙古重点国有林区", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                    ' 820 lists names under its 自然保护区 小计 row, which sits below 其中：原始林 and above
                    ' 重点保护树种天然林.
                    Case "820" '自然保护区。
                        bInsert = True
                        iRowNumber = GetRowNumberFromSTQW(oDSNull, "自然保护区", oRow.Item("STQWMC"), bInsert)
                        If bInsert Then
                            oNewRow = oDSNull.Tables(0).NewRow
                            oNewRow(0) = sCountyName
                            oNewRow(1) = "自然保护区"
                            oNewRow(2) = oRow.Item("STQWMC")
                            For i = 3 To 16
                                oNewRow(i) = 0
                            Next
                            If oRow.Item("ssfq") = "01" Then
                                oNewRow(iDLColumn + 7) = oRow.Item("MJ")
                            End If
                            oNewRow(iDLColumn) = oRow.Item("MJ")
                            oDSNull.Tables(0).Rows.InsertAt(oNewRow, iRowNumber + 1)
                        Else
                            If oRow.Item("ssfq") = "01" Then
                                oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn + 7)) + oRow.Item("MJ")
                            End If
                            oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iRowNumber).Item(iDLColumn)) + oRow.Item("MJ")
                        End If
                        iTop = GetRowNumberFromSTQW(oDSNull, "东北内蒙古重点国有林区", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                        iTop = GetRowNumberFromSTQW(oDSNull, "自然保护区", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")


                    ' 830 has no detail rows; only its 小计 and the shared 东北内蒙古重点国有林区 合计 are
                    ' updated.
                    Case "830" '重点保护树种天然林。

                        iTop = GetRowNumberFromSTQW(oDSNull, "重点保护树种天然林", "小计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")
                        iTop = GetRowNumberFromSTQW(oDSNull, "东北内蒙古重点国有林区", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")


                    Case "900" '上述范围外的2001年试点面积。
                        iTop = GetRowNumberFromSTQW(oDSNull, "上述范围外的2001年试点面积", "合计", True)
                        If oRow.Item("ssfq") = "01" Then
                            oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn + 7)) + oRow.Item("MJ")
                        End If

                        oDSNull.Tables(0).Rows(iTop).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(iTop).Item(iDLColumn)) + oRow.Item("MJ")

                    ' An STQW matching none of the cases still reaches the grand total below, so
                    ' row 0 can exceed the sum of the category 合计 rows.
                    Case Else
                End Select
                ' Every row that passed the DL mapping is added to the grand total in row 0,
                ' whatever its STQW.
                If oRow.Item("ssfq") = "01" Then
                    oDSNull.Tables(0).Rows(0).Item(iDLColumn + 7) = Convert.ToDouble(oDSNull.Tables(0).Rows(0).Item(iDLColumn + 7)) + oRow.Item("MJ")
                End If

                oDSNull.Tables(0).Rows(0).Item(iDLColumn) = Convert.ToDouble(oDSNull.Tables(0).Rows(0).Item(iDLColumn)) + oRow.Item("MJ")
            Next
            ' Fills the two total columns of every row, detail and header alike: index 3 gets
            ' indexes 4–9 and index 10 gets indexes 11–16. Both columns are still 0 here, so the
            ' sums start from zero. In the example, 25000 in indexes 6 and 13 adds 25000 to
            ' indexes 3 and 10.
            For i = 0 To oDSNull.Tables(0).Rows.Count - 1
                For k = 4 To 9
                    oDSNull.Tables(0).Rows(i).Item(3) = oDSNull.Tables(0).Rows(i).Item(3) + oDSNull.Tables(0).Rows(i).Item(k)
                Next
                For k = 11 To 16
                    oDSNull.Tables(0).Rows(i).Item(10) = oDSNull.Tables(0).Rows(i).Item(10) + oDSNull.Tables(0).Rows(i).Item(k)
                Next
            Next
        End If
        ' Divides every numeric cell by 10000, on the no-data path as well; the example's 25000
        ' becomes 2.5 in C1, C4, C8 and C11.
        For Each oRow In oDSNull.Tables(0).Rows
            For i = 3 To 16
                oRow(i) = oRow(i) / 10000
            Next
        Next

        Return oDSNull

    End Function
    ''' <summary>
    ''' Scans all rows for one whose CB equals sSTQW and whose C0 equals sSTQWMC; at the first such
    ''' row it sets bInsert to False and returns that index. With no match, it returns the index of
    ''' the last row whose CB equals sSTQW and leaves bInsert as passed, or returns 0 if no row has
    ''' that CB. Example: with only the 江河源头 header at row 1, a new name returns 1 and is inserted
    ''' at 2; the next new name returns 2 and is inserted at 3.
    ''' </summary>
    Private Function GetRowNumberFromSTQW(ByVal aDS As DataSet, ByVal sSTQW As String, ByVal sSTQWMC As String, Optional ByRef bInsert As Boolean = True) As Integer
        Dim i As Integer
        Dim j As Integer
        Dim iPreRowNumber As Integer
        iPreRowNumber = 0
        For i = 0 To aDS.Tables(0).Rows.Count - 1
            If aDS.Tables(0).Rows(i).Item(1) = sSTQW Then
                iPreRowNumber = i
                If aDS.Tables(0).Rows(i).Item(2) = sSTQWMC Then
                    bInsert = False
                    Return i
                End If
            End If
        Next
        Return iPreRowNumber
    End Function
    ''' <summary>
    ''' Builds the skeleton: a table named T1 gets 17 rows before any columns exist, then the report
    ''' columns from AddColumn. Every cell holds DBNull until InitTable fills it.
    ''' </summary>
    Private Function GetEmptyDS() As DataSet
        Dim i As Integer
        Dim oDS As New DataSet
        Dim oNewRow As DataRow
        oDS.Tables.Add("T1")
        For i = 0 To 16
            oDS.Tables(0).Rows.Add(oDS.Tables(0).NewRow())
        Next
        AddColumn(oDS)

        Return oDS
    End Function
    ''' <summary>
    ''' Loads the report for the configured year and shows it in GridControl1 through the table's
    ''' DefaultView, using whatever gstrBHDJ4Stat currently holds.
    ''' </summary>
    Public Sub BindDataSource()
        Dim oDS As DataSet
        Dim sYear As String
        sYear = GetConfigYear()
        oDS = FillData(sYear)
        Me.GridControl1.DataSource = oDS.Tables(0).DefaultView
    End Sub
    ''' <summary>
    ''' Builds the report with the level forced to 国家级重点 and hands it to CreateDataTable under the
    ''' name UCGYLReport2. The value saved in sTmp is written back to gstrBHDJ4Stat after
    ''' CreateDataTable returns.
    ''' </summary>
    Public Sub CreateTable()
        Dim sTmp As String
        sTmp = gstrBHDJ4Stat
        gstrBHDJ4Stat = "国家级重点"
        DataTMPSet = FillData(GetConfigYear)
        If DataTMPSet.Tables.Count = 0 Then
            Exit Sub
        End If
        Me.CreateDataTable("UCGYLReport2", DataTMPSet)
        gstrBHDJ4Stat = sTmp
    End Sub
End Class
