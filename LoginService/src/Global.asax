<%@ Application Codebehind="Global.asax.vb" Inherits="LoginService.Global" %>
