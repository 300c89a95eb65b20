<%@ WebService Language="vb" Codebehind="LoginService.asmx.vb" Class="LoginService.LoginService" %>
