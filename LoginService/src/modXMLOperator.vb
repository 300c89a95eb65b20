Option Strict Off
Option Explicit On 

Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Data.OracleClient
Imports Quanevo.GIS.Utilities

Friend Module modXMLOperator

    ''' <summary>
    ''' Fails with an exception if the XML does not match the given type.
    ''' </summary>
    Public Function DeSerializer(ByVal sXml As String, ByVal type As System.Type) As Object
        Dim xs As New XmlSerializer(type)
        Dim sr As New StringReader(sXml)
        Return xs.Deserialize(sr)
    End Function

    Public Function Serializer(ByVal objToXml As Object) As String
        ' Any exception, including a Nothing argument, turns into an empty string.
        Try
            Dim writer As New StringWriter
            Dim xs As New XmlSerializer(objToXml.GetType)
            xs.Serialize(writer, objToXml)
            Dim strXml As String = writer.GetStringBuilder.ToString
            ' Removing CR and LF puts the indented XML on one line.
            strXml = strXml.Replace(vbCr, "")
            strXml = strXml.Replace(vbLf, "")
            Return strXml
        Catch ex As Exception
            Return ""

        End Try
    End Function

    ''' <summary>
    ''' Same output as the one-argument overload with the "utf-16" label relabelled; errors are not
    ''' caught here.
    ''' </summary>
    Public Function Serializer(ByVal objToXml As Object, ByVal sEncode As String) As String
        Dim writer As New StringWriter
        Dim xs As New XmlSerializer(objToXml.GetType)
        xs.Serialize(writer, objToXml)
        Dim strXml As String = writer.GetStringBuilder.ToString
        strXml = strXml.Replace("utf-16", sEncode)
        strXml = strXml.Replace(vbCr, "")
        strXml = strXml.Replace(vbLf, "")
        Return strXml
    End Function
    Public Function getFieldTypeFromXml(ByVal fieldCode As String, ByVal tableCode As String, ByVal oXmlDoc As XmlDocument) As Object
        Dim strType As String
        Dim oTable As XmlElement
        ' CType throws InvalidCastException if the first child of the root is not an element, e.g.
        ' a comment.
        Dim oTableSet As XmlElement = CType(oXmlDoc.DocumentElement.ChildNodes(0), XmlElement)
        Dim i As Int32
        Dim strFeildCode As String
        Dim strTableCode As String

        For i = 0 To oTableSet.ChildNodes.Count - 1
            oTable = CType(oTableSet.ChildNodes(i), XmlElement)
            strType = oTable.GetElementsByTagName("DataType").Item(0).InnerText
            strFeildCode = oTable.GetElementsByTagName("FieldCode").Item(0).InnerText
            strTableCode = oTable.GetElementsByTagName("TableCode").Item(0).InnerText
            ' Both comparisons are case-sensitive here, unlike the Client copy, which upper-cases
            ' them.
            If tableCode = strTableCode Then
                If fieldCode = strFeildCode Then
                    Return strType
                End If

            End If
        Next
        ' Reached only when no entry matches both codes.
        getFieldTypeFromXml = Nothing

    End Function
    Public Function getFieldCodesFromXml(ByVal tableCode As String, ByVal oXmlData As String) As String
        Dim oXmlDoc As New XmlDocument
        Dim fieldCodes As String

        ' No resolver, so loading does not follow external DTD or entity references.
        oXmlDoc.XmlResolver = Nothing
        oXmlDoc.LoadXml(oXmlData)
        'Êý¾Ý×ÖµäXMLÎÄ¼þ
        Dim oTable As XmlElement
        Dim oTableSet As XmlElement = CType(oXmlDoc.DocumentElement.ChildNodes(0), XmlElement)
        Dim i As Int32
        Dim strType As String
        Dim strFeildCode As String
        Dim strTableCode As String

        For i = 0 To oTableSet.ChildNodes.Count - 1
            oTable = CType(oTableSet.ChildNodes(i), XmlElement)
            strType = oTable.GetElementsByTagName("DataType").Item(0).InnerText
            strFeildCode = oTable.GetElementsByTagName("FieldCode").Item(0).InnerText
            strTableCode = oTable.GetElementsByTagName("TableCode").Item(0).InnerText
            If tableCode = strTableCode Then
                ' Codes are joined with a trailing comma; when nothing matches, Nothing is
                ' returned.
                fieldCodes = fieldCodes & strFeildCode & ","
            End If

        Next
        Return fieldCodes
    End Function
End Module


' @è¿”å›ž
Public Class UserInfo
    Implements IUserInfoGYL

    ' @ç”¨æˆ·ID
    Private mUserID As String
    ''' <summary>
    ''' mUserID is pasted into the SQL of InitUserInfo, GetWidgetPrivilegeReader and GetRolesByUser,
    ''' so it must be set first; InitUserInfo calls ToString on it and throws if it is Nothing.
    ''' </summary>
    Public Property UserID() As String Implements IUserInfoGYL.UserID
        Get
            Return mUserID
        End Get
        Set(ByVal value As String)
            mUserID = value
        End Set
    End Property

    ' @ç”¨æˆ·å§“å
    Private mUserName As String
    Public Property UserName() As String Implements IUserInfoGYL.UserName
        Get
            Return mUserName
        End Get
        Set(ByVal value As String)
            mUserName = value
        End Set
    End Property

    ' @è¡Œæ”¿åŒºåˆ’ä»£ç 
    Private mDistCode() As String

	''' <summary>
	''' The getter returns the array InitUserInfo builds, which stays Nothing until InitUserInfo has
	''' run.
	''' </summary>
	Public Property DistCode() As String()
		Get
			Return mDistCode
		End Get
		Set(ByVal Value() As String)
			Value = mDistCode
		End Set
	End Property

    ' @éƒ¨é—¨ä»£ç 
    Private mDeptCode As String
    ''' <summary>
    ''' InitUserInfo uses this value as orgcode to look up district codes, so set it before that
    ''' call.
    ''' </summary>
    Public Property DeptCode() As String
        Get
            Return mDeptCode
        End Get
        Set(ByVal value As String)
            mDeptCode = value
        End Set
    End Property

    ' @å§”æ‰˜èŒƒå›´
    Private mEntrustFlag As String
    Public Property EntrustFlag() As String
        Get
            Return mEntrustFlag
        End Get
        Set(ByVal value As String)
            mEntrustFlag = value
        End Set
    End Property

	'@è®¾è®¡åˆå§‹åŒ–ç”¨æˆ·å„ä¸ªæƒé™çš„ä»£ç æ–‡ä»¶æ ‘
    Private mAllPage As DataSet
    ''' <summary>
    ''' Only stored and returned in this class.
    ''' </summary>
    Public Property AllPage() As DataSet

        Get
            Return mAllPage
        End Get
        Set(ByVal value As DataSet)
            mAllPage = value
        End Set

    End Property

	' @æƒé™ID
	Private mRoleInfos() As RoleInfo

	''' <summary>
	''' CheckRole, CheckPage and GetRoleType read mRoleInfos directly, which InitUserInfo fills.
	''' </summary>
	Public Property RoleInfos() As RoleInfo()
		Get
			Return mRoleInfos
		End Get
		Set(ByVal Value() As RoleInfo)
			Value = mRoleInfos
		End Set
	End Property

	' @åˆå§‹åŒ–
	Public Sub InitUserInfo(ByVal oConn As OracleClient.OracleConnection)
        ' The connection is opened and closed around each phase, so it must be closed on entry:
        ' opening an already open connection throws.
        Dim oAccess As DBAccessOracleClient = New DBAccessOracleClient(oConn)
        Dim ds As New DataSet
        Dim sSql As String = "select distcode from v_org_dept where orgcode = '" & DeptCode & "' order by distcode"
        oConn.Open()
        ds = oAccess.GetDataSet(sSql)
        oConn.Close()
        ' With zero rows this becomes ReDim (-1), an empty array rather than Nothing.
        ReDim mDistCode(ds.Tables(0).Rows.Count - 1)
        Dim i As Int32
        Dim rows As DataRowCollection = ds.Tables(0).Rows
        For i = 0 To rows.Count - 1
            ' A null distcode would make CType throw.
            mDistCode(i) = CType(rows(i)(0), String)
        Next
        rows = Nothing

        Dim sqlClause As String = "select ts_role.* from ts_role join v_user_role on ts_role.role_id = v_user_role.role_id" & _
                                 " and v_user_role.user_id = '" & mUserID.ToString & "'"
        Dim dt As New DataTable
        oConn.Open()
        ' The connection stays open through the loop because each RoleInfo constructor runs its
        ' own privilege queries through oAccess; it is closed only after the last role.
        dt = oAccess.GetDataTable(sqlClause)
        ReDim mRoleInfos(dt.Rows.Count - 1)
        Dim row As DataRow
        Dim oRoleInfo As RoleInfo
        Dim roleDesc As String
        For i = 0 To dt.Rows.Count - 1
            row = dt.Rows(i)
            ' role_description is the only nullable column handled; a null in role_id, role_name
            ' or role_type makes CType throw.
            If IsDBNull(row("role_description")) Then
                roleDesc = ""
            Else
                roleDesc = CType(row("role_description"), String)
            End If
            oRoleInfo = New RoleInfo(CType(row("role_id"), String), CType(row("role_name"), String), roleDesc, CType(row("role_type"), String), oAccess)
            mRoleInfos(i) = oRoleInfo
            row = Nothing
        Next
        oConn.Close()
    End Sub

	' @é…ç½®ç”¨æˆ·åŠŸèƒ½æƒé™
	Public Function CheckRole(ByVal strRoleID As String) As Boolean
        ' Returns False if InitUserInfo has not run; otherwise an exact, case-sensitive RoleID
        ' match on any role gives True.
        Dim bln As Boolean = False

        If Not IsNothing(mRoleInfos) Then
            Dim oRoleInfo As RoleInfo
            For Each oRoleInfo In mRoleInfos
                If oRoleInfo.RoleID = strRoleID Then
                    bln = True
                    Exit For
                End If
            Next

        End If

        Return bln
    End Function

    ' @é…ç½®æˆ·é¡µé¢æƒé™
    Public Function CheckPage(ByVal strPageLink As String) As Boolean
        ' Keeps only the part after the last slash: "/app/admin/list.aspx" becomes "list.aspx",
        ' and a string with no slash is kept whole because LastIndexOf returns -1.
        strPageLink = strPageLink.Substring(strPageLink.LastIndexOf("/") + 1)
        Dim blnFlag As Boolean = False
        Dim oRoleInfo As RoleInfo
        ' True as soon as any one role grants the page.
        For Each oRoleInfo In mRoleInfos
            If oRoleInfo.CheckPage(strPageLink) Then
                blnFlag = True
                Exit For
            End If
        Next

        Return blnFlag
    End Function
    Public Function GetWidgetPrivilegeReader(ByVal oAccess As DBAccessBase, ByVal FilePath As String) As OracleDataReader
        ' Same last-segment rule as CheckPage; the reader returns widget privilege rows for that
        ' page across all the user's roles, with each role's work_flag.
        Dim strPageName As String = FilePath.Substring(FilePath.LastIndexOf("/") + 1)
        Dim sqlClause As String = "select v_priv_widget.*,t_role_privilege.work_flag from v_priv_widget,t_role_privilege"
        sqlClause = sqlClause + " where v_priv_widget.priv_id = t_role_privilege.priv_id and v_priv_widget.page_name = '" & strPageName
        sqlClause = sqlClause + "' and t_role_privilege.role_id in (select role_id from v_user_role where user_id = '" & Me.mUserID & "')"
        ' CommandBehavior.Default means closing the returned reader does not close its connection.
        Return oAccess.GetDataReader(sqlClause, CommandBehavior.Default)
    End Function

    Public Function GetRoleType() As String
        ' Starts at "9" and keeps the smallest RoleType by string comparison: types "3" and "1"
        ' give "1", no roles give "9", and "10" counts as smaller than "9".
        Dim strRoleType As String = "9"

        Dim oRoleInfo As RoleInfo
        For Each oRoleInfo In mRoleInfos
            If strRoleType > oRoleInfo.RoleType Then
                strRoleType = oRoleInfo.RoleType
            End If
        Next

        Return strRoleType
    End Function

    Public Function GetRolesByUser(ByVal oAccess As DBAccessOracleClient) As String
        Dim sSql As String = "select ROLE_ID from V_USER_ROLE where T_USER.USER_ID = '" & Me.mUserID & "'"
        Return oAccess.GetDataReaderItemstring(sSql)
    End Function

    Public Function GetPrivsByRoles(ByVal oAccess As DBAccessOracleClient, ByVal sRoleIDs As String) As String
        ' sRoleIDs goes into IN(...) verbatim, so it must already be a comma-separated list of SQL
        ' values.
        Dim sSql As String = "select PRIV_ID from T_ROLE_PRIVILEGE where ROLE_ID IN(" & sRoleIDs & ")"
        Return oAccess.GetDataReaderItemstring(sSql)
    End Function

    Public Function GetPrivsByUser(ByVal oAccess As DBAccessOracleClient) As String
        ' Chains the two lookups: user to role ids, then role ids to privilege ids.
        Dim sRoleIDs As String = Me.GetRolesByUser(oAccess)
        Return Me.GetPrivsByRoles(oAccess, sRoleIDs)
    End Function


End Class

Friend Interface IUserInfo
    Property UserID() As String
    Property UserName() As String
End Interface
''' <summary>
''' Built by UserInfo.InitUserInfo, one per role row; its constructor loads the role's page
''' privileges at once.
''' </summary>
Public Class RoleInfo
    Implements IRoleInfoGYL

    ' @ROLE_ID
    Private mRoleID As String
    ''' <summary>
    ''' CheckRole compares this value; it is the one IRoleInfoGYL requires.
    ''' </summary>
    Public Property RoleID() As String Implements IRoleInfoGYL.RoleID
        Get
            Return mRoleID
        End Get
        Set(ByVal Value As String)
            Value = mRoleID
        End Set
    End Property
    ' @ROLE_NAME
    Private mRoleName As String
    Public Property RoleName() As String
        Get
            Return mRoleName
        End Get
        Set(ByVal Value As String)
            Value = mRoleID
        End Set
    End Property
    ' @ROLE_DESCRIPTION
    Private mRoleDescription As String
    Public Property RoleDescription() As String
        Get
            Return mRoleDescription
        End Get
        Set(ByVal Value As String)
            Value = mRoleDescription
        End Set
    End Property

    ' @ROLE_TYPE
    Private mRoleType As String
    ''' <summary>
    ''' GetRoleType compares this value as a string.
    ''' </summary>
    Public Property RoleType() As String
        Get
            Return mRoleType
        End Get
        Set(ByVal Value As String)
            Value = mRoleType
        End Set
    End Property

    ' @æƒé™åˆ—è¡¨
    Private mPrivInfoCollection() As clsPrivInfoPage
    ''' <summary>
    ''' Filled only by the constructor, from rows whose priv_type is PG.
    ''' </summary>
    Public ReadOnly Property PrivInfoCollection() As clsPrivInfoPage()
        Get
            Return mPrivInfoCollection
        End Get
    End Property

    ''' <summary>
    ''' Loads nothing, so mPrivInfoCollection stays Nothing and CheckPage returns False.
    ''' </summary>
    Public Sub New()

    End Sub
    ' @æž„é€ å‡½æ•°
    Public Sub New(ByVal strRoleID As String, ByVal strRoleName As String, ByVal strRoleDesc As String, ByVal strRoleType As String, ByVal oAccess As DBAccessOracleClient)
        mRoleID = strRoleID
        mRoleName = strRoleName
        mRoleDescription = strRoleDesc
        mRoleType = strRoleType

        ' åˆå§‹åŒ–æƒé™åˆ—è¡¨
        Dim sqlClause As String = "select ts_privilege.* from ts_privilege join ts_role_privilege on" & _
                                " ts_privilege.priv_id = ts_role_privilege.priv_id and" & _
                                " ts_role_privilege.role_id = '" & mRoleID.ToString & "'"
        Dim dt As New DataTable
        dt = oAccess.GetDataTable(sqlClause)
        ' Sized by the count of privilege rows of every type, not just PG rows.
        ReDim mPrivInfoCollection(dt.Rows.Count - 1)
        Dim row As DataRow
        Dim privType As String
        For Each row In dt.Rows
            ' Convert.ToString turns a null priv_type into "", so such rows match no branch;
            ' ToUpper makes the type match case-insensitive.
            privType = Convert.ToString(row("priv_type")).ToUpper
            If privType = "PG" Then
                ' åˆå§‹åŒ–é¡µé¢æƒé™
                InitPrivPageInfo(CType(row("priv_id"), String), oAccess)
            ElseIf privType = "WF" Then
                ' åˆå§‹åŒ–èœå•æƒé™
            ElseIf privType = "TR" Then
                ' åˆå§‹åŒ–æ ‘èœå•æƒé™
            ElseIf privType = "TF" Then
                ' åˆå§‹åŒ–æ ‘èœå•æƒé™
            End If
        Next
    End Sub

    ' @åˆå§‹åŒ–é¡µé¢æƒé™
    Friend Sub InitPrivPageInfo(ByVal strPrivID As String, ByVal oAccess As DBAccessOracleClient)
        ' decode turns if_readonly 'Y' into 'True' and any other value, null included, into
        ' 'False', strings that Convert.ToBoolean can parse.
        Dim sqlClause As String = "select v_priv_page.*,decode(v_priv_page.if_readonly,'Y','True','False') as readonly " & _
                                  " from v_priv_page where v_priv_page.priv_id = '" & strPrivID & "'"
        Dim dt As New DataTable
        dt = oAccess.GetDataTable(sqlClause)
        Dim i As Int32
        Dim row As DataRow
        Dim priv As clsPrivInfoPage
        For i = 0 To dt.Rows.Count - 1
            row = dt.Rows(i)
            priv = New clsPrivInfoPage
            ' priv_id and priv_name must not be null, or CType throws; the three optional columns
            ' below are skipped when null and stay Nothing.
            priv.PrivID = CType(row("priv_id"), String)
            priv.PrivName = CType(row("priv_name"), String)
            If Not IsDBNull(row("priv_description")) Then
                priv.PrivDescription = CType(row("priv_description"), String)
            End If
            If Not IsDBNull(row("page_link")) Then
                priv.PageLink = CType(row("page_link"), String)
            End If
            If Not IsDBNull(row("page_description")) Then
                priv.PageDescription = CType(row("page_description"), String)
            End If
            priv.IfOnly = Convert.ToBoolean(row("readonly"))
            mPrivInfoCollection(mPrivInfoCollection.Length - 1) = priv
            row = Nothing
        Next
    End Sub

    ' @é¡µé¢æƒé™
    Friend Function CheckPage(ByVal strPageLink As String) As Boolean
        ' Both sides are lowercased, so the match ignores case.
        strPageLink = strPageLink.ToLower

        Dim bln As Boolean = False
        ' é¡µé¢æƒé™
        If Not IsNothing(mPrivInfoCollection) Then
            Dim privInfo As clsPrivInfoPage
            Dim strLink As String
            For Each privInfo In mPrivInfoCollection
                ' A missing or empty link becomes a single space, so it cannot match a real page
                ' name.
                If privInfo.PageLink Is Nothing OrElse privInfo.PageLink.Length <= 0 Then
                    strLink = " "
                Else
                    strLink = privInfo.PageLink.ToLower
                End If
                ' The whole stored link must equal the last path segment UserInfo.CheckPage passes
                ' in, so a link stored with a folder path never matches.
                If strLink.CompareTo(strPageLink) = 0 Then
                    bln = True
                    Exit For
                End If
            Next
        End If

        Return bln
    End Function

End Class
Interface IRoleInfo
    Property RoleID() As String
    Property RoleName() As String
    Property RoleDescription() As String
End Interface


'@æƒé™ä¿¡æ¯ç±»
Public Class clsPrivInfoPage
    Inherits clsPrivInfo

    ' @æƒé™ID
    Public Property PrivID() As String
        Get
            ' These three properties store into the protected fields of clsPrivInfo.
            Return m_PrivID
        End Get
        Set(ByVal Value As String)
            m_PrivID = Value
        End Set
    End Property

    ' @æƒé™åç§°
    Public Property PrivName() As String
        Get
            Return m_PrivName
        End Get
        Set(ByVal Value As String)
            m_PrivName = Value
        End Set
    End Property

    ' @æƒé™æè¿°
    Public Property PrivDescription() As String
        Get
            Return m_PrivDescription
        End Get
        Set(ByVal Value As String)
            m_PrivDescription = Value
        End Set
    End Property

    ' @æ‹¥æœ‰è€…ID
    Private m_OwnerID As String
    Public Property OwnerID() As String
        Get
            Return m_OwnerID
        End Get
        Set(ByVal Value As String)
            m_OwnerID = Value
        End Set
    End Property

    ' @é¡µé¢ID
    Private m_PageName As String
    Public Property PageName() As String
        Get
            Return m_PageName
        End Get
        Set(ByVal Value As String)
            m_PageName = Value
        End Set
    End Property

    ' @é¡µé¢é“¾æŽ¥
    Private m_PageLink As String
    Public Property PageLink() As String
        Get
            Return m_PageLink
        End Get
        Set(ByVal Value As String)
            m_PageLink = Value
        End Set
    End Property

    ' @é¡µé¢æè¿°
    Private m_PageDescription As String
    Public Property PageDescription() As String
        Get
            Return m_PageDescription
        End Get
        Set(ByVal Value As String)
            m_PageDescription = Value
        End Set
    End Property

    ' @æ˜¯å¦åªè¯»
    Private m_IfOnly As Boolean
    Public Property IfOnly() As Boolean
        Get
            Return m_IfOnly
        End Get
        Set(ByVal Value As Boolean)
            m_IfOnly = Value
        End Set
    End Property

    ' @é¡µé¢å›¾åƒ
    Private m_PageImage As String
    Public Property PageImage() As String
        Get
            Return m_PageImage
        End Get
        Set(ByVal Value As String)
            m_PageImage = Value
        End Set
    End Property

End Class
''' <summary>
''' Holds the id, name and description fields that clsPrivInfoPage exposes as properties.
''' </summary>
Public MustInherit Class clsPrivInfo
    ' æƒé™ID
    Protected m_PrivID As String
    ' æƒé™åç§°
    Protected m_PrivName As String
    ' æƒé™æè¿°
    Protected m_PrivDescription As String

    Public Sub New()

    End Sub
End Class
