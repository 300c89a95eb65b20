' Lets the user pick one of nine report kinds, builds the matching report control, fills it with
' data, and then exports or previews its grid. On a new selection in GYLReportType, the form puts
' a fresh docked control of the matching type into PanelReport and shows or hides the level
' filters HLYJF_gljb and ComboBoxEditGLJB. btnViewReport copies the visible filter into the global
' strings gstrBHDJ4Stat or gstrGLJB4Stat, then calls that control's BindDataSource. The export and
' preview buttons act on the control's GridControl1. Every handler fetches the control as
' PanelReport.Controls.Item(0) and casts it by GYLReportType.SelectedIndex, so the panel's only
' child must match the selected index.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports Microsoft.Win32
Public Class FormGYLReport
    ''' <summary>
    ''' One shared instance per process. openfrm hands it out and replaces it only when none exists
    ''' yet or the previous one has been disposed, for example after the form was closed.
    ''' </summary>
    Private Shared frm As FormGYLReport
    Public mUCReport As UCGYLReportBase

    ''' <summary>
    ''' Callers should open the form through this method instead of New, so that repeated requests
    ''' reuse the live window.
    ''' </summary>
    Public Shared Function openfrm() As FormGYLReport
        If frm Is Nothing OrElse frm.IsDisposed Then
            frm = New FormGYLReport()
        End If
        Return frm
    End Function

    ''' <summary>
    ''' The size is set after InitializeComponent, so these values override whatever size the
    ''' designer assigned.
    ''' </summary>
    Sub New()
        MyBase.New()

        '为数据编辑窗体，此语句必须调用
        InitializeComponent()
        '此处初始化窗体大小
        Me.Width = 920
        Me.Height = 700
    End Sub

    ''' <summary>
    ''' Clearing the panel first keeps exactly one child in it, which the Item(0) lookups in the
    ''' other handlers rely on. Export and preview are disabled because the new control has no data
    ''' bound until btnViewReport is clicked.
    ''' </summary>
    Private Sub GYLReportType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLReportType.SelectedIndexChanged
        '改变用户控件
        PanelReport.Controls.Clear()
        btnViewReport.Enabled = True
        Me.SimpleButtonXls.Enabled = False
        Me.SimpleButtonView.Enabled = False

        ' Filter visibility by index: 0 to 2 show ComboBoxEditGLJB, and 3 and 5 to 8 show
        ' HLYJF_gljb. Index 4 hides both filters and their label. Only index 3 also resets
        ' HLYJF_gljb to an empty value.
        Select Case GYLReportType.SelectedIndex
            Case 0
                Dim UCGYLReport As New UCGYLReport1
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = False
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = True
                ' The grid's group panel takes the selected item's text, so the report grid is
                ' captioned with the chosen report name.
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 1
                Dim UCGYLReport As New UCGYLReport2
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = False
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = True
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 2
                Dim UCGYLReport As New UCGYLReport3
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = False
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = True
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 3
                Dim UCGYLReport As New UCGYLReportFundSumUP
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = True
                HLYJF_gljb.EditValue = ""
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = False
                ' Indices 3 and 4 use controls whose grid view is AdvBandedGridView1 rather than
                ' BandedGridView1.
                UCGYLReport.AdvBandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 4
                Dim UCGYLReport As New UCGYLReportProtectManage
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = False
                LabelGLJB.Visible = False
                ComboBoxEditGLJB.Visible = False
                UCGYLReport.AdvBandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 5
                Dim UCGYLReport As New UCGYLReportFundPayout
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = True
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = False
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 6
                Dim UCGYLReport As New UCGYLReportFundPayoutDetail1
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = True
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = False
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 7
                Dim UCGYLReport As New UCGYLReportFundPayoutDetail2
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = True
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = False
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
            Case 8
                Dim UCGYLReport As New UCGYLReportFundPayoutDetail3
                UCGYLReport.Dock = System.Windows.Forms.DockStyle.Fill
                UCGYLReport.Visible = True
                HLYJF_gljb.Visible = True
                LabelGLJB.Visible = True
                ComboBoxEditGLJB.Visible = False
                UCGYLReport.BandedGridView1.GroupPanelText = GYLReportType.Text
                PanelReport.Controls.Add(UCGYLReport)
        End Select
    End Sub

    ''' <summary>
    ''' The wait cursor stays on while the database calls below run and is restored at the end of
    ''' the handler.
    ''' </summary>
    Private Sub FormGYLReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        HLYJF_gljb.Visible = False
        LabelGLJB.Visible = True

        '取行政区数据
        Dim ds As New DataSet
        Dim q As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(q)

        '初始化年份和区县等
        yeartxtBox.Text = GetConfigYear()
        yeartxtBox.ReadOnly = True

        ' The button stays off until a report type is chosen, because SelectedIndexChanged is what
        ' enables it and what creates the control that btnViewReport_Click reads.
        btnViewReport.Enabled = False

        ' GetCodeDict takes an array of dictionary names; here it asks only for the one named
        ' HLYJF. The resulting DataSet is passed to InitPageDropdownList.
        Dim ArrHLCodeName(0) As String
        ArrHLCodeName(0) = "HLYJF"
        ds = gDataOperator.GetCodeDict(ArrHLCodeName)
        ' The form is itself a FormDataEdit (a top-level form has no ParentForm).
        Me.InitPageDropdownList(ds)

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both globals are cleared first, so a report that reads the filter its own type does not set
    ''' sees an empty string rather than a value left from an earlier run.
    ''' </summary>
    Private Sub btnViewReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewReport.Click
        gstrBHDJ4Stat = ""
        gstrGLJB4Stat = ""
        ' Export and preview are enabled before binding. The view button is disabled during
        ' BindDataSource and turned back on at the end.
        Me.SimpleButtonXls.Enabled = True
        Me.SimpleButtonView.Enabled = True
        btnViewReport.Enabled = False

        Select Case GYLReportType.SelectedIndex
            Case 0
                ' Indices 0 to 2 pass the ComboBoxEditGLJB value through gstrBHDJ4Stat. The report
                ' control reads it from there, not from a parameter.
                gstrBHDJ4Stat = ComboBoxEditGLJB.EditValue
                Dim UCGYLReport As UCGYLReport1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 1
                gstrBHDJ4Stat = ComboBoxEditGLJB.EditValue
                Dim UCGYLReport As UCGYLReport2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 2
                gstrBHDJ4Stat = ComboBoxEditGLJB.EditValue
                Dim UCGYLReport As UCGYLReport3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 3
                gstrGLJB4Stat = HLYJF_gljb.EditValue
                ' ShowDialog blocks until the year dialog closes, so binding only starts
                ' afterwards. Its DialogResult is not checked, so closing the dialog any way still
                ' leads to binding. Dispose is called explicitly because a form shown modally is
                ' not disposed when it closes.
                Dim frmYearChoice As New FormYearChoice
                frmYearChoice.ShowDialog()
                frmYearChoice.Dispose()
                Dim UCGYLReport As UCGYLReportFundSumUP
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 4
                ' Index 4 sets neither global, so both remain empty strings for this report.
                Dim frmYearChoice As New FormYearChoice
                frmYearChoice.ShowDialog()
                frmYearChoice.Dispose()
                Dim UCGYLReport As UCGYLReportProtectManage
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 5
                ' Indices 3 and 5 to 8 pass the HLYJF_gljb value through gstrGLJB4Stat.
                gstrGLJB4Stat = HLYJF_gljb.EditValue
                Dim UCGYLReport As UCGYLReportFundPayout
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 6
                gstrGLJB4Stat = HLYJF_gljb.EditValue
                Dim UCGYLReport As UCGYLReportFundPayoutDetail1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 7
                gstrGLJB4Stat = HLYJF_gljb.EditValue
                Dim UCGYLReport As UCGYLReportFundPayoutDetail2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
            Case 8
                gstrGLJB4Stat = HLYJF_gljb.EditValue
                Dim UCGYLReport As UCGYLReportFundPayoutDetail3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.BindDataSource()
        End Select
        btnViewReport.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates the year when the box loses focus. Non-numeric input, including an empty box since
    ''' IsNumeric of an empty string is False, is rejected, cleared and refocused.
    ''' </summary>
    Private Sub yeartxtBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles yeartxtBox.LostFocus
        If IsNumeric(yeartxtBox.Text) Then
            If yeartxtBox.Text <> "" Then
                ' Accepted range is 1995 up to one more than the number formed by the first four
                ' characters of Date.Now's string form. For example, 1994 fails, and so does
                ' anything two or more above that current value.
                If CInt(yeartxtBox.Text) < 1995 Or CInt(yeartxtBox.Text) > CInt(Strings.Left(Date.Now, 4)) + 1 Then
                    MsgBox("年份范围不正确！", MsgBoxStyle.Information, "提示")
                    yeartxtBox.Text = ""
                    yeartxtBox.Focus()
                End If
            Else
                Exit Sub
            End If
        Else
            MsgBox("年份必须填写且为数字！", MsgBoxStyle.Information, "提示")
            yeartxtBox.Text = ""
            yeartxtBox.Focus()
        End If
    End Sub

    Private Sub FormGYLReport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim iIndex As Integer
        ' On close the selection moves to a neighbouring report. This raises SelectedIndexChanged,
        ' which rebuilds the panel. From the list's last item it steps back instead.
        iIndex = GYLReportType.SelectedIndex
        ' An empty Text means nothing is selected, so the selection is left alone and no panel
        ' rebuild happens.
        If GYLReportType.Text <> "" Then
            If iIndex < GYLReportType.Properties.Items.Count - 1 Then
                GYLReportType.SelectedIndex = iIndex + 1
            Else
                GYLReportType.SelectedIndex = iIndex - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Export writes the current grid to an .xls file in a temp folder that sits beside the current
    ''' working directory.
    ''' </summary>
    Private Sub SimpleButtonXls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonXls.Click
        Dim strCurrentDir, strNewDir, strNewFileName As String
        strCurrentDir = System.IO.Directory.GetCurrentDirectory
        ' InStrRev returns the 1-based position of the last separator, and Substring keeps
        ' everything up to and including it. For C:\app\bin, the position is 7, giving C:\app\, so
        ' the folder becomes C:\app\temp.
        strNewDir = strCurrentDir.Substring(0, InStrRev(strCurrentDir, IO.Path.DirectorySeparatorChar))
        If Not System.IO.Directory.Exists(strNewDir & "temp") Then
            System.IO.Directory.CreateDirectory(strNewDir & "temp")
        End If
        Randomize()
        ' Rnd returns a value in [0, 1), so 1000 * Rnd() + 1 lies in [1, 1001), and Int brings it
        ' to a whole number from 1 to 1000. A draw of 0.0365 gives 37.xls. Randomize seeds the
        ' generator from the system timer first.
        strNewFileName = strNewDir & "temp\" & CInt(Int((1000 * Rnd()) + 1)) & ".xls"
        ' Each branch casts Item(0) to the type that matches the index, exports its GridControl1
        ' and asks whether to open the file. Answering No leaves the file in the temp folder.
        Select Case GYLReportType.SelectedIndex
            Case 0
                Dim UCGYLReport As UCGYLReport1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("国家级公益林面积按权属分地类统计表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 1
                Dim UCGYLReport As UCGYLReport2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("国家级公益林面积按生态区位分地类统计表，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 2
                Dim UCGYLReport As UCGYLReport3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("国家级公益林面积分级统计表，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 3
                Dim UCGYLReport As UCGYLReportFundSumUP
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("中央补偿基金支出情况总结表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 4
                Dim UCGYLReport As UCGYLReportProtectManage
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("重点公益林保护管理情况表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 5
                Dim UCGYLReport As UCGYLReportFundPayout
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("中央补偿基金公共管护支出计划申请总表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 6
                Dim UCGYLReport As UCGYLReportFundPayoutDetail1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("森林火灾预防与扑救支出计划申请明细表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 7
                Dim UCGYLReport As UCGYLReportFundPayoutDetail2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("林业病虫害预防与救治支出计划申请明细表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
            Case 8
                Dim UCGYLReport As UCGYLReportFundPayoutDetail3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ExportToExcel(strNewFileName)
                If (MsgBox("森林资源监测支出计划申请明细表已生成，是否打开？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes) Then
                    OpenExcelFile(strNewFileName)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Preview uses the grid's own DevExpress print preview. It has the same requirement that the
    ''' panel's single child matches the selected index.
    ''' </summary>
    Private Sub SimpleButtonView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonView.Click
        Select Case GYLReportType.SelectedIndex
            Case 0
                Dim UCGYLReport As UCGYLReport1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 1
                Dim UCGYLReport As UCGYLReport2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 2
                Dim UCGYLReport As UCGYLReport3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 3
                Dim UCGYLReport As UCGYLReportFundSumUP
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 4
                Dim UCGYLReport As UCGYLReportProtectManage
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 5
                Dim UCGYLReport As UCGYLReportFundPayout
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 6
                Dim UCGYLReport As UCGYLReportFundPayoutDetail1
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 7
                Dim UCGYLReport As UCGYLReportFundPayoutDetail2
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
            Case 8
                Dim UCGYLReport As UCGYLReportFundPayoutDetail3
                UCGYLReport = PanelReport.Controls.Item(0)
                UCGYLReport.GridControl1.ShowPreview()
        End Select
    End Sub

    ''' <summary>
    ''' Looks for Excel under HKLM Software\Microsoft\Office by checking each child key for an Excel
    ''' subkey, then reads that installation's InstallRoot Path value. The first match launches
    ''' Excel and ends the search.
    ''' </summary>
    Private Sub OpenExcelFile(ByVal strFileName As String)
        Try
            Dim i As Short, j As Short
            Dim m_reg1 As RegistryKey
            Dim m_str1() As Object
            ' Every key is opened read-only (False), because the code only reads from the
            ' registry.
            m_reg1 = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Office", False)
            m_str1 = m_reg1.GetSubKeyNames
            For i = 0 To m_str1.Length - 1
                Dim m_reg2 As RegistryKey
                Dim m_str2() As Object
                m_reg2 = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Office\" + m_str1(i), False)
                m_str2 = m_reg2.GetSubKeyNames
                ' If no version key has an Excel subkey, both loops finish without launching
                ' anything and without showing a message.
                For j = 0 To m_str2.Length - 1
                    If m_str2(j) = "Excel" Then
                        Dim m_regResult As RegistryKey
                        m_regResult = Registry.LocalMachine.OpenSubKey("Software\Microsoft\Office\" + m_str1(i) + "\Excel\InstallRoot", False)
                        Dim exePath As String
                        ' Path is concatenated directly with EXCEL.EXE, so the stored value must
                        ' end in a separator. The file name is wrapped in double quotes so that a
                        ' path containing spaces reaches Excel as one argument.
                        exePath = CStr(m_regResult.GetValue("Path")) & "EXCEL.EXE " & """" & strFileName & """"
                        ' Shell returns without waiting for Excel to exit.
                        Shell(exePath, AppWinStyle.NormalFocus)
                        Exit Sub
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox("未安装Excel或未找到文件！", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
End Class
