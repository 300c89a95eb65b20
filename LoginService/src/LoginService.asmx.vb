Option Strict Off
Option Explicit On 

Imports System.Web.Services
Imports Quanevo.GIS.Utilities
Imports System.Data.OracleClient

<WebService(Namespace:="http://erp.example/Service/LoginService")> _
Public Class LoginService
    Inherits System.Web.Services.WebService

#Region " Web ·þÎñÉè¼ÆÆ÷Éú³ÉµÄ´úÂë "

    ''' <summary>
    ''' Builds the designer container through InitializeComponent before any web method runs on this
    ''' instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'ÕâÊÇ Web ·þÎñÉè¼ÆÆ÷Ëù±ØÐèµÄµ÷ÓÃ¡£
        InitializeComponent()

        'ÔÚ InitializeComponent() µ÷ÓÃÖ®ºóÌí¼ÓÈÎºÎ³õÊ¼»¯´úÂë

    End Sub

    'Web ·þÎñÉè¼ÆÆ÷ËùÐèµÄ
    Private components As System.ComponentModel.IContainer

    '×¢Òâ£ºÒÔÏÂ¹ý³ÌÊÇ Web ·þÎñÉè¼ÆÆ÷ËùÐèµÄ
    '¿ÉÒÔÊ¹ÓÃ Web ·þÎñÉè¼ÆÆ÷ÐÞ¸Ä´Ë¹ý³Ì¡£
    '²»ÒªÊ¹ÓÃ´úÂë±à¼­Æ÷½øÐÐÐÞ¸Ä¡£
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' Only a true disposing argument releases the designer components, and the base web service is
    ''' disposed in every case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'CODEGEN: Web ·þÎñÉè¼ÆÆ÷ËùÐèµÄ
        'ÎÞÐèÒªÊ¹ÓÃÒÔÏÂ¹ý³Ì¡£¿ÉÒÔ
        'Ê¹ÓÃ Web ·þÎñÉè¼ÆÆ÷ÐÞ¸Ä´Ë¹ý³Ì¡£
        '²»ÒªÊ¹ÓÃ´úÂë±à¼­Æ÷½øÐÐÐÞ¸Ä¡£
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    ''' <summary>
    ''' Every method of this instance shares this connection. Each one assigns the ConString_Oracle
    ''' app setting before Open and closes the connection before returning, so no call leaves it
    ''' open for the next.
    ''' </summary>
    Private m_oConn As OracleConnection = New OracleConnection

    ''' <summary>
    ''' Returns name and code for the rows whose owner_id is '0', sorted by distcode, then owner_id,
    ''' then orgcode.
    ''' </summary>
    <WebMethod()> Public Function GetOrgan() As DataSet
        m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
        Dim sqlClause As String = "select orgname,orgcode from v_org_dept where owner_id = '0' order by distcode asc,owner_id asc,orgcode asc"
        Dim ds As New DataSet
        m_oConn.Open()
        ds = oAccess.GetDataSet(sqlClause)
        m_oConn.Close()
        Return ds
    End Function

    ''' <summary>
    ''' Returns the rows whose owner_id equals the given code. Single quotes are doubled, so O'B
    ''' becomes the literal 'O''B'.
    ''' </summary>
    <WebMethod()> Public Function GetDept(ByVal OrgCode As String) As DataSet
        m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
        Dim sqlClause As String = "select orgname,orgcode from v_org_dept where owner_id = '" & Replace(OrgCode, "'", "''") & "' order by orgcode asc"
        Dim ds As New DataSet
        m_oConn.Open()
        ds = oAccess.GetDataSet(sqlClause)
        m_oConn.Close()
        Return ds
    End Function

    ''' <summary>
    ''' Looks up the user by account and department code. It returns Nothing when no row matches or
    ''' the password hash differs, and otherwise returns a filled UserInfo.
    ''' </summary>
    <WebMethod()> Public Function Login(ByVal UserAccount As String, ByVal PassWord As String, ByVal DeptCode As String) As UserInfo
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
        Dim sqlClause = "select * from ts_user where user_account = '" & Replace(UserAccount, "'", "''") & "' and dept_code = '" & Replace(DeptCode, "'", "''") & "'"
        Dim ds As DataSet = New DataSet
        m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
        m_oConn.Open()
        Try
            ds = oAccess.GetDataSet(sqlClause)
        Finally
            m_oConn.Close()
        End Try
        If ds.Tables(0).Rows.Count = 0 Then
            Return Nothing
        Else
            ' Only the first matching row is used if the account and department return several.
            Dim row As DataRow = ds.Tables(0).Rows(0)
            Dim strUserID As String = CStr(row("USER_ID"))
            ' The salt is the user id put in front of the password. For user id 42 and password
            ' abc, the string abc is hashed as 42abc.
            Dim strPassword As String = GenerateMD5String(strUserID & PassWord)
            ' The stored USER_PASSWORD must hold the same lowercase hex form that
            ' GenerateMD5String produces for this to match.
            If row("USER_PASSWORD") = strPassword Then
                '³õÊ¼»¯ÓÃ»§ÐÅÏ¢
            Else
                Return Nothing
            End If

            Dim oUserInfo As UserInfo = New UserInfo
            oUserInfo.UserID = strUserID
            oUserInfo.UserName = row("USER_NAME")
            oUserInfo.DeptCode = row("dept_code")
            oUserInfo.EntrustFlag = row("user_entrustflag")
            ' Receives the shared connection, which is closed again at this point.
            oUserInfo.InitUserInfo(m_oConn)
            Return oUserInfo
        End If
    End Function

    ''' <summary>
    ''' Joins the non-empty table codes into an IN list. Nothing entries also count as empty in VB
    ''' string comparison.
    ''' </summary>
    <WebMethod()> Public Function GetCodeDict(ByVal TableCode() As String) As DataSet
        Dim ds As DataSet
        Dim i As Int32
        Dim strIn As String
        For i = 0 To TableCode.Length - 1
            If TableCode(i) <> "" Then
                strIn = strIn & ",'" & Replace(TableCode(i), "'", "''") & "'"
            End If
        Next
        ' For codes {"A","","B"}, strIn is ",'A','B'". Substring(1) strips the leading comma. If
        ' every entry is empty, strIn is "", Nothing is returned and no query runs.
        If strIn = "" Then
            Return Nothing
        Else
            strIn = strIn.Substring(1)
            Dim sqlClause As String = "select * from ts_datadictionary where tablecode in (" & strIn & ") and includeitem is not null"
            m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
            Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
            ds = New DataSet
            m_oConn.Open()
            ds = oAccess.GetDataSet(sqlClause)
            m_oConn.Close()
            Return ds
        End If
    End Function

    ''' <summary>
    ''' Runs the caller's SQL text as given and returns its result set.
    ''' </summary>
    <WebMethod()> Public Function GetDS(ByVal SQLClause As String) As DataSet
        m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
        Dim ds As DataSet = New DataSet
        m_oConn.Open()
        ds = oAccess.GetDataSet(SQLClause)
        m_oConn.Close()
        Return ds
    End Function

    ''' <summary>
    ''' The result is True whenever ExecuteNonQuery returns. Any failure reaches the caller as an
    ''' exception, after the connection is closed.
    ''' </summary>
    <WebMethod()> Public Function ExecuteSQL(ByVal SQLClause As String) As Boolean
        m_oConn.ConnectionString = System.Configuration.ConfigurationSettings.AppSettings("ConString_Oracle")
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(m_oConn)
        m_oConn.Open()
        Try
            oAccess.ExecuteNonQuery(SQLClause)
        Finally
            m_oConn.Close()
        End Try
        Return True
    End Function

    ''' <summary>
    ''' HashPasswordForStoringInConfigFile yields uppercase hex. It is lowercased here so the hash
    ''' matches the stored form Login compares against.
    ''' </summary>
    Public Shared Function GenerateMD5String(ByVal strSource As String) As String
        Return System.Web.Security.FormsAuthentication.HashPasswordForStoringInConfigFile(strSource, "MD5").ToLower

    End Function

End Class
