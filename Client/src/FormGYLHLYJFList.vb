' Drives a list form with cascading district lookups and two action buttons. On load, the page
' dropdowns are filled from the GYLXBMX code dictionary, and the unit lookup is filled from
' TS_DISTRICT. Choosing a unit reloads the township lookup, and choosing a township reloads the
' village lookup. Each reload uses a where clause that StringOperator builds from the chosen code.
' The update button opens an entry form modally.
Imports StringOperator = Quanevo.MIS.StringOperator.StringOperator

Public Class FormGYLHLYJFList
    Inherits FormDataEdit

    Private Sub FormGYLHGQKList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CodeDictoinary() As String = {"GYLXBMX"}
        Dim ds As New DataSet
        ds = gDataOperator.GetCodeDict(CodeDictoinary)
        InitPageDropdownList(ds)
        ' In LIKE each underscore matches exactly one character, so only district codes of exactly
        ' six characters reach the unit lookup.
        Dim sqlWhere As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(sqlWhere)
        InitLookUpList(Me.GYLXBMX_DWMC, ds, True)

    End Sub

    '单位改变事件
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Dim ds As New DataSet
        '乡
        Dim col As New Collection
        col.Add(GYLXBMX_DWMC.EditValue)
        ' The selected unit code goes to StringOperator inside a collection, and the returned
        ' condition selects the township rows, so this list is rebuilt on every unit change.
        Dim sqlWhere As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(col)
        ds = gDataOperator.GetDS(sqlWhere)
        Me.GYLXBMX_XIANG.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_XIANG.Properties.ValueMember = "DISTCODE"
        ' Columns are cleared before adding so that repeated changes do not stack duplicate
        ' columns. The code column gets width 0 and the name column gets 300.
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        With Me.GYLXBMX_XIANG.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With

    End Sub
    '乡改变事件
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim ds As New DataSet
        '村
        Dim col As New Collection
        col.Add(GYLXBMX_XIANG.EditValue)
        Dim sqlWhere As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(col)
        ds = gDataOperator.GetDS(sqlWhere)
        Me.GYLXBMX_CUN.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_CUN.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_CUN.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_CUN.Properties.Columns.Clear()
        With GYLXBMX_CUN.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With

    End Sub

    Private Sub SButton_Updata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Updata.Click
        Dim frm As New ProtectedForestEntryForm()
        ' The Tag is set before ShowDialog so the entry form already has it while it runs, and
        ' Dispose runs only after the modal dialog closes.
        frm.Tag = "Updata"
        frm.Text = "护林员经费修改"
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub SButton_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Delete.Click
        Try
            '如果单击的是“否” 则 退出本函数
            If MsgBox("是否真要删除此条信息？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                Exit Sub
            End If
            MsgBox("删除成功！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")

        Catch ex As Exception
            MsgBox(ex)
        End Try

    End Sub

End Class
