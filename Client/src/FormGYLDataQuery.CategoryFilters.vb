' Drives a query form where the user picks a data category and then filters by administrative area
' and by fields specific to that category. On load, the unit lookup is bound to six-character
' district codes and its first row is selected. That selection cascades through EditValueChanged
' into the township list, and choosing a township fills the village list. Choosing a category in
' ComboBoxEdit1 resets the filters with ContentToNull, leaves only that category's tab page,
' writes a key string into the query button's Tag and shows or hides the township and village
' editors. Code dictionaries for three categories are fetched once each, guarded by flags, and a
' project-category choice reloads the project-code lookup.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Partial Public Class FormGYLDataQuery
    Inherits FormDataEdit

    ''' <summary>
    ''' Returns the instance held in the shared frm field, creating a new form only when none exists
    ''' or the previous one was disposed, so repeated calls reuse one open window.
    ''' </summary>
    Shared Function openfrm() As FormGYLDataQuery
        If frm Is Nothing OrElse frm.IsDisposed Then
            frm = New FormGYLDataQuery
        End If
        Return frm
    End Function
    ''' <summary>
    ''' Resets each category's filter editor to an empty string. Every category switch calls this
    ''' first, so values from the previous category never carry into the next query.
    ''' </summary>
    Private Sub ContentToNull()
        GYLXBMX_LB.EditValue = ""
        GYLXBMX_XB.EditValue = ""
        NHBCZJ_nhxm.EditValue = ""
        HLYJF_hlyxm.EditValue = ""
        FYBZJF_lx.EditValue = ""
        GGGLZCXM_xmlb.EditValue = ""
        GGGLZCXM_gcdm.EditValue = ""
        DDJCSJ_BIANHAO.EditValue = ""
        JGRJF_jgrxm.EditValue = ""
    End Sub
    ''' <summary>
    ''' Restores the township and village editors and their labels, undoing the hiding done by
    ''' categories 4, 5, 6 and 8.
    ''' </summary>
    Private Sub LetLookUpEditCanSee()
        GYLXBMX_CUN.Visible = True
        GYLXBMX_XIANG.Visible = True
        Label2.Visible = True
        Label3.Visible = True
    End Sub

    ''' <summary>
    ''' Sets the startup state: the year is fixed from configuration, the tabs are hidden, and the
    ''' update, delete and query buttons stay disabled until a category is chosen in ComboBoxEdit1.
    ''' </summary>
    Private Sub FormGYLDataQuery_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormOpenNumber = FormOpenNumber + 1
        Me.Cursor = Cursors.WaitCursor
        IfQueryOrNo = False
        Me.GYLXBMX_NF.EditValue = GetConfigYear()
        Me.GYLXBMX_NF.Enabled = False
        Me.XtraTabControl1.Visible = False
        Me.BTNUPDATA.Enabled = False
        Me.BTNDEL.Enabled = False
        Me.BTNQUERY.Enabled = False

        Dim ds As New DataSet
        Dim strSQL As String

        ' In a LIKE pattern each underscore matches exactly one character, so only district codes
        ' exactly six characters long are returned; a six-digit code matches while an eight-digit
        ' one does not.
        strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(strSQL)
        Me.GYLXBMX_DWMC.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_DWMC.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_DWMC.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_DWMC.Properties.Columns.Clear()
        With Me.GYLXBMX_DWMC.Properties.Columns
            ' The code column has width 0, so only names are shown while DISTCODE remains the
            ' value member.
            .Add(New LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New LookUpColumnInfo("DISTCODE", "", 0))
        End With
        ' Selecting the first row fires GYLXBMX_DWMC_EditValueChanged, which fills the township
        ' list. Rows(0) needs the query to return at least one row; with an empty table it raises
        ' an exception.
        Me.GYLXBMX_DWMC.EditValue = ds.Tables(0).Rows(0).Item("DISTCODE")
        ' Read-only keeps the unit fixed at that first row, so the township list is always built
        ' from it.
        Me.GYLXBMX_DWMC.Properties.ReadOnly = True
        Me.GridView1.OptionsBehavior.Editable = False

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Rebuilds the township list whenever the unit changes. The where clause comes from
    ''' GetDistAndNextWhereClause applied to a one-item collection holding the selected unit code,
    ''' and InitLookUpList binds the result to the township editor.
    ''' </summary>
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        Dim ds As New DataSet
        Dim strSQL As String

        Dim cllWhere As Collection
        cllWhere = New Collection
        cllWhere.Add(Me.GYLXBMX_DWMC.EditValue)

        strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & _
            Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(cllWhere)
        ds = gDataOperator.GetDS(strSQL)
        InitLookUpList(Me.GYLXBMX_XIANG, ds, True)

    End Sub

    ''' <summary>
    ''' Keeps the village editor in step with the township: any change blanks the village value, an
    ''' empty township makes it read-only, and a chosen township reloads its villages the same way
    ''' the unit handler loads townships.
    ''' </summary>
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        If Me.GYLXBMX_XIANG.EditValue = "" Then
            Me.GYLXBMX_CUN.EditValue = ""
            Me.GYLXBMX_CUN.Properties.ReadOnly = True
        Else
            Me.GYLXBMX_CUN.EditValue = ""
            Me.GYLXBMX_CUN.Properties.ReadOnly = False
            Me.GYLXBMX_CUN.Properties.Columns.Clear()
            Dim ds As New DataSet
            Dim strSQL As String

            Dim cllWhere As Collection
            cllWhere = New Collection
            cllWhere.Add(Me.GYLXBMX_XIANG.EditValue)

            strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & _
                Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(cllWhere)
            ds = gDataOperator.GetDS(strSQL)
            InitLookUpList(Me.GYLXBMX_CUN, ds, True)

        End If
    End Sub

    ''' <summary>
    ''' Switches the form between categories by combo index. Index 0 returns to the empty startup
    ''' state with no columns or data; each other index keeps one tab page, sets a key in
    ''' BTNQUERY.Tag and chooses which area editors are visible.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        Select Case Me.ComboBoxEdit1.SelectedIndex
            Case 0  ' 请选择
                Me.XtraTabControl1.Visible = False
                ContentToNull()
                Me.GridView1.GroupPanelText = ""
                Me.BTNUPDATA.Enabled = False
                Me.BTNDEL.Enabled = False
                Me.BTNQUERY.Enabled = False
                Me.GridView1.Columns.Clear()
                LetLookUpEditCanSee()
                Me.GridControl1.DataSource = Nothing

            Case 1  ' 小班数据
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                ' The Tag records the active category as a short key, and each case writes its
                ' own: xbsj here, nhsj for index 2, hlysj for 3, jgrsj for 4, and so on. It
                ' therefore always matches the last selection.
                Me.BTNQUERY.Tag = "xbsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                ' The chosen page is added and the other seven are removed, so after this switch
                ' XtraTabPage1 is the only one of the eight pages left in the control.
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage1)

                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)

                Me.GridView1.GroupPanelText = "小班数据查询"
                LetLookUpEditCanSee()

                ' The GYLXBMX code dictionary is fetched and handed to InitPageDropdownList only
                ' on the first visit. IfXBOpened then stays True, so returning to this category
                ' reuses the dropdowns already filled.
                If IfXBOpened = False Then
                    Dim strList As String()
                    ReDim strList(0)
                    strList(0) = "GYLXBMX"
                    Dim ds As New DataSet
                    ds = gDataOperator.GetCodeDict(strList)
                    InitPageDropdownList(ds)
                End If
                Me.GridControl1.DataSource = Nothing
                IfXBOpened = True

            Case 2  ' 农户补偿资金
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "nhsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)

                Me.GridView1.GroupPanelText = "农户补偿资金查询"
                LetLookUpEditCanSee()

                ' No other case resets this setting, so grouped columns stay hidden after moving
                ' on to another category.
                Me.GridView1.OptionsView.ShowGroupedColumns = False
                Me.GridControl1.DataSource = Nothing

            Case 3   ' 护林员经费

                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "hlysj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)

                Me.GridView1.GroupPanelText = "护林员经费查询"
                LetLookUpEditCanSee()

                Me.GridControl1.DataSource = Nothing

            Case 4 ' 护林员监管经费
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "jgrsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                ' This category uses XtraTabPage8, not page 4, so the page number does not follow
                ' the combo index.
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage8)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)

                Me.GridView1.GroupPanelText = "护林员监管经费查询"
                ' Township and village are both hidden here, so the area filter stops at the unit
                ' level.
                Me.GYLXBMX_CUN.Visible = False
                Me.GYLXBMX_XIANG.Visible = False
                Me.Label2.Visible = False
                Me.Label3.Visible = False
                Me.GridControl1.DataSource = Nothing

            Case 5 ' 抚育补植经费
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "fybzsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)


                Me.GridView1.GroupPanelText = "抚育补植经费查询"
                ' Only the village editor and its label are hidden; the township editor stays
                ' visible for this category.
                Me.GYLXBMX_CUN.Visible = False
                Me.Label3.Visible = False
                Me.GYLXBMX_XIANG.Visible = True
                ' The FYBZJF dictionary is loaded once, tracked by IfFyOpened in the same way as
                ' the small-class category.
                If IfFyOpened = False Then
                    Dim strList As String()
                    ReDim strList(0)
                    strList(0) = "FYBZJF"
                    Dim ds As New DataSet
                    ds = gDataOperator.GetCodeDict(strList)
                    InitPageDropdownList(ds)
                End If
                Me.GridControl1.DataSource = Nothing

                IfFyOpened = True

            Case 6 ' 公共管理支出项目
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "ggglsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)

                Me.GridView1.GroupPanelText = "公共管理支出项目查询"
                Me.GYLXBMX_CUN.Visible = False
                Me.GYLXBMX_XIANG.Visible = False
                Me.Label2.Visible = False
                Me.Label3.Visible = False
                ' The GGGLZCXM dictionary is likewise fetched only on the first visit, tracked by
                ' IfGgOpened.
                If IfGgOpened = False Then
                    Dim strList As String()
                    ReDim strList(0)
                    strList(0) = "GGGLZCXM"
                    Dim ds As New DataSet
                    ds = gDataOperator.GetCodeDict(strList)
                    InitPageDropdownList(ds)
                End If
                Me.GridControl1.DataSource = Nothing

                IfGgOpened = True

            Case 7 ' 定点监测数据
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                ' Unlike the other categories, the query button stays disabled here even though
                ' its Tag is set.
                Me.BTNQUERY.Enabled = False
                Me.BTNQUERY.Tag = "ddjcsj"
                Me.GridView1.Columns.Clear()

                Me.XtraTabControl1.Visible = True
                Me.XtraTabControl1.SelectedTabPageIndex = 0
                Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage6)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage7)
                Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage8)

                Me.GridView1.GroupPanelText = "定点监测数据查询"
                LetLookUpEditCanSee()
                Me.GridControl1.DataSource = Nothing


            Case 8 ' 保护管理情况
                ContentToNull()
                Me.BTNDEL.Enabled = False
                Me.BTNUPDATA.Enabled = False
                Me.BTNQUERY.Enabled = True
                Me.BTNQUERY.Tag = "bhglqk"
                Me.GridView1.Columns.Clear()

                ' This category has no tab page, so the whole tab control is hidden rather than
                ' reduced to one page.
                Me.XtraTabControl1.Visible = False

                Me.GridView1.GroupPanelText = "保护管理情况查询"
                Me.GYLXBMX_CUN.Visible = False
                Me.GYLXBMX_XIANG.Visible = False
                Me.Label2.Visible = False
                Me.Label3.Visible = False
                Me.GridControl1.DataSource = Nothing

        End Select

    End Sub

    ''' <summary>
    ''' Reloads the project-code lookup GGGLZCXM_gcdm with the GCMC and GCDM rows from XMLB whose
    ''' XMID matches the chosen project category.
    ''' </summary>
    Private Sub GGGLZCXM_xmlb_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GGGLZCXM_xmlb.EditValueChanged
        Dim ds As New DataSet
        Dim strSQL As String

        Dim cllWhere As Collection
        cllWhere = New Collection
        cllWhere.Add(Me.GGGLZCXM_xmlb.EditValue)

        ' Appending an empty string turns a Nothing EditValue into an empty string, and each
        ' single quote is doubled, so a value a'b is sent as 'a''b' inside the SQL literal.
        strSQL = "Select GCMC,GCDM From XMLB where XMID='" & _
            Replace(Me.GGGLZCXM_xmlb.EditValue & "", "'", "''") & "'"
        ds = gDataOperator.GetDS(strSQL)
        Me.GGGLZCXM_gcdm.Properties.DataSource = ds.Tables(0)
        Me.GGGLZCXM_gcdm.Properties.DisplayMember = "GCMC"
        Me.GGGLZCXM_gcdm.Properties.ValueMember = "GCDM"
        Me.GGGLZCXM_gcdm.Properties.Columns.Clear()
        With Me.GGGLZCXM_gcdm.Properties.Columns
            ' As with the unit lookup, the code column has width 0, so names are shown while GCDM
            ' is kept as the value.
            .Add(New LookUpColumnInfo("GCMC", "", 300))
            .Add(New LookUpColumnInfo("GCDM", "", 0))
        End With
    End Sub

End Class
