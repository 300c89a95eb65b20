' Stand-in for System.Data.OleDb.OleDbDataReader (Jet 4.0): the rows are read to the end at once into a table (no SQLite lock outlives the call); Excel 8.0 sheets come through NPOI.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly m_r As DataTableReader
        Private ReadOnly m_sNames() As String
        Private ReadOnly m_oSchema As DataTable

        Private Sub New(ByVal table As DataTable, ByVal names() As String, ByVal schema As DataTable)
            m_r = New DataTableReader(table)
            m_sNames = names
            m_oSchema = schema
        End Sub

        ' The result's own column names (the table behind the reader needs unique ones).
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return m_sNames(ordinal)
        End Function

        ' The provider's schema (base table, keys) that OleDbCommandBuilder needs.
        Public Overrides Function GetSchemaTable() As DataTable
            If m_oSchema IsNot Nothing Then Return m_oSchema
            Return m_r.GetSchemaTable()
        End Function

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return m_r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return m_r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return m_r.IsClosed
            End Get
        End Property

        ''' <summary>
        ''' This is -1 here even after an INSERT, UPDATE or DELETE, whereas the real reader gives
        ''' the number of rows those statements changed.
        ''' </summary>
        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return -1
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return m_r.GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_r.GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Sub Close()
            m_r.Close()
        End Sub

        Public Overrides Function Read() As Boolean
            Return m_r.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return m_r.NextResult()
        End Function

        ''' <summary>
        ''' Only a case-insensitive search is made here, taking the first match. The real reader
        ''' tries an exact-case match first, so with two names differing only in case this stub can
        ''' return the other column.
        ''' </summary>
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To m_sNames.Length - 1
                If String.Equals(m_sNames(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return m_r.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return m_r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return m_r.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return m_r.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return m_r.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return m_r.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return m_r.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return m_r.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return m_r.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return m_r.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return m_r.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return m_r.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return m_r.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return m_r.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return m_r.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return m_r.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return m_r.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return m_r.GetEnumerator()
        End Function

        Friend Shared Function Create(ByVal names() As String, ByVal types() As Type, ByVal rows As Collections.Generic.List(Of Object()), ByVal schema As DataTable) As OleDbDataReader
            Dim dt As New DataTable("Table")
            For i As Integer = 0 To names.Length - 1
                Dim sName As String = names(i)
                If sName = "" OrElse dt.Columns.Contains(sName) Then sName = "Column" & (i + 1)
                dt.Columns.Add(sName, types(i))
            Next
            For Each values As Object() In rows
                dt.Rows.Add(values)
            Next
            Return New OleDbDataReader(dt, names, schema)
        End Function

        Friend Shared Function ReadAll(ByVal r As Common.DbDataReader, ByVal bSchemaOnly As Boolean) As OleDbDataReader
            Dim names(r.FieldCount - 1) As String
            Dim types(r.FieldCount - 1) As Type
            For i As Integer = 0 To r.FieldCount - 1
                names(i) = r.GetName(i)
                types(i) = r.GetFieldType(i)
            Next
            Dim rows As New Collections.Generic.List(Of Object())
            If bSchemaOnly Then Return Create(names, types, rows, r.GetSchemaTable())
            While r.Read()
                Dim values(r.FieldCount - 1) As Object
                r.GetValues(values)
                rows.Add(values)
            End While
            ' Outside schema-only reads, the source reader's schema is dropped and GetSchemaTable
            ' answers from the copied table. The real reader's schema always comes from the
            ' provider.
            Return Create(names, types, rows, Nothing)
        End Function
    End Class

    ' "SELECT * FROM [sheet$]" or "[sheet$A1:AQ30]" on an .xls: the first row of the range names the columns (HDR=Yes);
    ' a column whose cells are all numbers is Double, any other String; empty cells are DBNull.
    Friend Module ExcelSheet

        Friend Function Read(ByVal sFile As String, ByVal sql As String) As OleDbDataReader
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sql, "\[([^\]\$]+)\$([A-Za-z]+\d+:[A-Za-z]+\d+)?\]")
            If Not m.Success Then Throw New InvalidOperationException("Syntax error in FROM clause.")
            Dim book As NPOI.SS.UserModel.IWorkbook
            Using fs As New IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.Read)
                book = New NPOI.HSSF.UserModel.HSSFWorkbook(fs)
            End Using
            Dim sheet As NPOI.SS.UserModel.ISheet = book.GetSheet(m.Groups(1).Value)
            If sheet Is Nothing Then Throw New InvalidOperationException("'" & m.Groups(1).Value & "$' is not a valid name.")
            Dim iTop, iBottom, iLeft, iRight As Integer
            If m.Groups(2).Success Then
                Dim range As NPOI.SS.Util.CellRangeAddress = NPOI.SS.Util.CellRangeAddress.ValueOf(m.Groups(2).Value)
                iTop = range.FirstRow : iBottom = range.LastRow : iLeft = range.FirstColumn : iRight = range.LastColumn
            Else
                iTop = sheet.FirstRowNum : iBottom = sheet.LastRowNum : iLeft = 0 : iRight = -1
                For r As Integer = iTop To iBottom
                    If sheet.GetRow(r) IsNot Nothing Then iRight = Math.Max(iRight, sheet.GetRow(r).LastCellNum - 1)
                Next
            End If
            Dim n As Integer = iRight - iLeft + 1
            Dim names(n - 1) As String
            Dim types(n - 1) As Type
            Dim rows As New Collections.Generic.List(Of Object())
            For r As Integer = iTop To iBottom
                Dim values(n - 1) As Object
                For c As Integer = 0 To n - 1
                    values(c) = CellValue(sheet.GetRow(r), iLeft + c)
                Next
                If r = iTop Then
                    For c As Integer = 0 To n - 1
                        names(c) = If(IsDBNull(values(c)), "F" & (c + 1), Convert.ToString(values(c), Globalization.CultureInfo.InvariantCulture))
                    Next
                Else
                    rows.Add(values)
                End If
            Next
            ' Every row decides the type here: one non-number cell makes the whole column String
            ' and turns its numbers into text. Jet instead guesses from the first rows only (eight
            ' by default), takes the majority type and gives cells of another type as null.
            For c As Integer = 0 To n - 1
                types(c) = GetType(Double)
                For Each values As Object() In rows
                    If Not IsDBNull(values(c)) AndAlso Not TypeOf values(c) Is Double Then types(c) = GetType(String)
                Next
                If types(c) Is GetType(String) Then
                    For Each values As Object() In rows
                        If Not IsDBNull(values(c)) Then values(c) = Convert.ToString(values(c), Globalization.CultureInfo.InvariantCulture)
                    Next
                End If
            Next
            Return OleDbDataReader.Create(names, types, rows, Nothing)
        End Function

        Private Function CellValue(ByVal row As NPOI.SS.UserModel.IRow, ByVal iCol As Integer) As Object
            Dim cell As NPOI.SS.UserModel.ICell = If(row Is Nothing, Nothing, row.GetCell(iCol))
            If cell Is Nothing Then Return DBNull.Value
            Dim t As NPOI.SS.UserModel.CellType = cell.CellType
            If t = NPOI.SS.UserModel.CellType.Formula Then t = cell.CachedFormulaResultType
            Select Case t
                Case NPOI.SS.UserModel.CellType.Numeric
                    Return cell.NumericCellValue
                Case NPOI.SS.UserModel.CellType.String
                    If cell.StringCellValue = "" Then Return DBNull.Value
                    Return cell.StringCellValue
                ' A Boolean cell therefore makes its column String, holding "True" or "False",
                ' where Jet would report a Boolean column.
                Case NPOI.SS.UserModel.CellType.Boolean
                    Return cell.BooleanCellValue
            End Select
            Return DBNull.Value
        End Function
    End Module
End Namespace
