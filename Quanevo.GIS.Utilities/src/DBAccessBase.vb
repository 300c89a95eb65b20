' Quanevo.GIS.Utilities: the data-access helpers that the client, 005 and 007 call.
' Each helper keeps the connection it is given; the caller opens and closes it.
Public MustInherit Class DBAccessBase
    Private Const CONFIG_FILE As String = "..\config\DBConfig.xml"
    Private Const SYS_CONFIG As String = "..\config\SYS.config"

    Protected m_oConn As IDbConnection

    Protected Sub New(ByVal conn As IDbConnection)
        m_oConn = conn
    End Sub

    ' The value of a node of the settings file, with {YEAR} taken from line 1 of SYS.config; "" when there is no such node.
    Public Shared Function ReadNodeValue(ByVal sNodeName As String) As String
        Return ReadNode(sNodeName, ConfigYear())
    End Function

    ' The same value for the year before the data year.
    Public Shared Function ReadNodeValueLastYear(ByVal sNodeName As String) As String
        Return ReadNode(sNodeName, ConfigYear() - 1)
    End Function

    Private Shared Function ReadNode(ByVal sNodeName As String, ByVal iYear As Integer) As String
        If Not File.Exists(CONFIG_FILE) Then Return ""
        Dim doc As New XmlDocument
        doc.Load(CONFIG_FILE)
        Dim node As XmlNode = doc.DocumentElement.SelectSingleNode(sNodeName)
        If node Is Nothing Then Return ""
        Return node.InnerText.Trim().Replace("{YEAR}", CStr(iYear))
    End Function

    Private Shared Function ConfigYear() As Integer
        If File.Exists(SYS_CONFIG) Then
            Dim sLines() As String = File.ReadAllLines(SYS_CONFIG)
            If sLines.Length > 0 AndAlso IsNumeric(sLines(0).Trim()) Then Return CInt(sLines(0).Trim())
        End If
        Return Year(Now)
    End Function

    Private Function CreateCommand(ByVal sql As String) As IDbCommand
        Dim cmd As IDbCommand = m_oConn.CreateCommand()
        cmd.CommandText = sql
        Return cmd
    End Function

    ' The rows of a query as table "Table" of a new DataSet; Nothing when the query fails.
    Public Function GetDataSet(ByVal sql As String) As DataSet
        Try
            Dim ds As New DataSet
            Dim dt As DataTable = ds.Tables.Add("Table")
            Using reader As IDataReader = CreateCommand(sql).ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    Dim sName As String = reader.GetName(i)
                    If sName = "" OrElse dt.Columns.Contains(sName) Then sName = "Expr" & (i + 1)
                    dt.Columns.Add(sName, reader.GetFieldType(i))
                Next
                Dim values(reader.FieldCount - 1) As Object
                While reader.Read()
                    reader.GetValues(values)
                    dt.Rows.Add(values)
                End While
            End Using
            dt.AcceptChanges()
            Return ds
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function GetDataTable(ByVal sql As String) As DataTable
        Dim ds As DataSet = GetDataSet(sql)
        If ds Is Nothing Then Return Nothing
        Return ds.Tables(0)
    End Function

    Public Function ExecuteNonQuery(ByVal sql As String) As Integer
        Return CreateCommand(sql).ExecuteNonQuery()
    End Function

    Public Function GetDataReader(ByVal sql As String, ByVal behavior As CommandBehavior) As IDataReader
        Return CreateCommand(sql).ExecuteReader(behavior)
    End Function

    ' The first column of every row, each quoted, joined with commas ('a','b').
    Public Function GetDataReaderItemstring(ByVal sql As String) As String
        Dim sItems As New System.Text.StringBuilder
        Using reader As IDataReader = CreateCommand(sql).ExecuteReader()
            While reader.Read()
                If sItems.Length > 0 Then sItems.Append(",")
                sItems.Append("'").Append(Replace(CStr(reader(0)), "'", "''")).Append("'")
            End While
        End Using
        Return sItems.ToString()
    End Function
End Class

Public Class DBAccessOledb
    Inherits DBAccessBase

    Public Sub New(ByVal conn As IDbConnection)
        MyBase.New(conn)
    End Sub
End Class

Public Class DBAccessOracleClient
    Inherits DBAccessBase

    Public Sub New(ByVal conn As IDbConnection)
        MyBase.New(conn)
    End Sub
End Class
