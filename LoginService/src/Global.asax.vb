Option Strict Off
Option Explicit On 

Imports System.Web
Imports System.Web.SessionState
Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " Component Designer Generated Code "

	Public Sub New()
		MyBase.New()

		'This call is required by the Component Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Component Designer
	'It can be modified using the Component Designer.  Do not modify it
	'using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
	End Sub

#End Region

	Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚÓ¦ÓóÌÐòÆô¶¯Ê±Òýµ¼
	End Sub

	Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚ»á»°Æô¶¯Ê±Òýµ¼
	End Sub

	Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚÃ¿¸öÇëÇóµÄ¿ªÊ¼Òýµ¼
	End Sub

	Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚ½øÐÐÊ¹ÓÃÈÏÖ¤Ê±Òýµ¼
	End Sub

	Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚ·¢Éú´íÎóÊ±Òýµ¼
	End Sub

	Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚ»á»°½áÊøÊ±Òýµ¼
	End Sub

	Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
		' ÔÚÓ¦ÓóÌÐò½áÊøÊ±Òýµ¼
	End Sub

End Class
