''' <summary>
''' On load, when the form's Tag is "BTNClick", it builds nine report tables in turn and enables
''' saving. The save button then copies that year's database file to a chosen folder. isSucceed is
''' set only after a copy completes.
''' </summary>
Public Class CreateStatistics
    Inherits FormDataEdit

    Friend WithEvents ChooseFolderDialog As New FolderBrowserDialog
    Private isSucceed As Boolean = False

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    Private Sub SimpleButtonSaveAS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonSaveAS.Click
        Dim ChooseResult As DialogResult
        Dim strCurrentPath As String = System.IO.Directory.GetCurrentDirectory()
        ' Keeps the text up to and including the last backslash, so "C:\App\bin" gives "C:\App\"
        ' and the source becomes "C:\App\data\GYL" & YearIndex & ".mdb". With no backslash,
        ' InStrRev returns 0 and the prefix is empty.
        Dim strParentPath As String = strCurrentPath.Substring(0, InStrRev(strCurrentPath, "\"))
        ChooseResult = ChooseFolderDialog.ShowDialog()
        If ChooseResult = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        ElseIf ChooseResult = Windows.Forms.DialogResult.OK Then
            Try
                Dim strSavePath As String
                Dim YearIndex As String
                YearIndex = modBase.GetConfigYear()
                ' The copy keeps the source's name, so choosing "D:\Out" gives "D:\Out\GYL" &
                ' YearIndex & ".mdb".
                strSavePath = Me.ChooseFolderDialog.SelectedPath & "\GYL" & YearIndex & ".mdb"
                If System.IO.File.Exists(strSavePath) Then
                    System.IO.File.Delete(strSavePath)
                End If
                System.IO.File.Copy(strParentPath & "data\GYL" & YearIndex & ".mdb", strSavePath, True)
                Me.isSucceed = True
            Catch ex As Exception
                ' Failures from reading the year, deleting or copying all land here, and isSucceed
                ' keeps its previous value.
                MsgBox("读取文件操作失败,请与管理员联系查明原因!")
                Exit Sub
            End Try
        End If
    End Sub

    ''' <summary>
    ''' An exception from any CreateTable call stops the sequence before ShowMessage runs, so the
    ''' save button stays as it was.
    ''' </summary>
    Public Sub UpdateStatistics()
        Dim ReportGroup As New UCGYLReportGroup
        ReportGroup.CreateTable()

        Dim ReportDetail As New UCGYLReportDetail
        ReportDetail.CreateTable()

        Dim ReportRange As New UCGYLReportRange
        ReportRange.CreateTable()

        Dim ReportFundSumUP As New UCGYLReportFundSumUP
        ReportFundSumUP.CreateTable()

        Dim ReportProtectManage As New UCGYLReportProtectManage
        ReportProtectManage.CreateTable()

        Dim ReportFundPayout As New UCGYLReportFundPayout
        ReportFundPayout.CreateTable()

        Dim ReportFundPayoutDetail1 As New UCGYLReportFundPayoutDetail1
        ReportFundPayoutDetail1.CreateTable()

        Dim ReportFundPayoutDetail2 As New UCGYLReportFundPayoutDetail2
        ReportFundPayoutDetail2.CreateTable()

        Dim ReportFundPayoutDetail3 As New UCGYLReportFundPayoutDetail3
        ReportFundPayoutDetail3.CreateTable()

        ShowMessage(True)
    End Sub

    ''' <summary>
    ''' A False argument changes nothing, leaving the label and button as they were.
    ''' </summary>
    Public Sub ShowMessage(ByVal isSuccedUpdate As Boolean)
        If isSuccedUpdate Then
            lblMessages.Text = "已成功生成统计表!请选择需要保存的文件夹"
            SimpleButtonSaveAS.Enabled = True
        End If
    End Sub

    Private Sub SimpleButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub

    Private Sub CreateStatistics_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With any other Tag the tables are not rebuilt, and this path never enables saving.
        If Me.Tag = "BTNClick" Then
            UpdateStatistics()
        End If
    End Sub
End Class
