' Stand-in for Infragistics.Win.UltraWinStatusBar.UltraStatusBar: the one Infragistics type the client names (modConst.iProUlBar, never used).
Namespace Global.Infragistics.Win.UltraWinStatusBar
    Public Class UltraStatusBar
        Inherits System.Windows.Forms.Control
    End Class
End Namespace
