Imports System
Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Data
Imports System.Data.OleDb
Imports Quanevo.GIS.Utilities
Imports System.Runtime.Remoting

'DataOpertor的本地派生类
Public Class DataOperatorLocal
    Implements IDataOperator
    ''' <summary>
    ''' The connection is created with the object, and the methods below hand it to DBAccessOledb,
    ''' so one connection serves every call on this instance.
    ''' </summary>
    Private m_oConn As OleDbConnection = New OleDbConnection()
    ''' <summary>
    ''' Field initializers run before the constructor body, so this configured string is ready when
    ''' New assigns and opens the connection.
    ''' </summary>
    Private m_ConnString As String = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
    Public Function GetDS(ByVal SQL As String) As DataSet Implements IDataOperator.GetDS
        Try
            ' If Conn was replaced by a connection with no string, the configured one is put back
            ' before use.
            If m_oConn.ConnectionString = "" Then
                m_oConn.ConnectionString = m_ConnString
            End If
            Dim db As DBAccessOledb = New DBAccessOledb(m_oConn)
            Return db.GetDataSet(SQL)
        Catch ex As Exception
            ' Rethrows the original exception unchanged, so callers see the same error and stack.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A connection assigned here is used as given; this class does not open it.
    ''' </summary>
    Public Property Conn() As OleDb.OleDbConnection
        Get
            Return m_oConn
        End Get
        Set(ByVal Value As OleDb.OleDbConnection)
            m_oConn = Value
        End Set
    End Property

    ''' <summary>
    ''' The connection is opened immediately, so constructing this class fails if the database
    ''' cannot be reached.
    ''' </summary>
    Public Sub New()
        m_oConn.ConnectionString = m_ConnString
        m_oConn.Open()
    End Sub
    ''' <summary>
    ''' Each read returns a fresh SQLStringOperatorAccess.
    ''' </summary>
    Public ReadOnly Property SQLFunction() As ISQLStringOperator Implements IDataOperator.SQLFunction
        Get
            Return New SQLStringOperatorAccess
        End Get
    End Property

    Public Function GetCodeDict(ByVal tableCode() As String) As Object Implements IDataOperator.GetCodeDict
        Dim sSql As String
        ' Empty codes are skipped and quotes doubled; for {"A", "", "B'C"} the list becomes
        ' ",'A','B''C'", and Substring(1) drops the leading comma.
        For i As Integer = 0 To tableCode.Length - 1
            If tableCode(i) <> "" Then
                sSql = sSql & ",'" & Replace(tableCode(i), "'", "''") & "'"
            End If
        Next
        ' With no non-empty code the function returns Nothing instead of querying.
        If sSql = "" Then Exit Function
        sSql = sSql.Substring(1)
        sSql = "select * from ts_datadictionary where tablecode in (" & sSql & ") and includeitem is not null"
        If m_oConn.ConnectionString = "" Then
            m_oConn.ConnectionString = m_ConnString
        End If
        Dim db As New DBAccessOledb(m_oConn)
        Return db.GetDataSet(sSql)
    End Function

    ''' <summary>
    ''' True only means no exception was thrown; failures reach the caller as exceptions.
    ''' </summary>
    Public Function ExecuteSQL(ByVal SQL As String) As Boolean Implements IDataOperator.ExecuteSQL
        If m_oConn.ConnectionString = "" Then
            m_oConn.ConnectionString = m_ConnString
        End If
        Dim db As New DBAccessOledb(m_oConn)
        db.ExecuteNonQuery(SQL)
        Return True
    End Function
End Class

'DataOpertor的Web Service派生类
Public Class DataOperatorService
    Implements IDataOperator

    ''' <summary>
    ''' Each call creates a new LoginService proxy and forwards the request to it unchanged.
    ''' </summary>
    Public Function GetDS(ByVal SQL As String) As DataSet Implements IDataOperator.GetDS
        Dim Dataserice As New DataService.LoginService
        Return Dataserice.GetDS(SQL)
    End Function
    Public ReadOnly Property SQLFunction() As ISQLStringOperator Implements IDataOperator.SQLFunction
        Get
            Return New SQLStringOperatorOracle
        End Get
    End Property

    Public Function GetCodeDict(ByVal tableCode() As String) As Object Implements IDataOperator.GetCodeDict
        Dim Dataserice As New DataService.LoginService
        Return Dataserice.GetCodeDict(tableCode)
    End Function

    Public Function ExecuteSQL(ByVal SQL As String) As Boolean Implements IDataOperator.ExecuteSQL
        Dim Dataserice As New DataService.LoginService
        Return Dataserice.ExecuteSQL(SQL)
    End Function
End Class

'---------创建工厂类，用户的工厂类可以从工厂类派生

Public Class DataOperatorFactoryLocal
    Implements IDataOperatorFactory
    ''' <summary>
    ''' Returns Object, so callers cast it to IDataOperator; the new instance has already opened its
    ''' connection.
    ''' </summary>
    Public Function FactoryCreate() As Object Implements IDataOperatorFactory.FactoryCreate
        Return New DataOperatorLocal
    End Function
End Class

Public Class DataOperatorFactoryService
    Implements IDataOperatorFactory
    Public Function FactoryCreate() As Object Implements IDataOperatorFactory.FactoryCreate
        Return New DataOperatorService
    End Function
End Class
