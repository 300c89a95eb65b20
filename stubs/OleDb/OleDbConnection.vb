' Stand-in for System.Data.OleDb.OleDbConnection/OleDbTransaction (Jet 4.0): an Access .mdb is a SQLite file (Mono.Data.Sqlite), an "Excel 8.0" source an .xls read through NPOI.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Private m_sConnString As String = ""
        Private m_oSqlite As Mono.Data.Sqlite.SqliteConnection
        Private m_bOpen As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_sConnString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_sConnString
            End Get
            Set(ByVal value As String)
                m_sConnString = If(value, "")
            End Set
        End Property

        Private Function Setting(ByVal sKey As String) As String
            Dim b As New Common.DbConnectionStringBuilder()
            b.ConnectionString = m_sConnString
            Dim o As Object = Nothing
            If b.TryGetValue(sKey, o) Then Return CStr(o)
            Return ""
        End Function

        ' The Data Source as a full path of this machine (Access paths use backslashes).
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim s As String = Setting("Data Source")
                If s = "" Then Return ""
                Return IO.Path.GetFullPath(s.Replace("\"c, IO.Path.DirectorySeparatorChar))
            End Get
        End Property

        Friend ReadOnly Property IsExcel() As Boolean
            Get
                Return Setting("Extended Properties").StartsWith("Excel", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property

        Friend ReadOnly Property Sqlite() As Mono.Data.Sqlite.SqliteConnection
            Get
                If Not m_bOpen Then Throw New InvalidOperationException("The connection is not open.")
                Return m_oSqlite
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        ''' <summary>
        ''' ServerVersion is a fixed string here, while the real OleDbConnection reports the version
        ''' that the provider gives for the open source.
        ''' </summary>
        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return If(m_bOpen, ConnectionState.Open, ConnectionState.Closed)
            End Get
        End Property

        ' Like Jet, a missing file is an error (SQLite would create an empty one).
        Public Overrides Sub Open()
            Dim sFile As String = DataSource
            If Not IO.File.Exists(sFile) Then Throw New IO.FileNotFoundException("Could not find file '" & sFile & "'.", sFile)
            ' An Excel source opens no SQLite connection here and the connection is only marked
            ' open, while the real provider opens the data source itself at this point.
            If Not IsExcel Then
                Dim b As New Mono.Data.Sqlite.SqliteConnectionStringBuilder()
                b.DataSource = sFile
                m_oSqlite = New Mono.Data.Sqlite.SqliteConnection(b.ConnectionString)
                m_oSqlite.Open()
            End If
            m_bOpen = True
        End Sub

        Public Overrides Sub Close()
            If m_oSqlite IsNot Nothing Then m_oSqlite.Dispose()
            m_oSqlite = Nothing
            m_bOpen = False
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return DirectCast(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        ''' <summary>
        ''' The requested isolation level is ignored and SQLite's own default applies, whereas the
        ''' real OleDbConnection passes the level on to the provider.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Return New OleDbTransaction(Me, Sqlite.BeginTransaction())
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return CreateCommand()
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbTransaction
        Inherits Common.DbTransaction

        Private ReadOnly m_oConn As OleDbConnection
        Friend ReadOnly Inner As Common.DbTransaction

        Friend Sub New(ByVal conn As OleDbConnection, ByVal inner As Common.DbTransaction)
            m_oConn = conn
            Me.Inner = inner
        End Sub

        Protected Overrides ReadOnly Property DbConnection() As Common.DbConnection
            Get
                Return m_oConn
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class
End Namespace
