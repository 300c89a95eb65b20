' The interfaces that UserInfo and RoleInfo (modXMLOperator.vb) implement: the members their Implements clauses name.
Friend Interface IUserInfoGYL
    Property UserID() As String
    Property UserName() As String
End Interface

Friend Interface IRoleInfoGYL
    Property RoleID() As String
End Interface
