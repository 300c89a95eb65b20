Imports DevExpress.XtraEditors
Imports Quanevo.GIS.Utilities

Public Class FormDataCombin
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "变量声明"
    Private bCoverAllFlag As Boolean
    Private oConnCombine As New OleDb.OleDbConnection   '待合并的数据库
    Private oConnOld As New OleDb.OleDbConnection   '所要合并到的数据库
#End Region

    ''' <summary>
    ''' Turns a null value into an empty string and doubles single quotes so the value can sit
    ''' inside a quoted SQL literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function QuoteSql(ByVal value As Object) As String
        Return CStr(value & "").Replace("'", "''")
    End Function

    Private Sub SimpleButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOpen.Click
        Dim strCurPath As String
        Dim diallogresult As DialogResult
        Dim strMdbFile As String

        strCurPath = IO.Directory.GetCurrentDirectory
        ' Keeps the parent of the current directory with its trailing separator, e.g. C:\App\bin
        ' gives C:\App\, so the copy lands in the data folder that ..\data points to.
        strMdbFile = strCurPath.Substring(0, InStrRev(strCurPath, IO.Path.DirectorySeparatorChar))

        diallogresult = OpenFileDialogData.ShowDialog()
        If diallogresult = DialogResult.Cancel Then Exit Sub

        Dim strFilePath As String
        Dim strFileExt As String
        strFilePath = OpenFileDialogData.FileName
        ' Takes the three characters after the last dot, e.g. "a.mdb" gives "mdb"; InStrRev is
        ' 1-based, so as a 0-based Substring start it skips the dot.
        strFileExt = strFilePath.Substring(InStrRev(strFilePath, "."), 3)
        If strFileExt.ToLower <> "mdb" Then
            MsgBox("请选择正确的mdb数据库文件!")
            Exit Sub
        End If

        '先将待合并的文件存为“GYL_Combine.mdb"，方便查找
        TextBoxFile.Text = strFilePath
        ' Overwrites any earlier copy, so each selection replaces the source database that the
        ' merge reads.
        IO.File.Copy(strFilePath, strMdbFile & "\data\GYL_Combine.mdb", True)

        ' Puts the current directory back because the file dialog may have changed it, and the
        ' merge's relative ..\data path depends on it.
        IO.Directory.SetCurrentDirectory(strCurPath)
        SimpleButtonCombine.Enabled = True

    End Sub

    Private Sub SimpleButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClose.Click
        Me.Close()
    End Sub

    '开始执行合并工作 
    Private Sub SimpleButtonCombine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCombine.Click
        Dim strSQLCombine As String = "SELECT * FROM gylxbmx"
        Dim dataadaOld As OleDb.OleDbDataAdapter '用以合并目标更新的适配器
        Dim cbOld As OleDb.OleDbCommandBuilder  '用以更新合并目标数据库
        Dim dsOld, dsOldCheck, dsDB, dsNew As DataSet   'dsOld--原合并目标库中数据；dsOldCheck--待合并数据库中数据；dsNew--目标库中已有的同一小班数据  
        Dim drNew As DataRow    '新的DataRow
        Dim dtOld As DataTable  '合并后目标数据库中的表
        Dim oConnectDB As DBAccessOledb
        Dim formDataCover As FormDataCover = Nothing


        ' The Finally block closes both connections and disposes the prompt form on every exit
        ' path, including the early Exit Sub branches that already closed them.
        Try
        '打开数据库
        oConnCombine.ConnectionString = "Data Source='..\data\GYL_Combine.mdb';Provider='Microsoft.Jet.OLEDB.4.0'"
        oConnCombine.Open()
        oConnOld.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
        oConnOld.Open()

        dataadaOld = New OleDb.OleDbDataAdapter
        dataadaOld.SelectCommand = New OleDb.OleDbCommand(strSQLCombine, oConnOld)
        ' The command builder creates the INSERT and DELETE commands that dataadaOld.Update later
        ' uses to write the row changes made to dtOld.
        cbOld = New OleDb.OleDbCommandBuilder(dataadaOld)

        dsOld = New DataSet
        ' Loads the whole target table into memory; all merging is done on this copy and is
        ' written back in one Update at the end.
        dataadaOld.Fill(dsOld, "gylxbmx")

        dsOldCheck = New DataSet
        dsDB = New DataSet
        oConnectDB = New DBAccessOledb(oConnCombine)
        dtOld = New DataTable
        formDataCover = New FormDataCover
        Dim dlgRes As DialogResult

        '开始数据库的导入
        LabelState.Text = "正在导入小班数据.."

        '获取所有小班数据
        dsOldCheck = oConnectDB.GetDataSet(strSQLCombine)
        ' The source table is read through DBAccessOledb on oConnCombine, so a Nothing result is
        ' treated as a failed read and stops the import before anything is written.
        If dsOldCheck Is Nothing Then

            oConnCombine.Close()
            oConnOld.Close()
            SimpleButtonOpen.Enabled = False
            SimpleButtonCombine.Enabled = False
            LabelState.Text = "数据导入失败"
            Exit Sub
        Else
            '获取表结构
            dtOld = dsOld.Tables("gylxbmx")

            ' Any row that fails the year or district check aborts the whole import, and because
            ' Update has not run yet, the target database is left unchanged.
            For Each orow As DataRow In dsOldCheck.Tables(0).Rows
                '首先检查待导入小班的年份是否和当前配置年份一致，不一致，不予导入
                If orow("nf") <> modBase.GetConfigYear Then

                    oConnCombine.Close()
                    oConnOld.Close()
                    SimpleButtonOpen.Enabled = False
                    SimpleButtonCombine.Enabled = False
                    LabelState.Text = "数据导入失败"
                    MsgBox("要导入数据中存在不同年份数据，不能导入！", MsgBoxStyle.Information, "提示")
                    Exit Sub
                End If
                '同样要检查待导入小班的单位是否为本系统逻辑之内的单位，不属于，则不予导入
                dsDB = gDataOperator.GetDS("SELECT distcode FROM ts_district WHERE distcode = '" & QuoteSql(orow("cun")) & "'")
                If dsDB.Tables(0).Rows.Count = 0 Then

                    oConnCombine.Close()
                    oConnOld.Close()
                    SimpleButtonOpen.Enabled = False
                    SimpleButtonCombine.Enabled = False
                    LabelState.Text = "数据导入失败"
                    MsgBox("要导入的数据中，存在不属于当前系统任何一个单位的数据，不能导入！", MsgBoxStyle.Information, "提示")
                    Exit Sub
                End If


                ' Looks for an existing record with the same five key fields through
                ' gDataOperator. Only numeric nf is left unquoted.
                dsNew = gDataOperator.GetDS("SELECT * FROM gylxbmx WHERE dwmc = '" & QuoteSql(orow("dwmc")) & "' AND xiang = '" & QuoteSql(orow("xiang")) & "' AND cun = '" & _
                QuoteSql(orow("cun")) & "' AND xb = '" & QuoteSql(orow("xb")) & "' AND nf = " & orow("nf"))

                If dsNew.Tables(0).Rows.Count = 0 Then
                    '如果不存在本记录，则直接添加 
                    drNew = dtOld.NewRow
                    ' Copies the values positionally, so the source and target tables must have
                    ' the same column order.
                    drNew.ItemArray = DirectCast(orow.ItemArray.Clone(), Object())
                    dtOld.Rows.Add(drNew)
                Else
                    ' After "全是" (Ignore) is chosen, the prompt is skipped for the rest of the run
                    ' and every later match is overwritten.
                    If Not bCoverAllFlag Then
                        '将待合并地区名码转换为名称放到tag属性中
                        formDataCover.Tag = "是否覆盖原小班数据中" & FromDistcode2Name(orow("dwmc")) & FromDistcode2Name(orow("xiang")) & _
                        FromDistcode2Name(orow("cun")) & CStr(orow("xb")) & "号小班" & CStr(orow("nf")) & "年的数据？"


                        ' The same dialog instance is shown again for each match; its
                        ' Load/VisibleChanged handler reloads the label from Tag each time.
                        dlgRes = formDataCover.ShowDialog
                        If dlgRes = DialogResult.Ignore Then bCoverAllFlag = True
                    End If

                    ' dlgRes keeps its last value across iterations, but once bCoverAllFlag is set
                    ' the Or makes the overwrite branch win anyway.
                    If dlgRes = DialogResult.Yes Or bCoverAllFlag Then
                        Dim sqlNew As String = "dwmc = '" & QuoteSql(orow("dwmc")) & "' AND xiang = '" & QuoteSql(orow("xiang")) & "' AND cun = '" & _
                        QuoteSql(orow("cun")) & "' AND xb = '" & QuoteSql(orow("xb")) & "' AND nf = " & orow("nf")
                        ' Select skips rows already marked deleted but does find rows added
                        ' earlier in this loop, so a duplicate key in the source replaces the
                        ' earlier added row.
                        Dim pRows() As DataRow = dtOld.Select(sqlNew)
                        Dim irow As DataRow
                        For Each irow In pRows
                            ' Delete only marks loaded rows; Update then issues DELETE for them
                            ' and INSERT for the added replacement.
                            irow.Delete()
                        Next

                        drNew = dtOld.NewRow
                        drNew.ItemArray = DirectCast(orow.ItemArray.Clone(), Object())
                        dtOld.Rows.Add(drNew)
                    ElseIf dlgRes = DialogResult.No Then
                        Continue For
                    Else
                        ' Cancel, or closing the prompt, which also yields Cancel, ends the run
                        ' without calling Update, so none of the pending changes are saved.
                        CancelCombin()
                        Exit Sub
                    End If

                End If


            Next

            '将数据从临时内存更新到数据库中
            dataadaOld.Update(dsOld, "gylxbmx")
            oConnCombine.Close()
            oConnOld.Close()
            LabelState.Text = "数据导入完毕!"
            SimpleButtonOpen.Enabled = False
            SimpleButtonCombine.Enabled = False
            Exit Sub

        End If
        Finally
            oConnCombine.Close()
            oConnOld.Close()
            If formDataCover IsNot Nothing Then formDataCover.Dispose()
        End Try

    End Sub

    Private Sub FormDataCombin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resets the overwrite-all choice each time the form loads, so every new merge starts by
        ' prompting again.
        bCoverAllFlag = False   '要将bCoverAllFlag置为false，表示未选中全数据覆盖
    End Sub

    ''' <summary>
    ''' Leaves both buttons disabled, so a new merge needs the form to be reopened.
    ''' </summary>
    Private Sub CancelCombin()
        oConnCombine.Close()
        oConnOld.Close()
        LabelState.Text = "数据导入已被取消"
        SimpleButtonOpen.Enabled = False
        SimpleButtonCombine.Enabled = False

    End Sub

End Class

Public Class FormDataCover
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub SimpleButtonYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonYes.Click
        ' Setting DialogResult closes the modal dialog and returns this value from ShowDialog to
        ' the merge loop.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub SimpleButtonAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonAll.Click
        ' Ignore is the value the merge loop reads as "overwrite all remaining matches".
        Me.DialogResult = DialogResult.Ignore
    End Sub

    Private Sub SimpleButtonNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonNo.Click
        Me.DialogResult = DialogResult.No
    End Sub

    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Also handles VisibleChanged so that a reused instance picks up the new Tag text each time it
    ''' is shown.
    ''' </summary>
    Private Sub FormDataCover_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, MyBase.VisibleChanged
        Label1.Text = CStr(Me.Tag)
    End Sub
End Class
