''' <summary>
''' Shows a single label and adds nothing beyond the designer code.
''' </summary>
Public Class FormXBIMGupload

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

End Class
