' Stand-in for System.Data.OleDb.OleDbDataAdapter/OleDbCommandBuilder (Jet 4.0): Fill and Update through the stand-in OleDbCommand.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Friend Event RowUpdating(ByVal sender As Object, ByVal e As Common.RowUpdatingEventArgs)

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(ByVal value As Common.RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ' Builds the INSERT/UPDATE/DELETE that the adapter's Update needs from its SELECT, as [table] with ? parameters.
    Public Class OleDbCommandBuilder
        Inherits Common.DbCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            QuotePrefix = "["
            QuoteSuffix = "]"
            DataAdapter = adapter
        End Sub

        ''' <summary>
        ''' The empty body leaves each parameter's type unset, while the real OleDbCommandBuilder
        ''' sets the parameter's OleDbType, precision and scale from the schema row.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As Common.DbParameter, ByVal datarow As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As Common.DbDataAdapter)
            Dim oAdapter As OleDbDataAdapter = DirectCast(adapter, OleDbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler oAdapter.RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler oAdapter.RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(ByVal sender As Object, ByVal e As Common.RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class
End Namespace
