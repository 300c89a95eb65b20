' Fills the system-management form's organisation tree, user list and ecological-zone tree from
' the database, and handles the form's load and its add-unit button. RefreshOrgTree builds a
' three-level tree from district code lengths and switches the organisation buttons on or off
' depending on whether any district exists. The load handler depends on that result: when the tree
' is empty it offers a district-add dialog first, and then reads the year, land-area figures from
' that year's Access file, the compression level and the update URL. RefreeQWListView builds the
' zone tree two levels deep and puts a placeholder child under each second-level node.
' TreeViewQW_AfterExpand swaps that placeholder for the third level when the node is expanded.
Imports System.IO
Imports System.IO.File
Imports DevExpress.XtraGrid.Views.Base
Imports System.Threading

Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Checksums
Partial Public Class FormSysMange
    Inherits FormDataEdit

#Region "各种列表初始化"

    ''' <summary>
    ''' Returns False and disables the four organisation buttons when TS_DISTRICT has no rows.
    ''' Otherwise it rebuilds twOrg, picking each row's level from the length of DISTCODE: 6 gives a
    ''' root, 9 gives a unit, and any other length gives a department under the last unit added.
    ''' Because parents are found by position, the ORDER BY DISTCODE is what places each child after
    ''' its parent; for example 6-, 9- and 12-character codes sharing a prefix become root, unit and
    ''' department.
    ''' </summary>
    Private Function RefreshOrgTree() As Boolean
        Dim ds As New DataSet
        Dim MyDB As New dbClass
        Dim rowCur As DataRow
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT Order by DISTCODE"
        ds = MyDB.getds(strSQL)
        If ds.Tables(0).Rows.Count = 0 Then
            SimpleButton2.Enabled = False
            SimpleButton3.Enabled = False
            SimpleButton4.Enabled = False
            SimpleButtonIpt.Enabled = False
            Return False
        Else
            SimpleButton2.Enabled = True
            SimpleButton3.Enabled = True
            SimpleButton4.Enabled = True
            SimpleButtonIpt.Enabled = True
        End If
        twOrg.Nodes.Clear() '' 先清除TreeView中的节点
        ' These start as detached nodes, so a department code that arrives before any 9-character
        ' code is attached to a node that is not in the tree.
        Dim nodeCurrent As New TreeNode '组织节点
        Dim nodeSon As New TreeNode '单位节点
        Dim nodeGrandSon As New TreeNode '科室节点
        twOrg.ImageList = ImageList1
        For Each rowCur In ds.Tables(0).Rows
            '--给系统管理treeview赋值
            If Len(rowCur(1)) = 6 Then
                nodeCurrent = twOrg.Nodes.Add(rowCur(0))
                nodeCurrent.Text = rowCur(0)
                nodeCurrent.Tag = rowCur(1)
                nodeCurrent.ImageIndex = 1
                nodeCurrent.SelectedImageIndex = 1
            ElseIf (Len(rowCur(1)) = 9) Then
                ' Units are attached to the first root node, whichever 6-character code came just
                ' before them.
                nodeSon = twOrg.Nodes(0).Nodes.Add(rowCur(0))
                nodeSon.Text = rowCur(0)
                nodeSon.Tag = rowCur(1)
                nodeSon.ImageIndex = 0
                nodeSon.SelectedImageIndex = 0
            Else
                nodeGrandSon = nodeSon.Nodes.Add(rowCur(0))
                nodeGrandSon.Text = rowCur(0)
                nodeGrandSon.Tag = rowCur(1)
                nodeGrandSon.ImageIndex = 2
                nodeGrandSon.SelectedImageIndex = 2
            End If
        Next

        ' Expands the last root added, or the detached starting node if no 6-character code was
        ' read.
        nodeCurrent.Expand()
        If ds.Tables(0).Rows.Count <> 0 Then
            twOrg.SelectedNode = twOrg.Nodes(0)
        End If
        ds.Dispose()
        Return True
    End Function
    ''' <summary>
    ''' Shows each account as a large icon with the user name as its text, and keeps user_id in a
    ''' subitem whose column is zero pixels wide.
    ''' </summary>
    Private Sub RefreshUserListView()
        Dim dsUser As New DataSet ' 帐号数据集
        Dim rowCur As DataRow
        Dim strSQLUser As String = "SELECT user_id,user_name FROM t_user ORDER BY user_name"
        dsUser = gDataOperator.GetDS(strSQLUser)
        ListViewUser.LargeImageList = ImageList2
        ListViewUser.View = System.Windows.Forms.View.LargeIcon
        ListViewUser.Items.Clear()
        ListViewUser.Columns.Item(0).Width = 340
        ListViewUser.Columns.Item(1).Width = 0
        For Each rowCur In dsUser.Tables(0).Rows
            Dim item As New ListViewItem(CStr(rowCur(1)))
            item.SubItems.Add(rowCur(0))
            ListViewUser.Items.Add(item)
            item.ImageIndex = 0
        Next
    End Sub
    ''' <summary>
    ''' Each code-dictionary row in the ecological-zone class becomes a root, and a separate STQW
    ''' query per root fills its second level. Each second-level node gets a single-space child so
    ''' it shows an expand sign; the real third level is loaded on expansion.
    ''' </summary>
    Private Sub RefreeQWListView()
        Me.Cursor = Cursors.WaitCursor
        Dim ds As New DataSet
        Dim rowCur, rowcur2 As DataRow
        Dim nodeCurrent As TreeNode
        Dim nodeSon As TreeNode
        Dim nodeGrandSon As TreeNode

        Dim strSQL As String = "select codename,codeid from TS_CODEDICTIONARY  where codeclass ='生态区位分类' order by codeid"
        ds = gDataOperator.GetDS(strSQL)
        ' With no categories, adding stays possible but delete and update are disabled; otherwise
        ' the add button is left as it was.
        If ds.Tables(0).Rows.Count = 0 Then
            BTNaddQW.Enabled = True
            BTNdelQW.Enabled = False
            BTNupdataQW.Enabled = False
        Else
            BTNdelQW.Enabled = True
            BTNupdataQW.Enabled = True
        End If

        TreeViewQW.Nodes.Clear() '' 先清除TreeView中的节点
        nodeCurrent = New TreeNode()
        nodeSon = New TreeNode()
        nodeGrandSon = New TreeNode()
        TreeViewQW.ImageList = ImageList3
        For Each rowCur In ds.Tables(0).Rows
            nodeCurrent = TreeViewQW.Nodes.Add(rowCur(0))
            nodeCurrent.Text = rowCur(0)
            nodeCurrent.Tag = rowCur(1)
            nodeCurrent.ImageIndex = 0
            nodeCurrent.SelectedImageIndex = 0
            '--给二级节点加数据
            Dim str As String = "select qwmc,mcid,lbdm from STQW where lbdm='" & Strings.Replace(nodeCurrent.Tag & "", "'", "''") & "' " & " group by qwmc,mcid,lbdm order by mcid"
            Dim ds1 As New DataSet
            ds1 = gDataOperator.GetDS(str)
            If ds1.Tables(0).Rows.Count > 0 Then
                For Each rowcur2 In ds1.Tables(0).Rows
                    nodeSon = nodeCurrent.Nodes.Add(rowcur2(0))
                    nodeSon.Text = rowcur2(0)
                    nodeSon.Tag = rowcur2(1)
                    nodeSon.ImageIndex = 1
                    nodeSon.SelectedImageIndex = 1
                    ' Overwritten on every second-level row, so it ends up holding the lbdm of the
                    ' last row processed.
                    TextBoxHidden.Text = rowcur2(2)
                    nodeSon.Nodes.Add(" ")
                Next
            End If
        Next
        If ds.Tables(0).Rows.Count <> 0 Then
            TreeViewQW.SelectedNode = TreeViewQW.Nodes(0)
        End If
        Me.Cursor = Cursors.Default
    End Sub
#End Region
    ''' <summary>
    ''' Only nodes whose Tag is 6 characters long trigger a query. If STQW returns rows, the
    ''' placeholder is cleared and replaced. If it returns none, the single-space placeholder stays.
    ''' Every expansion queries again and rebuilds the children.
    ''' </summary>
    Private Sub TreeViewQW_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewQW.AfterExpand
        If Len(e.Node.Tag) = 6 Then
            Dim node As New TreeNode
            Dim strsql As String = "select stqwmc,stqwmcid from STQW where mcid='" & Strings.Replace(e.Node.Tag & "", "'", "''") & "' order by stqwmcid"
            Dim ds As New DataSet
            Dim rowtemp As DataRow
            Dim mydb As New dbClass
            ds = mydb.getds(strsql)
            If ds.Tables(0).Rows.Count > 0 Then
                e.Node.Nodes.Clear()
                For Each rowtemp In ds.Tables(0).Rows
                    node = e.Node.Nodes.Add(rowtemp(0))
                    node.Text = rowtemp(0)
                    node.Tag = rowtemp(1)
                    node.ImageIndex = 2
                    node.SelectedImageIndex = 2
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the Access file for the given year, for example ..\data\GYL plus the year plus .mdb,
    ''' relative to the working directory. It stamps that year into the nf column of five tables and
    ''' empties three others.
    ''' </summary>
    Private Sub FixTheData(ByVal sYear As String)
        Dim cmdFix As OleDb.OleDbCommand
        Dim ConnFix As New OleDb.OleDbConnection
        ConnFix.ConnectionString = "Data Source='..\data\GYL" & sYear & ".mdb';Provider='Microsoft.Jet.OLEDB.4.0'"
        ConnFix.Open()
        cmdFix = ConnFix.CreateCommand()
        With cmdFix
            ' OleDb uses positional ? markers, so this one parameter, added before the command
            ' text, serves each of the five UPDATEs.
            .Parameters.AddWithValue("nf", sYear)
            .CommandText = "UPDATE gylxbmx SET nf = ?"
            .ExecuteNonQuery()
            .CommandText = "UPDATE nhbczj SET nf = ?"
            .ExecuteNonQuery()
            .CommandText = "UPDATE hlyjf SET nf = ?"
            .ExecuteNonQuery()
            .CommandText = "UPDATE hlyghxbh SET nf = ?"
            .ExecuteNonQuery()
            .CommandText = "UPDATE jgrjf SET nf = ?"
            .ExecuteNonQuery()
            ' The parameter is removed because the DELETE statements contain no ? marker.
            .Parameters.Clear()
            .CommandText = "DELETE FROM fybzjf"
            .ExecuteNonQuery()
            .CommandText = "DELETE FROM ggglzcxm"
            .ExecuteNonQuery()
            .CommandText = "DELETE FROM bhglqk"
            .ExecuteNonQuery()
            .Dispose()
        End With
        ConnFix.Dispose()
    End Sub
    '拷贝图片文件
    Private Sub CopyImgFile(ByVal strFromCatalog As String, ByVal strToCatalog As String)
        ' Returns silently when the source folder is missing. CreateDirectory does nothing if the
        ' target already exists. Only *.jpg files are copied.
        If Not System.IO.Directory.Exists("..\data\image\" & strFromCatalog) Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        System.IO.Directory.CreateDirectory("..\data\image\" & strToCatalog)
        Dim files() As String
        files = System.IO.Directory.GetFiles("..\data\image\" & strFromCatalog, "*.jpg")
        For Each str As String In files ''遍历
            Try
                ' GetFileName keeps just the file name, whichever separator the listing used.
                ' With overwrite False, a file already at the target stays as it is, and its
                ' exception is swallowed.
                System.IO.File.Copy(str, "..\data\image\" & strToCatalog & "\" & System.IO.Path.GetFileName(str), False)
            Catch ex As Exception

            End Try
        Next
        ' Restores the Arrow cursor rather than Cursors.Default.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Update and delete start disabled. If the organisation tree is empty, FormCountyAdd is shown;
    ''' after OK the tree is rebuilt, the UI thread sleeps half a second, and the tree is rebuilt
    ''' again.
    ''' </summary>
    Private Sub FormSysMange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BtnUpdate.Enabled = False
        BtnDel.Enabled = False
        If Not RefreshOrgTree() Then
            Dim frm As New FormCountyAdd
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                RefreshOrgTree()
                Threading.Thread.Sleep(500)
                RefreshOrgTree()
            End If
            frm.Dispose()
        End If
        TextEditYear.Text = GetConfigYear()
        ' Keeps the configured year in strCurrentYear alongside the text box.
        strCurrentYear = TextEditYear.Text
        TextEditYear.SelectAll()
        ' GetConfigYear is called again here to choose the year's database. The 21 scalar reads
        ' below fill the area boxes for three groups (GY, JT, QT) times seven land types. A kind
        ' with no row returns Nothing from ExecuteScalar.
        Dim ConnLdzmj As New OleDb.OleDbConnection()
        ConnLdzmj.ConnectionString = "Data Source='..\data\GYL" & GetConfigYear() & ".mdb';Provider='Microsoft.Jet.OLEDB.4.0'"
        ConnLdzmj.Open()
        Dim cmdLdzmj As New OleDb.OleDbCommand
        cmdLdzmj.Connection = ConnLdzmj
        '公益林-有林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_YOU'"
        TextEditGY_YOU.Text = cmdLdzmj.ExecuteScalar()
        '公益林-疏林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_SHU'"
        TextEditGY_SHU.Text = cmdLdzmj.ExecuteScalar()
        '公益林-灌木林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_GUANMU'"
        TextEditGY_GUANMU.Text = cmdLdzmj.ExecuteScalar()
        '公益林-灌丛林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_GUANCONG'"
        TextEditGY_GUANCONG.Text = cmdLdzmj.ExecuteScalar()
        '公益林-未成林造林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_WEICHENG'"
        TextEditGY_WEICHENG.Text = cmdLdzmj.ExecuteScalar()
        '公益林-宜林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_YI'"
        TextEditGY_YI.Text = cmdLdzmj.ExecuteScalar()
        '公益林-苗圃
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'GY_MIAOPU'"
        TextEditGY_MIAOPU.Text = cmdLdzmj.ExecuteScalar()

        '经济林-有林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_YOU'"
        TextEditJT_YOU.Text = cmdLdzmj.ExecuteScalar()
        '经济林-疏林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_SHU'"
        TextEditJT_SHU.Text = cmdLdzmj.ExecuteScalar()
        '经济林-灌木林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_GUANMU'"
        TextEditJT_GUANMU.Text = cmdLdzmj.ExecuteScalar()
        '经济林-灌丛林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_GUANCONG'"
        TextEditJT_GUANCONG.Text = cmdLdzmj.ExecuteScalar()
        '经济林-未成林造林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_WEICHENG'"
        TextEditJT_WEICHENG.Text = cmdLdzmj.ExecuteScalar()
        '经济林-宜林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_YI'"
        TextEditJT_YI.Text = cmdLdzmj.ExecuteScalar()
        '经济林-苗圃
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'JT_MIAOPU'"
        TextEditJT_MIAOPU.Text = cmdLdzmj.ExecuteScalar()

        '其他林地-有林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_YOU'"
        TextEditQT_YOU.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-疏林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_SHU'"
        TextEditQT_SHU.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-灌木林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_GUANMU'"
        TextEditQT_GUANMU.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-灌丛林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_GUANCONG'"
        TextEditQT_GUANCONG.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-未成林造林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_WEICHENG'"
        TextEditQT_WEICHENG.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-宜林地
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_YI'"
        TextEditQT_YI.Text = cmdLdzmj.ExecuteScalar()
        '其他林地-苗圃
        cmdLdzmj.CommandText = "SELECT area FROM ldzmj WHERE kind = 'QT_MIAOPU'"
        TextEditQT_MIAOPU.Text = cmdLdzmj.ExecuteScalar()
        ' The command and connection are released only after all reads have finished.
        cmdLdzmj.Dispose()
        ConnLdzmj.Dispose()

        ComboBoxEditCompress.EditValue = GetCompressLevel()
        TextEditUpdateUrl.Text = GetUpdataUrl()
    End Sub

    ''' <summary>
    ''' Works only while FormOpenNumber is 0; otherwise it shows a message asking the user to close
    ''' the entry and query forms. The parent's "code,name,1" is passed to FormOrgAdd through its
    ''' Tag. On OK, the dialog's Tag is split on commas: field 0 becomes the new node's Tag and
    ''' field 1 its text.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        If FormOpenNumber = 0 Then
            Dim fr As New FormOrgAdd
            ' Len of Nothing is 0, so a node with no tag is caught by the second test. A
            ' department (tag longer than 9) or an untagged node gets its new node as a sibling
            ' under its parent.
            If Len(twOrg.SelectedNode.Tag) > 9 Or twOrg.SelectedNode.Tag Is Nothing Then
                '单位下面添加科室节点
                fr.Tag = twOrg.SelectedNode.Parent.Tag & "," & twOrg.SelectedNode.Parent.Text & ",1"
                fr.Text = "单位添加"
                Dim res As DialogResult = fr.ShowDialog()
                If res = Windows.Forms.DialogResult.OK Then
                    Dim nodeCurrent As New TreeNode
                    Dim strSplit As Array = CStr(fr.Tag).Split(",")
                    nodeCurrent = twOrg.SelectedNode.Parent.Nodes.Add(strSplit(1))
                    nodeCurrent.Tag = strSplit(0)
                    nodeCurrent.Text = strSplit(1)
                    nodeCurrent.ImageIndex = 2
                    nodeCurrent.SelectedImageIndex = 2

                End If
            Else

                fr.Tag = twOrg.SelectedNode.Tag & "," & twOrg.SelectedNode.Text & ",1"
                fr.Text = "单位添加"
                Dim res As DialogResult = fr.ShowDialog()
                If res = Windows.Forms.DialogResult.OK Then
                    Dim nodeCurrent As New TreeNode
                    Dim strSplit As Array = CStr(fr.Tag).Split(",")
                    nodeCurrent = twOrg.SelectedNode.Nodes.Add(strSplit(1))
                    nodeCurrent.Tag = strSplit(0)
                    nodeCurrent.Text = strSplit(1)
                    ' Children of a 9-character unit get the department icon. Children added
                    ' directly under a root get no explicit image index.
                    If Len(twOrg.SelectedNode.Tag) = 9 Then
                        nodeCurrent.ImageIndex = 2
                        nodeCurrent.SelectedImageIndex = 2
                    End If
                End If
                ' Focus goes back to the tree only on this child-adding path.
                twOrg.Focus()
            End If
            fr.Dispose()

        Else
            MsgBox("要添加单位请先关闭录入窗体和查询窗体！", MsgBoxStyle.Information, "提示")
            Exit Sub
        End If
    End Sub

End Class
