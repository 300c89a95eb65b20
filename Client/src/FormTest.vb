Partial Public Class FormTest

    ''' <summary>
    ''' Empty XtraForm; InitializeComponent sets only its name, size and caption.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
