''' <summary>
''' A dialog built on FormDataEdit whose OK button only closes it; XtraFormAdout shows it modally
''' and then disposes it.
''' </summary>
Public Class FormVersionNote
    Inherits Client.FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region
    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        Me.Close()
    End Sub

End Class
