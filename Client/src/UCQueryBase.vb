' Windows Forms user control whose constructor initializes the base control, then calls
' InitializeComponent.
Partial Public Class UCQueryBase
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

End Class
