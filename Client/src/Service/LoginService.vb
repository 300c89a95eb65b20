Namespace Service
    ''' <summary>
    ''' Client-side SOAP proxy for the login web service. Invoke, inherited from
    ''' SoapHttpClientProtocol, serializes the argument array into a request envelope, posts it to
    ''' Url and deserializes the reply. Every operation comes in three forms that share one
    ''' operation name and argument order: a blocking call, plus a Begin/End pair for non-blocking
    ''' use.
    ''' </summary>
    <System.Web.Services.WebServiceBindingAttribute(Name:="LoginServiceSoap", [Namespace]:="http://vendor.example/Service/LoginService"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class LoginService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            ' This is only the default endpoint. Callers can assign a different Url after
            ' construction and before the first call to reach another server.
            Me.Url = "http://192.168.1.100/LoginService/LoginService.asmx"
        End Sub
        
        ''' <summary>
        ''' Document/literal/wrapped style means the request element takes the operation's name in
        ''' the given namespace, and each parameter becomes a child element named after the
        ''' parameter. Renaming a parameter therefore changes the message sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/GetOrgan", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetOrgan() As System.Data.DataSet
            ' New Object(-1) {} is a zero-length array, so the request carries no parameters.
            ' Invoke returns the return value at index 0, and a server fault surfaces here as an
            ' exception.
            Dim results() As Object = Me.Invoke("GetOrgan", New Object(-1) {})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns at once without waiting for the reply. The callback runs when the reply arrives,
        ''' and asyncState is handed back unchanged through the result's AsyncState.
        ''' </summary>
        Public Function BeginGetOrgan(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetOrgan", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Must receive the IAsyncResult from the matching BeginGetOrgan. It blocks until the call
        ''' finishes and rethrows any fault from the server.
        ''' </summary>
        Public Function EndGetOrgan(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/GetDept", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDept(ByVal OrgCode As String) As System.Data.DataSet
            ' Invoke maps array positions to the method's parameters in order, so this one-element
            ' array supplies OrgCode.
            Dim results() As Object = Me.Invoke("GetDept", New Object() {OrgCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDept(ByVal OrgCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDept", New Object() {OrgCode}, callback, asyncState)
        End Function
        
        Public Function EndGetDept(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/Login", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Login(ByVal UserAccount As String, ByVal PassWord As String, ByVal DeptCode As String) As UserInfo
            ' The three values must stay in this order (account, password, department code) to
            ' line up with the method's parameter list.
            Dim results() As Object = Me.Invoke("Login", New Object() {UserAccount, PassWord, DeptCode})
            ' The reply is deserialized into the UserInfo class below, so its fields must keep
            ' matching the element names the service sends.
            Return CType(results(0),UserInfo)
        End Function
        
        Public Function BeginLogin(ByVal UserAccount As String, ByVal PassWord As String, ByVal DeptCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("Login", New Object() {UserAccount, PassWord, DeptCode}, callback, asyncState)
        End Function
        
        Public Function EndLogin(ByVal asyncResult As System.IAsyncResult) As UserInfo
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),UserInfo)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/GetCodeDict", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetCodeDict(ByVal TableCode() As String) As System.Data.DataSet
            ' The array initializer holds TableCode as a single element, so the whole string array
            ' is sent as one parameter rather than spread across several. For example, {"A","B"}
            ' becomes one parameter containing two items.
            Dim results() As Object = Me.Invoke("GetCodeDict", New Object() {TableCode})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetCodeDict(ByVal TableCode() As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetCodeDict", New Object() {TableCode}, callback, asyncState)
        End Function
        
        Public Function EndGetCodeDict(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/GetDS", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetDS(ByVal SQLClause As String) As System.Data.DataSet
            ' The text goes out as a single string parameter, and the reply is deserialized as a
            ' DataSet.
            Dim results() As Object = Me.Invoke("GetDS", New Object() {SQLClause})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Function BeginGetDS(ByVal SQLClause As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetDS", New Object() {SQLClause}, callback, asyncState)
        End Function
        
        Public Function EndGetDS(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://vendor.example/Service/LoginService/ExecuteSQL", RequestNamespace:="http://vendor.example/Service/LoginService", ResponseNamespace:="http://vendor.example/Service/LoginService", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ExecuteSQL(ByVal SQLClause As String) As Boolean
            Dim results() As Object = Me.Invoke("ExecuteSQL", New Object() {SQLClause})
            ' The result is converted with CType, so an element of Nothing would come back as
            ' False rather than raising an error.
            Return CType(results(0),Boolean)
        End Function
        
        Public Function BeginExecuteSQL(ByVal SQLClause As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ExecuteSQL", New Object() {SQLClause}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' As with the other End methods, this must be paired with the IAsyncResult from
        ''' BeginExecuteSQL.
        ''' </summary>
        Public Function EndExecuteSQL(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
    End Class
    
    ''' <summary>
    ''' Serves as the Login return type. The XmlType namespace has to equal the service namespace,
    ''' or the reply elements will not bind to this class. The XML serializer maps each public field
    ''' to a child element of the same name.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://vendor.example/Service/LoginService")>  _
    Public Class UserInfo
        
        Public UserID As String
        
        Public UserName As String
        
        ''' <summary>
        ''' An array field is read from a wrapper element with one child per item. If that element
        ''' is absent from the reply, the field stays Nothing.
        ''' </summary>
        Public DistCode() As String
        
        Public DeptCode As String
        
        Public EntrustFlag As String
        
        ''' <summary>
        ''' This DataSet is carried inside the reply and rebuilt through DataSet's own XML
        ''' serialization support.
        ''' </summary>
        Public AllPage As System.Data.DataSet
        
        ''' <summary>
        ''' Each item in this array is deserialized into a RoleInfo object, matched by the same
        ''' namespace rule.
        ''' </summary>
        Public RoleInfos() As RoleInfo
    End Class
    
    ''' <summary>
    ''' Holds one role entry inside UserInfo.RoleInfos. Its fields are plain strings bound to child
    ''' elements of the same names.
    ''' </summary>
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://vendor.example/Service/LoginService")>  _
    Public Class RoleInfo
        
        Public RoleID As String
        
        Public RoleName As String
        
        Public RoleDescription As String
        
        Public RoleType As String
    End Class
    
End Namespace
