' User control built on UCInputBase; the constructor builds its designer layout, and Dispose
' releases the component container before the base cleanup runs.
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Private IfOderRedDM As Boolean = False
    Private IFTextIsOk As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not from a finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
