' Runs a filtered query for the data category named by the query button's Tag and binds the result
' to the grid. Each Case builds a SQL string from the required county selector and the optional
' filter editors. Text values pass through QuoteSql and numbers through SqlNumber before being
' concatenated into the string, which goes to dbClass.getds. After binding, each case hides its
' code and ID columns and enables delete and update only when rows came back. The handler also
' sets the IfQueryOrNo and IfGetFouce flags that the rest of the partial class reads.
Imports System.Data.SqlClient
Imports Quanevo.MIS.StringOperator
Imports System.Windows.Forms
Imports DataOperator

Partial Public Class FormGYLDataQuery
    Inherits FormDataEdit

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' literal that the caller
    ''' writes around it, e.g. O'Neil becomes O''Neil; Convert.ToString turns Nothing into an empty
    ''' string, so an unset editor yields ''.
    ''' </summary>
    Private Function QuoteSql(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Renders a value as a bare SQL number using invariant culture, so the decimal point is always
    ''' "."; e.g. " 2015 " gives 2015, "1,200.5" gives 1200.5, and text that does not parse gives
    ''' the literal NULL instead of broken SQL.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Dim n As Decimal
        If Decimal.TryParse(Convert.ToString(value).Trim(), System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, n) Then
            Return n.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    Public Sub BTNQUERY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNQUERY.Click
        '修复bug，显示不同查询所呈现的结果
        Me.GridControl1.DataSource = Nothing
        Dim gtDb As New dbClass
        '设置全局变量
        IfQueryOrNo = True
        IfGetFouce = False
        '设置查询结果为false
        If GYLXBMX_DWMC.EditValue = "" Then
            MsgBox("请选择要查询的县！", MsgBoxStyle.Information, "提示")
            IfQueryOrNo = False
            GYLXBMX_DWMC.Focus()

            Exit Sub
        End If
        Dim ds As New DataSet
        Dim sql As String
        ' The Tag decides which table is queried; a Tag matching no Case runs nothing and leaves
        ' the grid cleared.
        Select Case BTNQUERY.Tag
            Case "xbsj"
                ' Sub-compartment list with optional ranger. The ranger key ghxbh packs the
                ' 12-char village code, then LB, one separator character, then XB. With LB "05",
                ' LB is chars 13-14 and XB starts at 12+2+2 = 16. The outer joins keep
                ' sub-compartments that have no ranger, leaving ranger fields null.
                sql = "Select b.DISTNAME AS 村（工区）,a.CUN as 村代码,a.LB As 林班号,a.ZU As 村民组,a.XB As 小班号,a.QSZMC as 权属者名称,a.XDM As 小地名,a.JDSH As 界定书号,a.XBMJ As 小班面积,a.NF as 年份,a.BHDJ as 管理级别,d.hlyid as 护林员ID,c.hlyxm as 护林员 " & _
                "From (((GYLXBMX a inner join TS_DISTRICT b on a.cun=b.DISTCODE) left outer join HLYghXBH d on a.cun=left(d.ghxbh,12) and a.lb=mid(d.ghxbh,13,len(a.lb)) and a.xb=mid(d.ghxbh,12+len(a.lb)+2)) left outer join HLYJF c on d.hlyid=c.hlyid)" & _
                    "where a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"
                ' Each optional filter is added only when its editor is non-empty, so a blank
                ' editor means no restriction on that column.
                If GYLXBMX_XIANG.EditValue <> "" Then
                    sql += " And a.XIANG = '" & QuoteSql(GYLXBMX_XIANG.EditValue) & "'"
                End If
                If GYLXBMX_CUN.EditValue <> "" Then
                    sql += " And a.CUN = '" & QuoteSql(GYLXBMX_CUN.EditValue) & "'"
                End If
                If GYLXBMX_NF.EditValue <> "" Then
                    ' The year is inserted unquoted as a number; a non-numeric year becomes
                    ' "a.NF=NULL".
                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                If GYLXBMX_BHDJ.EditValue <> "" Then
                    sql += " and a.BHDJ='" & QuoteSql(GYLXBMX_BHDJ.EditValue) & "'"
                End If
                If GYLXBMX_LB.EditValue <> "" Then
                    sql += " And a.LB='" & QuoteSql(GYLXBMX_LB.EditValue) & "'"
                End If
                If GYLXBMX_XB.EditValue <> "" Then
                    sql += " And a.XB='" & QuoteSql(GYLXBMX_XB.EditValue) & "'"
                End If
                ' Sorting by village name, forest block, sub-compartment and owner groups rows
                ' from the same village together in the grid.
                sql += " order by b.DISTNAME,a.LB,a.XB,a.QSZMC"
                ds = gtDb.getds(sql)
                ' getds returning Nothing ends the handler with the grid still cleared and the
                ' buttons left as they were.
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                ' These strings must match the AS aliases in the SELECT above; the hidden columns
                ' stay in the bound table for the edit and delete logic but are not shown.
                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("村代码").Visible = False
                Me.GridView1.Columns("管理级别").Visible = False
                Me.GridView1.Columns("护林员ID").Visible = False
                ' Delete and update are only offered when the result has at least one row.
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If

            Case "nhsj"
                ' Household subsidy rows. The comma join with a.cun=b.DISTCODE drops rows whose
                ' village code has no district entry.
                sql = "select b.DISTNAME AS 村（工区）,a.CUN as 村代码,a.NF as 年份,a.NHXM as 权属者名称,a.FHMJ AS 分户面积,a.YSJE AS 预算金额,a.BFJE AS 拨付金额,a.SFJE AS 实发金额,a.NHID AS 农户ID " & _
                    "from NHBCZJ a,TS_DISTRICT b " & _
                    "Where a.cun=b.DISTCODE and a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"

                If GYLXBMX_XIANG.EditValue <> "" Then

                    sql += " And a.XIANG = '" & QuoteSql(GYLXBMX_XIANG.EditValue) & "'"
                End If
                If GYLXBMX_CUN.EditValue <> "" Then

                    sql += " And a.CUN = '" & QuoteSql(GYLXBMX_CUN.EditValue) & "'"
                End If
                If GYLXBMX_NF.EditValue <> "" Then

                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If

                If NHBCZJ_nhxm.EditValue <> "" Then
                    ' The name filter is trimmed and wrapped in % for a contains match. QuoteSql
                    ' escapes quotes only, so % or _ typed by the user still act as LIKE
                    ' wildcards.
                    sql += " And a.NHXM like '%" & QuoteSql(Trim(NHBCZJ_nhxm.EditValue)) & "%'"
                End If
                sql += " order by b.DISTNAME,a.NHXM"
                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                Me.GridView1.Columns("农户ID").Visible = False
                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("村代码").Visible = False
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If

            Case "hlysj"
                ' Ranger funding rows, joined to district names the same way as the household
                ' query, with a contains match on the ranger name.
                sql = "select b.DISTNAME as 村（工区）,a.CUN as 村代码,a.NF as 年份,a.hlyxm as 护林员姓名,a.zrqh as 责任区号,a.hlmj as 护林面积,a.hlyid AS 护林员ID from HLYJF a,TS_DISTRICT b " & _
                     "Where a.cun=b.DISTCODE and a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"

                If GYLXBMX_XIANG.EditValue <> "" Then

                    sql += " And a.XIANG = '" & QuoteSql(GYLXBMX_XIANG.EditValue) & "'"
                End If
                If GYLXBMX_CUN.EditValue <> "" Then

                    sql += " And a.CUN = '" & QuoteSql(GYLXBMX_CUN.EditValue) & "'"
                End If
                If GYLXBMX_NF.EditValue <> "" Then

                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                If HLYJF_hlyxm.EditValue <> "" Then
                    sql += " And a.hlyxm like '%" & QuoteSql(Trim(HLYJF_hlyxm.EditValue)) & "%'"
                End If
                sql += " order by b.DISTNAME,a.hlyxm"

                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                Me.GridView1.Columns("护林员ID").Visible = False
                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("村代码").Visible = False
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If
            Case "jgrsj"
                ' Supervisor wages are kept per county in a.xian, so the county selector value is
                ' compared with xian instead of DWMC. Township and village filters do not apply.
                ' Unlike the other name filters, this one is not trimmed.
                sql = "select b.DISTNAME AS 县,a.xian as 县代码,a.id as ID,a.nf as 年份,a.jgrxm as 监管人姓名,a.ysgz as 预算工资, a.bfje as 拨付金额,a.sfgz as 实发工资 from JGRJF a,TS_DISTRICT b " & _
                                    "Where  a.xian=b.DISTCODE and a.xian='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"

                If GYLXBMX_NF.EditValue <> "" Then
                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                If JGRJF_jgrxm.EditValue <> "" Then
                    sql += " And a.jgrxm like '%" & QuoteSql(JGRJF_jgrxm.EditValue) & "%'"

                End If
                sql += " order by b.DISTNAME,a.jgrxm"
                ds = gtDb.getds(sql)

                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                Me.GridView1.Columns("ID").Visible = False
                Me.GridView1.Columns("县代码").Visible = False
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If
            Case "fybzsj"
                ' Tending and replanting funds per township. The code dictionary join is
                ' restricted to one class, so a row whose lx code has no entry in that class is
                ' excluded. The visible type text comes from c.codename while the code stays
                ' hidden.
                sql = "select b.DISTNAME as 乡（镇、场）,a.xiang as 乡代码,a.nf as 年份,a.lx as 类型代码, c.codename as 类型,a.mj as 面积,a.ysje as 预算金额,a.bfje as 拨付金额,a.sfje as 实发金额,a.gljb as 管理级别代码 from FYBZJF a,TS_DISTRICT b,TS_CODEDICTIONARY c " & _
                      "Where a.xiang=b.DISTCODE and a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "' and a.lx=c.codeid and c.classid='抚育补植类型'"

                If GYLXBMX_XIANG.EditValue <> "" Then
                    sql += " And a.XIANG = '" & QuoteSql(GYLXBMX_XIANG.EditValue) & "'"

                End If
                If GYLXBMX_NF.EditValue <> "" Then
                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)

                End If
                If FYBZJF_lx.EditValue <> "" Then
                    sql += " And a.lx='" & QuoteSql(FYBZJF_lx.EditValue) & "'"
                End If
                ' Ordering is by township name, then type name.
                sql += " order by b.DISTNAME,c.codename"
                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)

                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("乡代码").Visible = False
                Me.GridView1.Columns("类型代码").Visible = False
                Me.GridView1.Columns("管理级别代码").Visible = False
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If
            Case "ggglsj"
                ' Project rows joined to county name, project category name and engineering name.
                ' A row missing any of the three lookups is dropped. This query has no ORDER BY,
                ' so row order is whatever the database returns.
                sql = "select a.ywc as 项目状态,b.DISTNAME AS 县,a.DWMC as 县代码,a.nf as 年份,a.xmlb as 项目类别代码,c.codename as 项目类别,d.GCMC as 工程名称,a.gcdm as 工程名称代码,a.dw as 单位,a.ggzb AS 规格指标,a.sl as 数量,a.gljb as 管理级别代码 from GGGLZCXM a,TS_DISTRICT b,TS_CODEDICTIONARY c,XMLB d " & _
                      "Where c.classid='项目类别' and c.codeid=a.xmlb and d.xmid=a.xmlb and d.gcdm=a.gcdm and a.DWMC=b.DISTCODE and a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"

                If GYLXBMX_NF.EditValue <> "" Then
                    sql += " And a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                If GGGLZCXM_xmlb.EditValue <> "" Then
                    sql += " And a.xmlb='" & QuoteSql(GGGLZCXM_xmlb.EditValue) & "'"
                End If
                If GGGLZCXM_gcdm.EditValue <> "" Then
                    sql += " And a.gcdm='" & QuoteSql(GGGLZCXM_gcdm.EditValue) & "'"
                End If
                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("县代码").Visible = False
                ' The project status column (ywc) is selected but hidden along with the code
                ' columns.
                Me.GridView1.Columns("项目状态").Visible = False
                Me.GridView1.Columns("管理级别代码").Visible = False
                Me.GridView1.Columns("项目类别代码").Visible = False
                Me.GridView1.Columns("工程名称代码").Visible = False
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If

            Case "ddjcsj"
                ' Monitoring points come from a single table with no district join. Rows carry
                ' only the raw village code, there is no ORDER BY, and no columns are hidden, so
                ' the code and year columns stay visible.
                sql = "Select CUN AS 村代码,BIANHAO As 编号,DJ As 东经,BW As 北纬,JDSH As 界定书号,XBLX As 小班类型,XBMJ As 小班面积,NF as 年份 " & _
                    "From DDJCSJ  where DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"
                If GYLXBMX_XIANG.EditValue <> "" Then
                    sql += " And XIANG = '" & QuoteSql(GYLXBMX_XIANG.EditValue) & "'"
                End If
                If GYLXBMX_CUN.EditValue <> "" Then
                    sql += " And CUN = '" & QuoteSql(GYLXBMX_CUN.EditValue) & "'"
                End If
                If GYLXBMX_NF.EditValue <> "" Then
                    sql += " And NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                If DDJCSJ_BIANHAO.EditValue <> "" Then
                    ' The point number is matched exactly rather than with LIKE.
                    sql += " And BIANHAO='" & QuoteSql(DDJCSJ_BIANHAO.EditValue) & "'"
                End If
                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If
            Case "bhglqk"
                ' Repeats the county check made at the top of the handler, but this branch does
                ' not reset IfQueryOrNo.
                If GYLXBMX_DWMC.EditValue = "" Then
                    MsgBox("请选择要查询的县！！", MsgBoxStyle.Information, "提示")
                    GYLXBMX_DWMC.Focus()
                    Exit Sub
                End If
                ' Protection and management summary per county and year. ID is unqualified and
                ' resolves to the BHGLQK column that is hidden below.
                sql = "select ID as ID,b.DISTNAME AS 县,a.DWMC as 县代码,a.NF as 年份,a.zhmj as 灾害面积,a.bgmj as 变更面积,a.AJCS as 发生林政案件次数 from BHGLQK a,TS_DISTRICT b " & _
                    "Where a.DWMC=b.DISTCODE and a.DWMC='" & QuoteSql(GYLXBMX_DWMC.EditValue) & "'"
                If GYLXBMX_NF.EditValue <> "" Then
                    ' This filter text starts with "and" with no leading space, directly after the
                    ' closing quote of the county literal.
                    sql += "and a.NF=" & SqlNumber(GYLXBMX_NF.EditValue)
                End If
                ds = gtDb.getds(sql)
                If ds Is Nothing Then
                    Exit Sub
                End If
                Me.GridControl1.DataSource = ds.Tables(0)
                Me.GridView1.Columns("ID").Visible = False
                Me.GridView1.Columns("年份").Visible = False
                Me.GridView1.Columns("县代码").Visible = False
                ' Same rule as the other categories: the edit buttons follow whether any rows were
                ' returned.
                If ds.Tables(0).Rows.Count < 1 Then
                    BTNDEL.Enabled = False
                    BTNUPDATA.Enabled = False
                Else
                    BTNUPDATA.Enabled = True
                    BTNDEL.Enabled = True
                End If
        End Select
    End Sub
End Class
