' Drives a list form's cascading location lookups and its update and delete buttons. On load it
' fills the page dropdowns from the code dictionary and the top district lookup from TS_DISTRICT.
' Choosing a district rebuilds the township lookup's rows and columns, and choosing a township
' rebuilds the village lookup the same way, so the three are picked in order. The update button
' opens a modal edit form.
Imports DevExpress.XtraEditors.Controls

Public Class FormGYLGGGLZCList
    Inherits FormDataEdit
    Private Sub FFormGYLJJGHList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim d_tmp As DataSet
        Dim strSQL As String
        Dim strArray(0) As String
        '初始化下拉列表
        strArray(0) = "GYLXBMX"
        d_tmp = New DataSet
        d_tmp = CType(gDataOperator.GetCodeDict(strArray), System.Data.DataSet)
        Me.InitPageDropdownList(d_tmp)

        '初始化单位名称下拉列表
        strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ' Each underscore in LIKE matches exactly one character, so only district codes six
        ' characters long are listed.
        d_tmp = gDataOperator.GetDS(strSQL)
        Me.InitLookUpList(Me.DistrictLookup, d_tmp, True)
    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DistrictLookup.EditValueChanged
        Dim col As LookUpColumnInfoCollection
        Dim SJLD As Collection
        Dim d_tmp As New DataSet

        SJLD = New Collection
        SJLD.Add(Me.DistrictLookup.EditValue)
        ' The selected district code goes in a one-item Collection, from which the where clause
        ' picking the township rows is built.
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(SJLD)

        d_tmp = gDataOperator.GetDS(strSQL)

        Me.TownshipLookup.Properties.DataSource = d_tmp.Tables(0)
        Me.TownshipLookup.Properties.DisplayMember = "DISTNAME"
        Me.TownshipLookup.Properties.ValueMember = "DISTCODE"

        Me.TownshipLookup.Properties.Columns.Clear()
        col = Me.TownshipLookup.Properties.Columns
        col.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        ' DISTCODE is a zero-width column, so the dropdown shows only names while the code stays
        ' the value member.
        col.Add(New LookUpColumnInfo("DISTCODE", "", 0))
    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownshipLookup.EditValueChanged
        Dim col As LookUpColumnInfoCollection
        Dim SJLD As Collection
        Dim d_tmp As New DataSet

        SJLD = New Collection
        SJLD.Add(Me.TownshipLookup.EditValue)
        ' Same steps one level down; the village list and its columns are rebuilt from scratch
        ' each time the township changes.
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(SJLD)

        d_tmp = gDataOperator.GetDS(strSQL)

        Me.VillageLookup.Properties.DataSource = d_tmp.Tables(0)
        Me.VillageLookup.Properties.DisplayMember = "DISTNAME"
        Me.VillageLookup.Properties.ValueMember = "DISTCODE"

        Me.VillageLookup.Properties.Columns.Clear()
        col = Me.VillageLookup.Properties.Columns
        col.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        col.Add(New LookUpColumnInfo("DISTCODE", "", 0))
    End Sub

    Private Sub SButton_Updata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Updata.Click
        Dim frm As New ProjectCostEditForm

        ' Tag and caption are set before ShowDialog, which blocks until the dialog closes.
        frm.Tag = "update"
        frm.Text = "公共管理支出项目修改"
        frm.ShowDialog()
        ' ShowDialog does not dispose the form on close, so it is disposed here once the dialog
        ' returns.
        frm.Dispose()
    End Sub

    Private Sub SButton_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Delete.Click
        Try
            ' Answering No exits before the success message; any exception is shown by its message
            ' in the Catch.
            If MsgBox("是否真要删除此条信息？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
            MsgBox("删除成功！", MsgBoxStyle.Information, "提示")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly)
        End Try
    End Sub
End Class
