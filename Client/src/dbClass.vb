''' <summary>
''' Runs SQL text over OleDb connections whose connection string is read under the key
''' CONSTRING_OLEDB_GYL, either filling a DataSet or executing a non-query statement. Each call
''' opens a new connection in the shared olecon field and closes it before returning. Errors are
''' caught and reported only through the return value, Nothing or False, so no exception reaches the
''' caller.
''' </summary>
Public Class dbClass
    Public olecon As System.Data.OleDb.OleDbConnection
    Public oleatp As System.Data.OleDb.OleDbDataAdapter
    Public olecom As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Both query methods share this DataSet and clear it on every call, so each returns the same
    ''' instance, and a later query replaces the rows an earlier caller still holds.
    ''' </summary>
    Public tempds As New DataSet
    Public Function getdslastyear(ByVal sqlstr As String) As DataSet
        Dim conString As String
        Try
            ' Uses the same key as getds but reads it through ReadNodeValueLastYear, so this query
            ' runs against whatever connection that lookup returns.
            conString = Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValueLastYear("CONSTRING_OLEDB_GYL")
            olecon = New System.Data.OleDb.OleDbConnection(conString)
            olecon.Open()
            oleatp = New System.Data.OleDb.OleDbDataAdapter(sqlstr, olecon)
            tempds.Clear()
            oleatp.Fill(tempds)
            olecon.Close()
            oleatp.Dispose()
            Return tempds
        Catch ex As Exception
            If olecon IsNot Nothing Then olecon.Close()
            If oleatp IsNot Nothing Then oleatp.Dispose()
            Return Nothing
        End Try
    End Function
    Public Function getds(ByVal sqlstr As String) As DataSet
        Dim conString As String
        Try
            conString = Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
            olecon = New System.Data.OleDb.OleDbConnection(conString)
            olecon.Open()
            oleatp = New System.Data.OleDb.OleDbDataAdapter(sqlstr, olecon)
            tempds.Clear()
            oleatp.Fill(tempds)
            olecon.Close()
            oleatp.Dispose()
            Return tempds
        Catch ex As Exception
            If olecon IsNot Nothing Then olecon.Close()
            If oleatp IsNot Nothing Then oleatp.Dispose()
            Return Nothing
        End Try
    End Function
    Public Function exeole(ByVal sqlstr As String) As Boolean
        Dim conString As String
        Try
            conString = Quanevo.GIS.Utilities.DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
            olecon = New System.Data.OleDb.OleDbConnection(conString)
            olecon.Open()
            olecom = New System.Data.OleDb.OleDbCommand(sqlstr, olecon)
            olecom.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            ' The exception is discarded, so callers learn only that the statement failed.
            Return False
        Finally
            If olecon IsNot Nothing Then olecon.Close()
            If olecom IsNot Nothing Then olecom.Dispose()
        End Try
    End Function
End Class
