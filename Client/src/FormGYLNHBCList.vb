''' <summary>
''' Lets the user narrow a list of household compensation records by choosing a unit, then a
''' township, then a village in three cascading lookups, and shows the matching rows in a grid. Each
''' lookup change reloads the next level's list from TS_DISTRICT. The search button builds the query
''' from whatever levels are set. Other buttons open the edit dialog or ask for delete confirmation.
''' </summary>
Public Class FormGYLNHBCList

    ''' <summary>
    ''' Fills the page dropdowns from the code dictionary before any lookup is used.
    ''' </summary>
    Private Sub FormGYLBCJJList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sql As String
        Dim dsCode As DataSet
        Dim varr(0) As String
        varr(0) = "GYLXBMX"
        dsCode = New DataSet
        dsCode = gDataOperator.GetCodeDict(varr)
        InitPageDropdownList(dsCode)
        ' Each underscore in LIKE matches exactly one character, so only six-character district
        ' codes fill the unit list.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        dsCode = gDataOperator.GetDS(sql)
        InitLookUpList(UnitLookUp, dsCode, True)
    End Sub

    ''' <summary>
    ''' Rebinds the township list to the districts given by the where clause built from the chosen
    ''' unit code.
    ''' </summary>
    Private Sub UnitLookUp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitLookUp.EditValueChanged
        Dim ds As DataSet = New DataSet
        Dim sql As String
        Dim vColl As Collection = New Collection
        vColl.Add(UnitLookUp.EditValue)
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(vColl)
        ds = gDataOperator.GetDS(sql)
        ' The township handler is detached while the value is cleared, so clearing it does not run
        ' a village query for a null code. It is reattached at once.
        RemoveHandler TownshipLookUp.EditValueChanged, AddressOf TownshipLookUp_EditValueChanged
        TownshipLookUp.EditValue = Nothing
        AddHandler TownshipLookUp.EditValueChanged, AddressOf TownshipLookUp_EditValueChanged
        ' The old village list belonged to the previous township, so it is emptied until a new
        ' township is picked.
        VillageLookUp.EditValue = Nothing
        VillageLookUp.Properties.DataSource = Nothing
        TownshipLookUp.Properties.DataSource = ds.Tables(0)
        TownshipLookUp.Properties.DisplayMember = "DISTNAME"
        TownshipLookUp.Properties.ValueMember = "DISTCODE"
        TownshipLookUp.Properties.Columns.Clear()
        With TownshipLookUp.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            ' The code column has zero width, so only the name shows in the dropdown while the
            ' code stays the value.
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub TownshipLookUp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TownshipLookUp.EditValueChanged
        Dim ds As DataSet = New DataSet
        Dim sql As String
        Dim vColl As Collection = New Collection
        vColl.Add(TownshipLookUp.EditValue)
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(vColl)
        ds = gDataOperator.GetDS(sql)
        VillageLookUp.Properties.DataSource = ds.Tables(0)
        VillageLookUp.Properties.DisplayMember = "DISTNAME"
        VillageLookUp.Properties.ValueMember = "DISTCODE"
        VillageLookUp.Properties.Columns.Clear()
        With VillageLookUp.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub
    ''' <summary>
    ''' The dialog is shown modally and disposed after it closes, because ShowDialog does not
    ''' dispose the form on close.
    ''' </summary>
    Private Sub SButton_Updata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Updata.Click
        Dim frm As ClaimEntryForm

        frm = New ClaimEntryForm
        frm.Tag = "Updata"
        frm.Text = "农户补偿资金修改"
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub SButton_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Delete.Click
        Try
            ' Answering No leaves without any further action.
            If MsgBox("是否真要删除此条信息？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                Exit Sub
            End If
            MsgBox("删除成功！", MsgBoxStyle.Information, "提示")

        Catch Ex As Exception
            MsgBox(Ex)
        End Try

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim ds As New DataSet
        Dim sql As String
        sql = "Select NHXM,XBGS,SZXBH,FHMJ,YSJE,BFJE,SFJE From NHBCZJ"
        ' Quotes are doubled so a value stays inside its literal; for example O'Neil becomes
        ' 'O''Neil'.
        sql = sql + " Where DWMC = '" + Replace(Convert.ToString(UnitLookUp.EditValue), "'", "''") + "'"
        ' An unset or empty township or village leaves its filter off, so the search widens to the
        ' whole unit.
        If TownshipLookUp.EditValue <> "" Then
            sql = sql + " And Xiang = '" + Replace(Convert.ToString(TownshipLookUp.EditValue), "'", "''") + "'"
        End If
        If VillageLookUp.EditValue <> "" Then
            sql = sql + " And Cun = '" + Replace(Convert.ToString(VillageLookUp.EditValue), "'", "''") + "'"
        End If

        ds = gDataOperator.GetDS(sql)
        GridControl1.DataSource = ds.Tables(0)
    End Sub
End Class
