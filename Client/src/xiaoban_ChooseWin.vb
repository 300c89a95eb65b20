' Shows a modal tree built from TS_DISTRICT, where code lengths 6, 9 and 12 mean county, township
' and village, and lets the user check xiaoban rows from GYLXBMX. ShowMe stores the preselected
' codes and the year, then opens the dialog. The Load handler builds the district levels.
' Expanding a node fills the next level lazily: a township gives a placeholder child to each
' village that has rows, and a village loads its rows once. sStrXiang and sStrCun remember which
' nodes were already filled. Check changes cascade down, and after close ShowMe walks the tree to
' collect the checked tags and the summed area.
Imports Quanevo.GIS.Utilities
Imports System.Data.OleDb

Public Class xiaoban_ChooseWin

    ''' <summary>
    ''' Comma-separated entries, each a 12-character village code followed by lb-xb; a loaded row
    ''' starts checked when its tag equals a whole entry.
    ''' </summary>
    Private xbCode As String    '已选中的小班的编号
    Private yearData As Integer '年度
    Private sXiang As String    '当前远程树的下一级节点中相关乡的编号集合
    ''' <summary>
    ''' Comma-terminated township codes already given placeholders, e.g. "123456789,", tested with
    ''' IfExpended.
    ''' </summary>
    Private sStrXiang As String '已经创建下一层的远程树的相关的乡的编号集合
    Private XiangArrey() As String  '对当前乡进行分组后的数组
    ''' <summary>
    ''' Comma-terminated village codes whose rows are loaded; GetXiaobanValue appends a code after
    ''' loading it and returns early for a listed code.
    ''' </summary>
    Private sStrCun As String   '已经创建下一集的远程树的相关村的编号集合
    Private CunArrey() As String    '对当前村 组进行的分组后的数组集合
    Private ds As New DataSet
    Private clas As New dbClass

    ''' <summary>
    ''' Collects the tags of checked rows, each followed by a comma, while CheckValueRecursive runs;
    ''' set to "Cancle" on cancel.
    ''' </summary>
    Private sXiaoBanId As String                            '返回的选中的小班的编号
    Private doubleXBMJ As Double                            '选中的小班面积

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both buttons only call Close, so the outcome is read from whichever button still has focus.
    ''' Convert.ToInt32 throws on a non-numeric year before the dialog opens. A save returns the
    ''' tags followed directly by the total area, e.g. "12345678901201-03,12345678901201-05,4.5".
    ''' </summary>
    Public Function ShowMe(ByVal XBcodeID As String, ByVal yearText As String) As String
        xbCode = XBcodeID.Trim
        yearData = Convert.ToInt32(yearText)
        Me.ShowDialog()
        doubleXBMJ = 0
        If Me.ActiveControl.Name = "CancleBtn" Then
            sXiaoBanId = "Cancle"
        ElseIf Me.ActiveControl.Name = "SaveBtn" Then
            ' Cleared before the walk, because CheckValueRecursive appends to this field instead
            ' of building a fresh list.
            sXiaoBanId = ""
            Me.Cursor = Cursors.WaitCursor
            Dim oNode1 As TreeNode
            For Each oNode1 In xiaoban_treeview.Nodes
                sXiaoBanId = CheckValueRecursive(oNode1)
            Next
        End If
        Me.Cursor = Cursors.Default
        Return sXiaoBanId
    End Function

    '窗体加载事件
    Private Sub xiaoban_ChooseWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Any query or tree error is shown as a message, and the form opens with whatever
            ' nodes were built.
            Call BuildingTree()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        Me.Cursor = Cursors.Default
    End Sub

    '建立初始目录树
    Private Function BuildingTree() As Boolean
        ' Picks each row's parent by code length: 6 makes a root county, 9 a township under the
        ' first root, and any other length a village under the most recently added township. This
        ' relies on ORDER BY DISTCODE putting villages right after their township, e.g. 123456789
        ' then 123456789001.
        Dim sSQL As String
        ' These locals shadow the fields with the same names.
        Dim ds As New DataSet
        Dim clas As New dbClass
        Dim oNode1, oNode2, oNode3 As TreeNode
        Dim ChildNode As System.Data.DataRow
        sSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT Order by DISTCODE"
        ds = clas.getds(sSQL)
        xiaoban_treeview.Nodes.Clear()
        oNode1 = New TreeNode
        oNode2 = New TreeNode
        oNode3 = New TreeNode
        xiaoban_treeview.ImageList = ImageList1
        For Each ChildNode In ds.Tables(0).Rows
            If Len(ChildNode(1)) = 6 Then
                oNode1 = xiaoban_treeview.Nodes.Add(ChildNode(0))
                oNode1.Text = ChildNode(0)
                oNode1.Tag = ChildNode(1)
                oNode1.Checked = False
                oNode1.ImageIndex = 1
                oNode1.SelectedImageIndex = 1
            ElseIf Len(ChildNode(1)) = 9 Then
                oNode2 = xiaoban_treeview.Nodes(0).Nodes.Add(ChildNode(0))
                oNode2.Text = ChildNode(0)
                oNode2.Tag = ChildNode(1)
                oNode2.Checked = False
                oNode2.ImageIndex = 0
                oNode2.SelectedImageIndex = 0
            Else
                oNode3 = oNode2.Nodes.Add(ChildNode(0))
                oNode3.Text = ChildNode(0)
                oNode3.Tag = ChildNode(1)
                oNode3.ImageIndex = 2       '缺省图像
                oNode3.SelectedImageIndex = 2
            End If
        Next
        oNode1.Expand()
        Return True
    End Function

    '检查在起始时相关的节点是否已经延伸
    Private Function IfExpended(ByVal Codeid As String, ByVal sStr As String) As Boolean
        ' Compares against whole comma-separated entries, so a code that is only a prefix of an
        ' entry does not match; the trailing comma yields an empty last entry, which only an empty
        ' code matches.
        Dim oStr As String = sStr
        Dim sArray() As String
        Dim x As String
        sArray = oStr.Split(",")
        For Each x In sArray
            If Codeid = x Then
                Return True
            End If
        Next
        Return False
    End Function

    '把值转成可放入SQL单引号内的文本
    Private Function SqlText(ByVal value As Object) As String
        ' Doubles single quotes so a value can sit inside a quoted literal, e.g. O'Neil becomes
        ' O''Neil.
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    '选中已经选中的小班并且从小班名称选择，如果是已经登 记的小班就不在选择范围之内
    Private Sub GetXiaobanValue(ByVal cunCodeID As String, ByVal oNode2 As TreeNode, ByVal yearData As Integer)
        ' Both branches run the same load and differ only in the early return and in the sort.
        ' This one orders lb then xb ascending; the other orders xb descending, so only the first
        ' village loaded while sStrCun is empty lists xb in descending order.
        If sStrCun <> "" Then
            If IfExpended(cunCodeID, sStrCun) Then
                Return
            End If
            Me.Cursor = Cursors.WaitCursor
            ' Removes the " " placeholder that AfterExpand added to make the village expandable.
            oNode2.Nodes.Clear() '清除原节点

            Dim strSql, strCode, strTag As String
            ' When HLYghXBHIsSee is False, rows whose village code plus lb-xb appear anywhere in
            ' HLYghXBH are hidden. Otherwise only rows listed under an hlyid other than HLYID are
            ' hidden, so that HLYID's own rows stay visible.
            If HLYghXBHIsSee = False Then       '本小班不在范围之内
                strSql = "SELECT lb+'-'+xb as bm,xbmj FROM GYLXBMX WHERE cun='" & SqlText(cunCodeID) & "'" & " and NF=" & yearData & " and BHDJ='" & SqlText(Me.Tag) & "' and cun+lb+'-'+xb not in(select ghxbh from HLYghXBH) ORDER BY lb,xb "
            Else
                strSql = "SELECT lb+'-'+xb as bm,xbmj FROM GYLXBMX WHERE cun='" & SqlText(cunCodeID) & "'" & " and NF=" & yearData & " and BHDJ='" & SqlText(Me.Tag) & "' and cun+lb+'-'+xb not in(select ghxbh from HLYghXBH where ghxbh not in(select ghxbh from HLYghXBH where hlyid=" & HLYID & "))ORDER BY lb,xb "
            End If
            Dim ChildNode As New TreeNode
            Dim oCmd As OleDbCommand
            Dim oConn As New OleDbConnection
            Dim oRead As OleDbDataReader
            ' Each village load opens its own OLEDB connection and closes it after the reader is
            ' drained.
            oConn.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
            oCmd = New OleDbCommand(strSql, oConn)
            oConn.Open()
            oRead = oCmd.ExecuteReader()
            While oRead.Read
                If Not IsDBNull(oRead("bm")) Then
                    ChildNode = oNode2.Nodes.Add(CStr(oRead("bm")))
                    ' The text keeps the area after a colon, and CheckValueRecursive parses that
                    ' part back into a number, so the bm:area form must be kept.
                    ChildNode.Text = CStr(oRead("bm")) + ":" + CStr(oRead("xbmj"))
                    If xbCode <> "" Then
                        strCode = xbCode + ","
                        strTag = CStr(oNode2.Tag) & ChildNode.Text.Trim & ","
                        ' strTag is village code, node text and a comma, and cutting at ':'
                        ' drops the area. Village 123456789012 with row "01-03:2.5" gives
                        ' 12345678901201-03, which must equal a whole comma-separated entry of
                        ' xbCode.
                        If InStr("," & strCode, "," & Strings.Left(strTag, InStr(strTag, ":") - 1) & ",") Then
                            ChildNode.Checked = True
                        Else
                            ChildNode.Checked = False
                        End If
                    Else
                        ChildNode.Checked = False
                    End If

                    ' The tag is the village code plus lb-xb, e.g. 12345678901201-03; this is the
                    ' value returned to the caller.
                    ChildNode.Tag = oNode2.Tag & CStr(oRead("bm"))
                    ChildNode.ImageIndex = 3
                    ChildNode.SelectedImageIndex = 3
                End If
            End While
            oRead.Close()
            oConn.Close()
            ' Recorded only after every row has loaded, so a query that throws leaves the village
            ' to be loaded again on the next expand.
            sStrCun = sStrCun & cunCodeID & ","
        Else
            Me.Cursor = Cursors.WaitCursor
            oNode2.Nodes.Clear() '清除原节点

            Dim strSql, strCode, strTag As String
            If HLYghXBHIsSee = False Then       '本小班不在范围之内
                strSql = "SELECT lb+'-'+xb as bm, xbmj FROM GYLXBMX WHERE cun='" & SqlText(cunCodeID) & "'" & " and NF=" & yearData & " and BHDJ='" & SqlText(Me.Tag) & "' and cun+lb+'-'+xb not in(select ghxbh from HLYghXBH) ORDER BY lb,xb DESC"
            Else
                strSql = "SELECT lb+'-'+xb as bm, xbmj FROM GYLXBMX WHERE cun='" & SqlText(cunCodeID) & "'" & " and NF=" & yearData & " and BHDJ='" & SqlText(Me.Tag) & "' and cun+lb+'-'+xb not in(select ghxbh from HLYghXBH where ghxbh not in(select ghxbh from HLYghXBH where hlyid=" & HLYID & "))ORDER BY lb,xb DESC"
            End If
            Dim ChildNode As New TreeNode
            Dim oCmd As OleDbCommand
            Dim oConn As New OleDbConnection
            Dim oRead As OleDbDataReader
            oConn.ConnectionString = DBAccessBase.ReadNodeValue("CONSTRING_OLEDB_GYL")
            oCmd = New OleDbCommand(strSql, oConn)
            oConn.Open()
            oRead = oCmd.ExecuteReader()
            While oRead.Read
                If Not IsDBNull(oRead("bm")) Then
                    ChildNode = oNode2.Nodes.Add(CStr(oRead("bm")))
                    ChildNode.Text = CStr(oRead("bm")) + ":" + CStr(oRead("xbmj"))
                    If xbCode <> "" Then
                        strCode = xbCode + ","
                        strTag = CStr(oNode2.Tag) & ChildNode.Text.Trim & ","
                        If InStr("," & strCode, "," & Strings.Left(strTag, InStr(strTag, ":") - 1) & ",") Then
                            ChildNode.Checked = True
                        Else
                            ChildNode.Checked = False
                        End If
                    Else
                        ChildNode.Checked = False
                    End If

                    ChildNode.Tag = oNode2.Tag & CStr(oRead("bm"))
                    ChildNode.ImageIndex = 3
                    ChildNode.SelectedImageIndex = 3
                End If
            End While
            oRead.Close()
            oConn.Close()
            sStrCun = sStrCun & cunCodeID & ","
        End If
        Me.Cursor = Cursors.Default
    End Sub

    '设置所有下级节点的选中状态
    Private Sub CheckAllChildNodes(ByVal treeNode As TreeNode, ByVal nodeChecked As Boolean)
        Dim node As TreeNode
        ' Each assignment raises AfterCheck with Action Unknown, and node_AfterCheck ignores that
        ' action, so the cascade does not re-enter itself.
        For Each node In treeNode.Nodes
            node.Checked = nodeChecked
            If node.Nodes.Count > 0 Then
                Me.CheckAllChildNodes(node, nodeChecked)
            End If
        Next
    End Sub

    '主要完成点击节点后的处理
    Private Sub node_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles xiaoban_treeview.AfterCheck
        ' Only user clicks or keys pass this test; changes made from code have Action Unknown,
        ' which keeps the parent uncheck and child cascade below from triggering themselves.
        If e.Action <> TreeViewAction.Unknown Then
            If Not e.Node.Checked Then
                ' Unchecking any node below a county unchecks its direct parent only; that change
                ' is ignored by the test above, so grandparents keep their state.
                If Len(e.Node.Tag) > 6 Then
                    e.Node.Parent.Checked = False
                End If
            End If
            ' A village checked before it is expanded only passes its state to the placeholder;
            ' rows loaded later take their state from xbCode.
            If e.Node.Nodes.Count > 0 Then
                Me.CheckAllChildNodes(e.Node, e.Node.Checked)
            End If
        End If
    End Sub

    '建立目录树时，设定 已经被选中的节点为选中状态，CodeId 是已经被选中的节点，OnNode2是上级节点
    Private Function SetCheckedNode(ByVal codeID As String, ByVal oNode2 As TreeNode) As Boolean
        Dim itemText As String          '被选中的小班的编号
        Dim itemTag As String           '小班树的Tag属性，小班树中对象的Tag属性为
        Dim strArray() As String
        Dim i As Integer
        itemText = codeID
        ' Returns True when an entry's part after its first 12 characters equals codeID and its
        ' first 12 characters equal oNode2's tag; Substring needs every entry to have at least 12
        ' characters.
        For i = 0 To xbCode.Split(",").Length - 1
            strArray = xbCode.Split(",")
            itemTag = CStr(strArray.GetValue(i)).Trim.Substring(12)
            If itemText = itemTag Then
                If CStr(oNode2.Tag) = CStr(strArray.GetValue(i)).Trim.Substring(0, 12) Then
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    '递归选中所有被选中的对象
    Private Function CheckValueRecursive(ByVal n As TreeNode) As String
        Dim tNode As TreeNode
        ' Depth-first walk that adds to the fields and ignores the recursive return values. Each
        ' checked node with image 3 adds its tag and a comma, plus the number after the colon,
        ' e.g. "01-03:2.5" adds 2.5. The return value is the list with the current total appended.
        For Each tNode In n.Nodes
            If tNode.ImageIndex = 3 Then        '如果是小班
                If tNode.Checked Then
                    sXiaoBanId = sXiaoBanId + (tNode.Tag + ",")
                    doubleXBMJ = doubleXBMJ + CDbl(Mid(tNode.Text, InStr(tNode.Text, ":") + 1))
                End If
            End If
            CheckValueRecursive(tNode)
        Next tNode
        Return sXiaoBanId & doubleXBMJ
    End Function

    Private Sub CancleBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancleBtn.Click
        ' The clicked button still holds focus after closing, which lets ShowMe tell cancel from
        ' save.
        Me.Close()
    End Sub

    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        Me.Close()
    End Sub

    Private Sub xiaoban_treeview_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles xiaoban_treeview.AfterExpand
        ' Counties are complete from BuildingTree, townships get placeholders for their villages,
        ' and villages get their rows.
        Me.Cursor = Cursors.WaitCursor
        Dim sSQL As String
        Dim rowNum As Integer
        Select Case Len(e.Node.Tag)     '选择点击节点的长度
            Case 6      '表明是县的节点，不用处理
                Me.Cursor = Cursors.Arrow
                Exit Sub
            Case 9      '表明是乡的节点，需要处理
                ' Both branches run the same queries; the first differs only in skipping townships
                ' already recorded in sStrXiang.
                If sStrXiang <> "" Then
                    If IfExpended(e.Node.Tag, sStrXiang) Then
                        Me.Cursor = Cursors.Arrow
                        Exit Sub
                    End If
                    ' The LIKE pattern also matches the township's own code, so the inequality
                    ' removes it.
                    sSQL = "select DISTCODE from TS_DISTRICT where DISTCODE like '" & SqlText(e.Node.Tag) & "%' and DISTCODE<>'" & SqlText(e.Node.Tag) & "' order by DISTCODE" '安编码查询所有村
                    ds = gDataOperator.GetDS(sSQL)
                    If ds.Tables(0).Rows.Count > 0 Then
                        For rowNum = 0 To ds.Tables(0).Rows.Count - 1
                            ' Row rowNum is paired with child node rowNum, which relies on this
                            ' query and BuildingTree both ordering the same codes by DISTCODE; any
                            ' row with this village and BHDJ, in any year, earns a placeholder.
                            sSQL = "select * from GYLXBMX where cun='" & SqlText(ds.Tables(0).Rows(rowNum).Item("DISTCODE")) & "' and BHDJ='" & SqlText(Me.Tag) & "'"  '按顺序的取村节点
                            Dim oDs1 As New DataSet
                            oDs1 = gDataOperator.GetDS(sSQL)
                            If oDs1.Tables(0).Rows.Count > 0 Then
                                ' The blank child gives the village an expand sign, so expanding
                                ' it reaches Case 12.
                                e.Node.Nodes(rowNum).Nodes.Add(" ") '假如这个树
                            End If
                        Next
                    End If
                    sStrXiang = sStrXiang & e.Node.Tag & ","
                Else
                    sSQL = "select DISTCODE from TS_DISTRICT where DISTCODE like '" & SqlText(e.Node.Tag) & "%' and DISTCODE<>'" & SqlText(e.Node.Tag) & "' order by DISTCODE" '安编码查询所有村
                    ds = gDataOperator.GetDS(sSQL)
                    If ds.Tables(0).Rows.Count > 0 Then
                        For rowNum = 0 To ds.Tables(0).Rows.Count - 1
                            sSQL = "select * from GYLXBMX where cun='" & SqlText(ds.Tables(0).Rows(rowNum).Item("DISTCODE")) & "' and BHDJ='" & SqlText(Me.Tag) & "'" '按顺序的取村节点
                            Dim oDs1 As New DataSet
                            oDs1 = gDataOperator.GetDS(sSQL)
                            If oDs1.Tables(0).Rows.Count > 0 Then
                                e.Node.Nodes(rowNum).Nodes.Add(" ") '假如这个树
                            End If
                        Next
                    End If
                    sStrXiang = sStrXiang & e.Node.Tag & ","
                End If
            Case 12     '表明是村的节点，需要把小班表里面所有的小班列出来
                ' Loads once per village; later expands return early through sStrCun.
                Call GetXiaobanValue(e.Node.Tag, e.Node, yearData)
        End Select
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
