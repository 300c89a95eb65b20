' Imports sub-compartment rows from a spreadsheet into the gylxbmx table. The Open button copies
' the chosen .xls file into a data folder and enables OK. OK reads a fixed cell range and looks up
' each row in the database by its county, township, village, sub-compartment and year columns.
' Rows not yet in the database are queued in a DataSet filled from the table, and existing ones
' ask the user whether to overwrite, skip or stop. One adapter Update writes the queued rows.
Imports Quanevo.GIS.Utilities
Imports System.Data.OleDb
Imports System.IO

Public Class FormXBDataImport

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub SimpleButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOpen.Click
        Dim drOFD As DialogResult
        Dim strCurrentPath, strProjectPath As String
        strCurrentPath = System.IO.Directory.GetCurrentDirectory
        ' Keeps everything up to and including the last backslash, so "C:\App\bin" gives
        ' "C:\App\".
        strProjectPath = strCurrentPath.Substring(0, InStrRev(strCurrentPath, "\"))

        drOFD = OpenFileDialogImp.ShowDialog()
        If drOFD = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim strChoosedFile As String
        strChoosedFile = OpenFileDialogImp.FileName
        ' InStrRev gives the 1-based position of the last dot, which as a 0-based start is the
        ' first extension character: "a.xls" gives Substring(2, 3) = "xls", so "a.xlsx" passes
        ' too.
        If strChoosedFile.Substring(InStrRev(strChoosedFile, "."), 3).ToLower <> "xls" Then
            MsgBox("请选择正确的xls数据文件!")
            Exit Sub
        End If

        TextBoxImpFile.Text = strChoosedFile
        File.Copy(strChoosedFile, strProjectPath & "\data\XBData.xls", True)
        ' The file dialog can change the working directory, so the one captured before it is put
        ' back.
        Directory.SetCurrentDirectory(strCurrentPath)
        SimpleButtonOK.Enabled = True
    End Sub

    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal by doubling quotes, so O'Neil becomes O''Neil;
    ''' Nothing or DBNull gives an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return ""
        End If
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' The invariant culture keeps the decimal separator a dot on any locale; DBNull makes
    ''' Convert.ToDecimal throw.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Return Convert.ToDecimal(value, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        Dim adpGylxbmx As OleDbDataAdapter
        Dim cmd As OleDbCommandBuilder
        Dim oleDBConnSource As New OleDbConnection
        Dim dbConnXB As New OleDbConnection
        Dim strSelectSQL As String = "SELECT * FROM gylxbmx"
        ' Reads columns A to AQ, rows 1 to 30, of the gylxbmx sheet; the loop finds columns by
        ' header name.
        Dim strXBData As String = "SELECT * FROM [gylxbmx$A1:AQ30]"
        Try
        oleDBConnSource.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL_XBDATA")
        oleDBConnSource.Open()
        dbConnXB.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
        dbConnXB.Open()

        adpGylxbmx = New OleDbDataAdapter
        adpGylxbmx.SelectCommand = New OleDbCommand(strSelectSQL, dbConnXB)
        ' The builder derives the insert command that Update needs for the added rows.
        cmd = New OleDbCommandBuilder(adpGylxbmx)
        Dim dsGylxbmx As DataSet
        dsGylxbmx = New DataSet
        adpGylxbmx.Fill(dsGylxbmx, "gylxbmx")

        Dim dsXBData, dsNewData As DataSet
        dsXBData = New DataSet
        dsNewData = New DataSet

        Dim dbaXBData As New DBAccessOledb(oleDBConnSource)
        Dim tableXB As DataTable
        Dim dr As DataRow, drNew As DataRow
        Dim strSQL As String, strSQLDelete As String
        tableXB = New DataTable

        dsNewData = dbaXBData.GetDataSet(strXBData)

        tableXB = dsGylxbmx.Tables("gylxbmx")
        For Each drNew In dsNewData.Tables(0).Rows
            ' The first row with an empty county ends the import, so rows after it are ignored.
            If IsDBNull(drNew.Item("县")) Then
                Exit For
            End If
            strSQL = "SELECT * FROM gylxbmx WHERE dwmc = '" & SqlText(drNew.Item("县")) & "' AND xiang = '" & SqlText(drNew.Item("乡")) & "' AND cun = '" & SqlText(drNew.Item("村")) & "' AND xb = '" & SqlText(drNew.Item("小班")) & "' AND nf = " & SqlNumber(drNew.Item("年份"))
            dsXBData = gDataOperator.GetDS(strSQL)
            If dsXBData.Tables(0).Rows.Count = 0 Then
                dr = tableXB.NewRow
                ' Values are copied by position, so the sheet's column order must match the
                ' table's.
                dr.ItemArray = drNew.ItemArray.Clone
                tableXB.Rows.Add(dr)
            Else
                Dim iResult As Integer
                iResult = MsgBox("是否覆盖原小班数据中" & _
                FromDistcode2Name(drNew.Item("县")) & _
                FromDistcode2Name(drNew.Item("乡")) & _
                FromDistcode2Name(drNew.Item("村")) & _
                drNew.Item("小班") & "号小班" & drNew.Item("年份") & "年的数据？", _
                MsgBoxStyle.YesNoCancel, "是否覆盖已有数据")
                ' Anything but Yes or No, meaning Cancel, stops the import.
                If iResult = MsgBoxResult.Yes Then
                    strSQLDelete = "DELETE FROM gylxbmx WHERE dwmc = '" & SqlText(drNew.Item("县")) & "' AND xiang = '" & SqlText(drNew.Item("乡")) & "' AND cun = '" & SqlText(drNew.Item("村")) & "' AND xb = '" & SqlText(drNew.Item("小班")) & "' AND nf = " & SqlNumber(drNew.Item("年份"))
                    ' The delete takes effect at once, while the replacement row is written only
                    ' by Update after the loop.
                    gDataOperator.ExecuteSQL(strSQLDelete)
                    dr = tableXB.NewRow
                    dr.ItemArray = drNew.ItemArray.Clone
                    tableXB.Rows.Add(dr)
                ElseIf iResult = MsgBoxResult.No Then
                    Continue For
                Else
                    ' Leaving here still runs Update, so rows queued so far are saved.
                    oleDBConnSource.Close()
                    dbConnXB.Close()
                    Exit For
                End If
            End If
        Next
        Try
            ' Only rows added in the loop are sent; a failure is shown in a message box and not
            ' rethrown.
            adpGylxbmx.Update(dsGylxbmx, "gylxbmx")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Finally
            oleDBConnSource.Close()
            dbConnXB.Close()
        End Try
    End Sub

    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub
End Class
