''' <summary>
''' A form whose button replaces everything in PanelMain with a new UCGYLinputMain control that
''' fills the panel.
''' </summary>
Public Class FormMainGYL

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private Sub Btn_GYlsjlr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_GYlsjlr.Click
        Dim luru As New UCGYLinputMain
        luru.Dock = DockStyle.Fill
        luru.Visible = True
        ' Disposes from the last index down, because disposing a child control removes it from
        ' Controls and would shift the indices still ahead.
        For i As Integer = Me.PanelMain.Controls.Count - 1 To 0 Step -1
            Me.PanelMain.Controls(i).Dispose()
        Next
        Me.PanelMain.Controls.Clear()
        Me.PanelMain.Controls.Add(luru)
    End Sub

End Class
