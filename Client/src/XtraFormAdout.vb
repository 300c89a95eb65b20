Imports Quanevo.GIS.Utilities.Comm

Public Class XtraFormAdout
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Clicking anywhere on the form's own surface closes it, not just a button.
    ''' </summary>
    Private Sub XtraFormAdout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

    Private Sub XtraFormAdout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' gVersion is the compile-time constant from modConst, so the label shows the client build
        ' and not gDBVersion.
        Me.Label5.Text = "版本号：" & gVersion
    End Sub

    Private Sub SimpleButtonVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonVersion.Click
        Dim objForm As New FormVersionNote
        objForm.ShowDialog()
        ' A form shown with ShowDialog is hidden rather than disposed when it closes, so it is
        ' disposed here after the blocking call returns.
        objForm.Dispose()
    End Sub
End Class
