' The client's year database (its build step makes one in bin/app, see DataTests.vbproj) through 005's DataOperatorLocal and 008's
' DBAccessOledb. Each test copies <app>/config and <app>/data/GYL2026.mdb, adds a parcel of 2025, copies that
' database as GYL2025.mdb and runs from <app>/bin, as the client does.
Public Class LocalDatabaseTests
    Implements IDisposable

    ''' <summary>
    ''' Resolves two folders up from the test binaries to the app folder made by the build step; the
    ''' constructor copies only its config files and GYL2026.mdb from here, so the built folder
    ''' itself is never written to.
    ''' </summary>
    Private Shared ReadOnly Built As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "app"))
    ''' <summary>
    ''' Captured at construction so that Dispose can put back the working directory, which the
    ''' constructor moves into the copy's bin.
    ''' </summary>
    Private ReadOnly m_sOldDir As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' A new GUID-named folder for each test instance, so no two tests share a database copy;
    ''' Dispose deletes the whole tree.
    ''' </summary>
    Private ReadOnly m_sApp As String = Path.Combine(Path.GetTempPath(), "gyltest" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Created only after the working directory is the copy's bin, as the client runs.
    ''' </summary>
    Private ReadOnly m_oOp As Quanevo.MIS.DataOperator.IDataOperator

    ''' <summary>
    ''' The order matters: Sql writes to the database that the copied SYS.config names, so the
    ''' config must be in place first, and GYL2025.mdb is copied only after the insert so that it
    ''' also holds the 2025 parcel.
    ''' </summary>
    Public Sub New()
        For Each sDir As String In New String() {"bin", "config", "data"}
            Directory.CreateDirectory(Path.Combine(m_sApp, sDir))
        Next
        For Each sFile As String In Directory.GetFiles(Path.Combine(Built, "config"))
            File.Copy(sFile, Path.Combine(m_sApp, "config", Path.GetFileName(sFile)))
        Next
        File.Copy(Path.Combine(Built, "data", "GYL2026.mdb"), Path.Combine(m_sApp, "data", "GYL2026.mdb"))
        ' The parcel has NF 2025 and XBMJ 9; LastYearReadOpensLastYearsDatabase expects SUM(XBMJ)
        ' to be exactly 9.0, so no other row of the table may carry an area.
        Sql(m_sApp, "INSERT INTO GYLXBMX (DWMC,XIANG,CUN,LB,XB,NF,XBMJ) VALUES (?,?,?,?,?,?,?)", "990101", "990101001", "990101001001", "0001", "1", 2025, 9)
        File.Copy(Path.Combine(m_sApp, "data", "GYL2026.mdb"), Path.Combine(m_sApp, "data", "GYL2025.mdb"))
        ' Must come before FactoryCreate, so the operator starts in the same working directory as
        ' the client.
        Directory.SetCurrentDirectory(Path.Combine(m_sApp, "bin"))
        m_oOp = CType(New Quanevo.MIS.DataOperator.DataOperatorFactoryLocal().FactoryCreate(), Quanevo.MIS.DataOperator.IDataOperator)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restored before the delete, so later tests do not run inside a folder that no longer
        ' exists.
        Directory.SetCurrentDirectory(m_sOldDir)
        Directory.Delete(m_sApp, True)
    End Sub

    ' A second connection of the kind the client opens itself (OleDbConnection), on a settings value.
    Private Function OpenConnection(ByVal sConnString As String) As IDbConnection
        ' Makes a new instance of the type of the operator's own Conn by reflection, so the test
        ' uses the client's connection class without naming it; the cast throws unless m_oOp is a
        ' DataOperatorLocal.
        Dim conn As IDbConnection = CType(Activator.CreateInstance(CType(m_oOp, Quanevo.MIS.DataOperator.DataOperatorLocal).Conn.GetType()), IDbConnection)
        conn.ConnectionString = sConnString
        conn.Open()
        Return conn
    End Function

    ''' <summary>
    ''' Returns the first column of every row of the first table; a null DataSet fails the
    ''' assertion, and no rows gives an empty array.
    ''' </summary>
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
        ' The six underscores in LIKE match only six-character codes, and the expected one-element
        ' array means the shipped data holds exactly one such code.
        Assert.Equal(New Object() {"990101"}, Column("SELECT distcode FROM ts_district WHERE distcode LIKE '______'"))
    End Sub

    <Fact>
    Public Sub GetCodeDictNamesTheDropDownClassAndItsCodes()
        ' GetCodeDict returns Object, hence the cast; row 0 is the entry for the one table code
        ' asked for.
        Dim ds As DataSet = CType(m_oOp.GetCodeDict(New String() {"NHBCZJ"}), DataSet)
        Dim r As DataRow = ds.Tables(0).Rows(0)
        Assert.Equal("gljb", r("FIELDCODE"))
        ' InitPageDropdownList fills the control from the class that INCLUDEITEM names.
        Assert.Equal("11", Sql(m_sApp, "select codeid from ts_codedictionary where classid = ? order by codeid", r("INCLUDEITEM")).Rows(0)(0))
    End Sub

    ' dbClass.getdslastyear: the same key read for year - 1 opens GYL2025.mdb.
    <Fact>
    Public Sub LastYearReadOpensLastYearsDatabase()
        Using conn As IDbConnection = OpenConnection(Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValueLastYear("CONSTRING_OLEDB_GYL"))
            ' The SUM comes back as one row with one column; CDbl turns whatever numeric type the
            ' provider returns into a Double, so 9 compares equal to 9.0.
            Dim ds As DataSet = New Quanevo.GIS.Utilities.DBAccessOledb(conn).GetDataSet("SELECT SUM(XBMJ) FROM GYLXBMX")
            Assert.Equal(9.0, CDbl(ds.Tables(0).Rows(0)(0)))
        End Using
    End Sub

    ' FormXBDataImport: [gylxbmx$A1:AQ30] of the "Excel 8.0" source, first row as names, 43 columns.
    <Fact>
    Public Sub XlsRangeReadsWithHeaderRow()
        ' HSSF writes the older .xls format; the sheet name is the one the range query addresses
        ' as [gylxbmx$...].
        Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet("gylxbmx")
        Dim sHeads() As String = {"县", "乡", "村", "林班", "小班", "年份"}
        ' The codes stay strings so that "0003" keeps its leading zeros; the year is a Double
        ' because Excel stores every number as one.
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
            ' A1:AQ30 spans columns A to AQ: 26 for A to Z plus 17 for AA to AQ gives 43. The
            ' header row names six of them, and the empty ones still count.
            Dim dt As DataTable = New Quanevo.GIS.Utilities.DBAccessOledb(conn).GetDataSet("SELECT * FROM [gylxbmx$A1:AQ30]").Tables(0)
            Assert.Equal(43, dt.Columns.Count)
            Assert.Equal("0003", dt.Rows(0)("林班"))
            Assert.Equal(2026.0, dt.Rows(0)("年份"))
        End Using
    End Sub
End Class
