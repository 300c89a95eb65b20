Namespace Global.Quanevo.SmartClient.BaseModule
    ''' <summary>
    ''' Base of a SmartClient module (the main menu PublicForestModule): a UserControl whose title
    ''' the host window shows.
    ''' </summary>
    Public Class UCBaseModule
        Inherits System.Windows.Forms.UserControl

        Protected Friend mModuleTitle As String
    End Class
End Namespace
