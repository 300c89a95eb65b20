' Stand-in for System.Data.OleDb.OleDbCommand/OleDbParameter(Collection) (Jet 4.0): runs the Access SQL as SQLite SQL, ? parameters bound by position.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private m_sText As String = ""
        Private m_oConn As OleDbConnection
        Private m_oTrans As OleDbTransaction
        Private ReadOnly m_oParams As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            m_sText = cmdText
            m_oConn = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return m_sText
            End Get
            Set(ByVal value As String)
                m_sText = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' The timeout is stored but never passed to the SQLite command, so unlike OleDb no command
        ''' timeout applies.
        ''' </summary>
        Public Overrides Property CommandTimeout() As Integer = 30
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return m_oConn
            End Get
            Set(ByVal value As OleDbConnection)
                m_oConn = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As Common.DbConnection
            Get
                Return m_oConn
            End Get
            Set(ByVal value As Common.DbConnection)
                m_oConn = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows Property Transaction() As OleDbTransaction
            Get
                Return m_oTrans
            End Get
            Set(ByVal value As OleDbTransaction)
                m_oTrans = value
            End Set
        End Property

        Protected Overrides Property DbTransaction() As Common.DbTransaction
            Get
                Return m_oTrans
            End Get
            Set(ByVal value As Common.DbTransaction)
                m_oTrans = DirectCast(value, OleDbTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_oParams
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Common.DbParameterCollection
            Get
                Return m_oParams
            End Get
        End Property

        ''' <summary>
        ''' Does nothing in this stub, unlike OleDb, where Cancel asks the provider to stop a
        ''' running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, unlike OleDb, where Prepare creates a prepared version of the
        ''' command on the data source.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        ' The SQLite command for this one: translated text, transaction, parameters in order.
        Private Function SqliteCommand() As Mono.Data.Sqlite.SqliteCommand
            If m_oConn Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = m_oConn.Sqlite.CreateCommand()
            cmd.CommandText = AccessSql.ToSqlite(m_sText)
            ' A finished transaction (committed or rolled back) no longer binds the command.
            If m_oTrans IsNot Nothing AndAlso m_oTrans.Inner.Connection IsNot Nothing Then cmd.Transaction = DirectCast(m_oTrans.Inner, Mono.Data.Sqlite.SqliteTransaction)
            For Each p As OleDbParameter In m_oParams
                ' Only the value is copied, matched by position. DbType, Size and Direction are
                ' ignored, so unlike OleDb, output and return-value parameters never receive
                ' results.
                Dim sp As New Mono.Data.Sqlite.SqliteParameter()
                sp.Value = If(p.Value, DBNull.Value)
                cmd.Parameters.Add(sp)
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = SqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        ' The first column of the first row; Nothing when there is no row.
        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.Read() Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            If m_oConn IsNot Nothing AndAlso m_oConn.IsExcel Then
                If m_oConn.State <> ConnectionState.Open Then Throw New InvalidOperationException("The connection is not open.")
                Return ExcelSheet.Read(m_oConn.DataSource, m_sText)
            End If
            Using cmd As Mono.Data.Sqlite.SqliteCommand = SqliteCommand()
                ' Only SchemaOnly and KeyInfo reach SQLite, so flags such as CloseConnection are
                ' dropped. Unlike OleDb, closing the reader never closes the connection, and rows
                ' are read in full before the reader is returned.
                Using r As Common.DbDataReader = cmd.ExecuteReader(behavior And (CommandBehavior.SchemaOnly Or CommandBehavior.KeyInfo))
                    Return OleDbDataReader.ReadAll(r, (behavior And CommandBehavior.SchemaOnly) <> 0)
                End Using
            End Using
        End Function
    End Class

    Public Class OleDbParameter
        Inherits Common.DbParameter

        Public Overrides Property DbType() As DbType = DbType.Object
        Public Overrides Property Direction() As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property ParameterName() As String = ""
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumn() As String = ""
        Public Overrides Property SourceColumnNullMapping() As Boolean
        Public Overrides Property SourceVersion() As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value() As Object

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private ReadOnly m_oList As New Collections.ArrayList()

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter()
            p.ParameterName = parameterName
            p.Value = value
            m_oList.Add(p)
            Return p
        End Function

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_oList.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_oList.SyncRoot
            End Get
        End Property

        Public Overrides ReadOnly Property IsFixedSize() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            Return m_oList.Add(DirectCast(value, OleDbParameter))
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each o As Object In values
                Add(o)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_oList.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_oList.Contains(value)
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            m_oList.CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As Collections.IEnumerator
            Return m_oList.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Common.DbParameter
            Return DirectCast(m_oList(index), Common.DbParameter)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Common.DbParameter
            Return GetParameter(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_oList.IndexOf(value)
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            For i As Integer = 0 To m_oList.Count - 1
                If String.Equals(DirectCast(m_oList(i), OleDbParameter).ParameterName, parameterName, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_oList.Insert(index, DirectCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            m_oList.Remove(value)
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_oList.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Common.DbParameter)
            m_oList(index) = DirectCast(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Common.DbParameter)
            SetParameter(IndexOf(parameterName), value)
        End Sub
    End Class
End Namespace
