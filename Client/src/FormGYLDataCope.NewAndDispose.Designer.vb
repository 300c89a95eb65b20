Partial Class FormGYLDataCope
    Inherits FormDataEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents TendingReplantingFundEntryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ForestGuardFundEntryButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FarmerCompensationEntryButton As DevExpress.XtraEditors.SimpleButton

End Class
