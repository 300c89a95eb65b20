' The client's year database (001_Client/data SQL) through 005's DataOperatorLocal and 008's DBAccessOledb,
' with SQL as the client sends it. Each test makes <app>/bin, <app>/config, <app>/data/GYL2026.mdb and GYL2025.mdb
' and runs from <app>/bin, as the client does.
Public Class LocalDatabaseTests
    Implements IDisposable

    Private ReadOnly m_sOldDir As String = Directory.GetCurrentDirectory()
    Private ReadOnly m_sApp As String = Path.Combine(Path.GetTempPath(), "gyltest" & Guid.NewGuid().ToString("N"))
    Private ReadOnly m_oOp As Quanevo.MIS.DataOperator.IDataOperator

    Private Const PLOTS As String =
        "INSERT INTO GYLXBMX (DWMC,XIANG,CUN,LB,XB,NF,QSZMC,XBMJ,BHDJ) VALUES ('990101','990101001','990101001001','0001','1',2026,'王五',3.5,'11');" &
        "INSERT INTO GYLXBMX (DWMC,XIANG,CUN,LB,XB,NF,QSZMC,XBMJ,BHDJ) VALUES ('990101','990101001','990101001001','0001','2',2026,'王五',4,'11');" &
        "INSERT INTO HLYJF (HLYID,NF,HLYXM,CUN) VALUES (1,2026,'李四','990101001001');" &
        "INSERT INTO HLYGHXBH VALUES (1,'9901010010010001-2',2026);" &
        "INSERT INTO NHBCZJ (NHID,NF,NHXM,CUN) VALUES (3,2026,'王五','990101001001');"

    Public Sub New()
        For Each sDir As String In New String() {"bin", "config", "data"}
            Directory.CreateDirectory(Path.Combine(m_sApp, sDir))
        Next
        File.Copy(Shipped("DBConfig.xml"), Path.Combine(m_sApp, "config", "DBConfig.xml"))
        File.WriteAllLines(Path.Combine(m_sApp, "config", "SYS.config"), New String() {"2026", "6"})
        MakeDatabase(2026, PLOTS)
        MakeDatabase(2025, "INSERT INTO GYLXBMX (DWMC,XIANG,CUN,LB,XB,NF,XBMJ) VALUES ('990101','990101001','990101001001','0001','1',2025,9);")
        Directory.SetCurrentDirectory(Path.Combine(m_sApp, "bin"))
        m_oOp = CType(New Quanevo.MIS.DataOperator.DataOperatorFactoryLocal().FactoryCreate(), Quanevo.MIS.DataOperator.IDataOperator)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(m_sOldDir)
        Directory.Delete(m_sApp, True)
    End Sub

    Private Shared Function Shipped(ByVal sName As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "app", sName)
    End Function

    ' The year database as the build makes it: the shipped schema and seed, then the test's rows.
    Private Sub MakeDatabase(ByVal iYear As Integer, ByVal sRows As String)
        Using conn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Path.Combine(m_sApp, "data", "GYL" & iYear & ".mdb"))
            conn.Open()
            Using cmd As Mono.Data.Sqlite.SqliteCommand = conn.CreateCommand()
                cmd.CommandText = File.ReadAllText(Shipped("GYL_schema.sql")) & File.ReadAllText(Shipped("GYL_seed.sql")) & sRows
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' A second connection of the kind the client opens itself (OleDbConnection), on a settings value.
    Private Function OpenConnection(ByVal sConnString As String) As IDbConnection
        Dim conn As IDbConnection = CType(Activator.CreateInstance(CType(m_oOp, Quanevo.MIS.DataOperator.DataOperatorLocal).Conn.GetType()), IDbConnection)
        conn.ConnectionString = sConnString
        conn.Open()
        Return conn
    End Function

    Private Function Column(ByVal sql As String) As Object()
        Dim ds As DataSet = m_oOp.GetDS(sql)
        Assert.NotNull(ds)
        Dim values As New List(Of Object)
        For Each r As DataRow In ds.Tables(0).Rows
            values.Add(r(0))
        Next
        Return values.ToArray()
    End Function

    <Fact>
    Public Sub GetDSFindsTheOneShippedCounty()
        Assert.Equal(New Object() {"990101"}, Column("SELECT distcode FROM ts_district WHERE distcode LIKE '______'"))
    End Sub

    <Fact>
    Public Sub GetCodeDictNamesTheDropDownClassAndItsCodes()
        Dim ds As DataSet = CType(m_oOp.GetCodeDict(New String() {"NHBCZJ"}), DataSet)
        Dim r As DataRow = ds.Tables(0).Rows(0)
        Assert.Equal("gljb", r("FIELDCODE"))
        ' InitPageDropdownList fills the control from the class that INCLUDEITEM names.
        Assert.Equal("11", Column("select codeid, codename from ts_codedictionary where classid = '" & CStr(r("INCLUDEITEM")) & "' order by codeid")(0))
    End Sub

    <Fact>
    Public Sub ExecuteSQLDeleteStar()
        m_oOp.ExecuteSQL("delete * from NHBCZJ where NHID=3 AND nf=2026")
        Assert.Empty(Column("select NHID from NHBCZJ"))
    End Sub

    <Fact>
    Public Sub ExecuteSQLTableQualifiedUpdateOfTheSQLBuilder()
        m_oOp.ExecuteSQL("update GYLXBMX set GYLXBMX.XBMJ=12.5,GYLXBMX.QSZMC='张三' where GYLXBMX.CUN='990101001001' and GYLXBMX.LB='0001' and GYLXBMX.XB='1'")
        Dim r As DataRow = m_oOp.GetDS("select XBMJ,QSZMC from GYLXBMX where cun='990101001001' and lb='0001' and xb='1' and nf=2026").Tables(0).Rows(0)
        Assert.Equal(12.5, CDbl(r("XBMJ")))
        Assert.Equal("张三", r("QSZMC"))
    End Sub

    ' xiaoban_ChooseWin: + joins text, so plots a ranger already guards are left out.
    <Fact>
    Public Sub PlusJoinsText()
        Assert.Equal(New Object() {"0001-1"}, Column("SELECT lb+'-'+xb as bm,xbmj FROM GYLXBMX WHERE cun='990101001001' and NF=2026 and BHDJ='11' and cun+lb+'-'+xb not in(select ghxbh from HLYghXBH) ORDER BY lb,xb "))
    End Sub

    ' LandDetailInputControl.3 and CompensationEntryControl.
    <Fact>
    Public Sub AmpersandAndCstrJoinText()
        Assert.Equal(New Object() {"0001"}, Column("SELECT lb FROM gylxbmx WHERE lb & xb = '00012' and cun = '990101001001'"))
        Assert.Equal(New Object() {"王五(3)"}, Column("select nhxm + '('+ Cstr(nhid)+')' from NHBCZJ where cun='990101001001' and nf=2026"))
    End Sub

    ' FormGYLDataQuery.4: nested joins, left/mid/len, numeric + and Chinese aliases.
    <Fact>
    Public Sub NestedJoinWithLeftMidLen()
        Dim ds As DataSet = m_oOp.GetDS("Select b.DISTNAME AS 村（工区）,a.XB As 小班号,c.hlyxm as 护林员 " &
            "From (((GYLXBMX a inner join TS_DISTRICT b on a.cun=b.DISTCODE) left outer join HLYghXBH d on a.cun=left(d.ghxbh,12) and a.lb=mid(d.ghxbh,13,len(a.lb)) and a.xb=mid(d.ghxbh,12+len(a.lb)+2)) left outer join HLYJF c on d.hlyid=c.hlyid)" &
            "where a.DWMC='990101' order by a.XB")
        Assert.Equal("示例村", ds.Tables(0).Rows(0)("村（工区）"))
        Assert.True(IsDBNull(ds.Tables(0).Rows(0)("护林员")))
        Assert.Equal("李四", ds.Tables(0).Rows(1)("护林员"))
    End Sub

    ' FormQWAdd: the next zone id from top 1, then the 6-value insert; the legacy "where lb=<class name>" finds it.
    <Fact>
    Public Sub TopOneAndPositionalInsertIntoSTQW()
        Dim iNext As Integer = CInt(Column("select top 1 stqwmcid from STQW where mcid='110100' order by stqwmcid desc")(0)) + 1
        m_oOp.ExecuteSQL("insert into STQW values('110','110100','江河源头(示例)','" & iNext & "','新区位','0') ")
        Assert.Equal(New Object() {"1101002"}, Column("select top 1 stqwmcid from STQW where mcid='110100' order by stqwmcid desc"))
        Assert.Equal(2, Column("select qwmc from STQW where lb='江河源头'").Length)
    End Sub

    ' dbClass.getdslastyear: the same key read for year - 1 opens GYL2025.mdb.
    <Fact>
    Public Sub LastYearReadOpensLastYearsDatabase()
        Using conn As IDbConnection = OpenConnection(Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValueLastYear("CONSTRING_OLEDB_GYL"))
            Dim ds As DataSet = New Quanevo.GIS.Utilities.DBAccessOledb(conn).GetDataSet("SELECT SUM(XBMJ) FROM GYLXBMX")
            Assert.Equal(9.0, CDbl(ds.Tables(0).Rows(0)(0)))
        End Using
    End Sub

    ' FormXBDataImport: [gylxbmx$A1:AQ30] of the "Excel 8.0" source, first row as names, 43 columns.
    <Fact>
    Public Sub XlsRangeReadsWithHeaderRow()
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet("gylxbmx")
        Dim sHeads() As String = {"县", "乡", "村", "林班", "小班", "年份"}
        Dim oValues() As Object = {"990101", "990101001", "990101001001", "0003", "5", 2026.0}
        Dim head As NPOI.SS.UserModel.IRow = sheet.CreateRow(0), row As NPOI.SS.UserModel.IRow = sheet.CreateRow(1)
        For c As Integer = 0 To 5
            head.CreateCell(c).SetCellValue(sHeads(c))
            If TypeOf oValues(c) Is Double Then row.CreateCell(c).SetCellValue(CDbl(oValues(c))) Else row.CreateCell(c).SetCellValue(CStr(oValues(c)))
        Next
        Using fs As New FileStream(Path.Combine(m_sApp, "data", "XBData.xls"), FileMode.Create)
            book.Write(fs)
        End Using
        Using conn As IDbConnection = OpenConnection(Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL_XBDATA"))
            Dim dt As DataTable = New Quanevo.GIS.Utilities.DBAccessOledb(conn).GetDataSet("SELECT * FROM [gylxbmx$A1:AQ30]").Tables(0)
            Assert.Equal(43, dt.Columns.Count)
            Assert.Equal("0003", dt.Rows(0)("林班"))
            Assert.Equal(2026.0, dt.Rows(0)("年份"))
        End Using
    End Sub
End Class
