Partial Public Class FormSysMange
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "


#End Region


    '***************************************************************************************
    '* 函数名称:BtnDel_Click                                                               *
    '* 功能说明:删除字典信息                                                               *
    '* 参数说明:***                                                                        *
    '* 创建日期:2005-2-11                                                                  *
    '* 修改日期：                                                                          *
    '***************************************************************************************
    Private Sub BtnDel_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles BtnDel.Click
        ' Any exception raised while deleting, including one from exeole, ends up in the catch
        ' below and is shown as its message.
        Try
            '判断是否选择了要删除的一行
            If Trim(TxtTJ.EditValue) = "" Then
                MsgBox("请选择要删除的项！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                Return
            End If

            '获得是否确定删除布控信息
            If MsgBox("是否确定删除此信息？", _
                MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                Return
            End If

            '定义数据集
            Dim sdbset As New DataSet

            '定义数据库操作对象
            Dim sdb As New dbClass

            '定义SQL删除语句
            Dim sCmd As String = "delete * from ZDWH" & _
                                " where dlb='" & Replace(CStr(Me.CobWH.SelectedItem), "'", "''") & _
                                "' and jtlx='" & Replace(Trim(TxtTJ.EditValue), "'", "''") & "'"

            '执行
            If sdb.exeole(sCmd) Then
                ' After a successful delete, the entry box is cleared and GetList reloads the list
                ' for the same category. Update and delete then stay disabled until ListBoxYY
                ' selects another item.
                Me.TxtTJ.EditValue = ""
                GetList()
                MsgBox("删除成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                BtnUpdate.Enabled = False
                BtnDel.Enabled = False
            Else
                ' Only exeole's return value decides failure here, and the list is left as it was.
                MsgBox("删除失败，请重新操作！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub SimpleButtonCompressSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCompressSet.Click
        ' SYS.config holds the year on its first line and the compression level on its second. The
        ' year line is read before the file is rewritten with the level from the combo box.
        Try
            '读取系统配置数据
            Dim srd As New IO.StreamReader("..\config\SYS.config")
            '记录
            Dim str As String
            str = srd.ReadLine()
            ' The reader is closed before the StreamWriter opens the same file, because the writer
            ' replaces the file's contents.
            srd.Close()
            '写入压缩比
            Dim sw As New IO.StreamWriter("..\config\SYS.config")
            sw.WriteLine(str)
            sw.WriteLine(Me.ComboBoxEditCompress.EditValue)
            sw.Close()

            MsgBox("压缩比设置成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        Catch ex As Exception
            ' Any read or write failure lands here and shows two boxes: a fixed notice, then the
            ' exception text.
            MsgBox("写入配置数据失败！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "帮助设置"


#End Region

    Private Sub SimpleButtonOpenLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOpenLog.Click
        Dim sPath As String

        ' Relative to the working directory, like the config and database paths.
        sPath = "..\data\Log.txt"
        Dim sNotePadDir As String = System.Environment.SystemDirectory
        ' Cutting at the last backslash keeps the parent folder of the system directory with its
        ' trailing backslash, e.g. "C:\Windows\System32" becomes "C:\Windows\".
        sNotePadDir = sNotePadDir.Substring(0, InStrRev(sNotePadDir, "\"))
        ' The log path is quoted so Notepad receives it as one argument.
        Shell(sNotePadDir & "\NOTEPAD.EXE """ & sPath & """", AppWinStyle.NormalFocus)
    End Sub

    Private Sub SimpleButtonUrl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonUrl.Click
        ' Only an empty value is refused, so a value of spaces is saved as it is.
        If Me.TextEditUpdateUrl.EditValue = "" Then
            MsgBox("自动更新地址不允许为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
        Try
            ' The config file is overwritten and holds only this one address line.
            Dim sw As New IO.StreamWriter("..\config\UpdateUrl.config")
            sw.WriteLine(Me.TextEditUpdateUrl.EditValue)
            sw.Close()
            MsgBox("自动更新地址设置成功，将在下次启动时生效。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        Catch ex As Exception
            MsgBox("写入配置数据失败！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
