Partial Public Class FormState

    ''' <summary>
    ''' Shows only its caption text, since the designer sets client height to zero.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
