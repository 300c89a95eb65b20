' Drives a data entry form with five tab pages, of which only one is on the tab control at a time.
' Loading fills the dropdowns: a code dictionary for the page lists and six-character district
' codes for the unit lookup. Picking a unit fills the township lookup, and picking a township
' fills the village lookup. Each entry button swaps its own page onto the control, and each list
' button opens a modal list form.
Imports Quanevo.MIS.StringOperator
Partial Public Class FormGYLDataCope
    Inherits FormDataEdit

    ''' <summary>
    ''' Runs once when the form loads. The lookups are filled before the first page is shown, so
    ''' that page opens with its lists ready.
    ''' </summary>
    Private Sub FormGYLDataCope_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim codeDict As DataSet
        Dim strSql As String
        ' A one-element array, because GetCodeDict takes a list of dictionary names and only one
        ' is needed here.
        Dim codenames(0) As String
        codenames(0) = "GYLXBMX"
        codeDict = New DataSet
        codeDict = gDataOperator.GetCodeDict(codenames)
        '初始化下拉列表
        Me.InitPageDropdownList(codeDict)

        ' Each underscore in a LIKE pattern matches exactly one character, so this returns only
        ' districts whose code is six characters long.
        strSql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ' Reuses the codeDict variable, so the code dictionary loaded above is no longer held once
        ' the page lists are set up.
        codeDict = gDataOperator.GetDS(strSql)
        Me.InitLookUpList(Me.UnitNameLookUp, codeDict, True)

        ' Called here and again from SimpleButton1 before the first page is put back on the
        ' control.
        Me.XbLrToNull()

        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        ' Adds the first page and removes the other four, so it is the only tab left. The other
        ' entry buttons follow the same pattern with their own page.
        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
    End Sub

    ''' <summary>
    ''' First step of the cascade. The chosen unit code becomes the parent in the where clause that
    ''' StringOperator builds, and the result replaces the township list's data source.
    ''' </summary>
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitNameLookUp.EditValueChanged
        Dim strsql As String
        Dim dstble As New DataSet
        Dim parentcode As New Collection
        '查询单位下辖乡镇
        parentcode.Add(Me.UnitNameLookUp.EditValue)
        strsql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(parentcode)
        dstble = gDataOperator.GetDS(strsql)

        ' The district code is the value member, so the township's EditValue is a code, and that
        ' code is what the village handler passes on as its parent.
        Me.TownshipLookUp.Properties.DataSource = dstble.Tables(0)
        Me.TownshipLookUp.Properties.DisplayMember = "DISTNAME"
        Me.TownshipLookUp.Properties.ValueMember = "DISTCODE"

        ' The columns are cleared before they are added again, so repeated unit changes do not
        ' pile up duplicate columns.
        Me.TownshipLookUp.Properties.Columns.Clear()
        With Me.TownshipLookUp.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            ' The code column has zero width, so the dropdown shows mainly the district name while
            ' the code still serves as the value.
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    ''' <summary>
    ''' Second step of the cascade. It works like the unit handler but is keyed on the township code
    ''' and fills the village lookup.
    ''' </summary>
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownshipLookUp.EditValueChanged
        Dim strsql As String
        Dim dstble As New DataSet
        Dim parentcode As New Collection
        '查询单位下辖村委
        parentcode.Add(Me.TownshipLookUp.EditValue)
        strsql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(parentcode)
        dstble = gDataOperator.GetDS(strsql)

        Me.VillageLookUp.Properties.DataSource = dstble.Tables(0)
        Me.VillageLookUp.Properties.DisplayMember = "DISTNAME"
        Me.VillageLookUp.Properties.ValueMember = "DISTCODE"

        Me.VillageLookUp.Properties.Columns.Clear()
        With Me.VillageLookUp.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub btn_colse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_colse.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the first page back, as the load handler does, after calling XbLrToNull.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Me.XbLrToNull()

        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
    End Sub

    Private Sub btn_savexb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_savexb.Click
        MsgBox("数据保存成功！", vbInformation, "提示")
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        ' ShowDialog blocks until the list form closes. A form shown modally is not disposed when
        ' it closes, so Dispose is called explicitly afterwards.
        Dim frm As New FormGYLXBList
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Shows only the second page. SelectedTabPageIndex is set to 0 first, and after the swap the
    ''' one remaining page is at index 0.
    ''' </summary>
    Private Sub GYLXBMX_NHBCZJLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarmerCompensationEntryButton.Click
        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
    End Sub

    Private Sub btnlist_nh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlist_nh.Click
        Dim frm As New FormGYLNHBCList
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnsave_nh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave_nh.Click

    End Sub

    ''' <summary>
    ''' Shows only the third page, using the same add-then-remove pattern.
    ''' </summary>
    Private Sub GYLXBMX_HLYJFLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ForestGuardFundEntryButton.Click
        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
    End Sub

    Private Sub btnlist_hly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlist_hly.Click
        Dim frm As New FormGYLHLYJFList
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnsave_hly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave_hly.Click

    End Sub

    ''' <summary>
    ''' Shows only the fourth page.
    ''' </summary>
    Private Sub GYLXBMX_FYBZJFLR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TendingReplantingFundEntryButton.Click
        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage4)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage5)
    End Sub

    Private Sub btnlist_fubz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlist_fubz.Click
        Dim frm As New FormGYLFYBZList
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnsave_fybz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave_fybz.Click

    End Sub

    ''' <summary>
    ''' Shows only the fifth page. Its list button opens FormGYLGGGLZCList.
    ''' </summary>
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Me.XtraTabControl1.Visible = True
        Me.XtraTabControl1.SelectedTabPageIndex = 0

        Me.XtraTabControl1.TabPages.Add(Me.XtraTabPage5)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage1)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage2)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage3)
        Me.XtraTabControl1.TabPages.Remove(Me.XtraTabPage4)
    End Sub

    Private Sub btnlist_gggl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlist_gggl.Click
        Dim frm As New FormGYLGGGLZCList
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnsave_gggl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave_gggl.Click

    End Sub
End Class
