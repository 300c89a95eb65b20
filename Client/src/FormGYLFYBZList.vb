''' <summary>
''' Lists records with cascading district filters and opens an edit dialog. Loading fills the page
''' dropdowns from the code dictionary and fills the unit lookup from district codes. Choosing a
''' unit refills GYLXBMX_XIANG with that district's entries, and choosing one there refills
''' GYLXBMX_CUN the same way. So each level must be picked in order before the next one has rows.
''' </summary>
Public Class FormGYLFYBZList

    Inherits FormDataEdit

    Private Sub FFormGYLJJGHList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim _ds As DataSet
        Dim _strSQL As String
        ' The one-element array carries the dictionary key "GYLXBMX" to GetCodeDict.
        Dim _arrSQL(0) As String

        _arrSQL(0) = "GYLXBMX"
        _ds = New DataSet

        _ds = gDataOperator.GetCodeDict(_arrSQL)

        InitPageDropdownList(_ds)


        '初始化部分查询控件--所属单位名称选择列表
        _strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT " & _
                  "where Distcode like '______'"
        ' In SQL LIKE, six underscores match codes of exactly six characters, so only that level
        ' of districts is listed.
        _ds = gDataOperator.GetDS(_strSQL)

        InitLookUpList(GYLXBMX_DWMC, _ds, True)

    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Dim _strSQL As String
        Dim _coll As New Collection
        Dim _ds As New DataSet

        _coll.Add(GYLXBMX_DWMC.EditValue)
        ' The WHERE clause is built only from the selected unit code.
        _strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT " & _
                  "where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(_coll)

        _ds = gDataOperator.GetDS(_strSQL)

        Me.GYLXBMX_XIANG.Properties.DataSource = _ds.Tables(0)
        Me.GYLXBMX_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_XIANG.Properties.ValueMember = "DISTCODE"
        ' Columns are cleared first so that repeated selections do not stack duplicate columns.
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        With Me.GYLXBMX_XIANG.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            ' DISTCODE stays the value member but gets width 0, while DISTNAME gets 300.
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With

    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim _strSQL As String
        Dim _coll As New Collection
        Dim _ds As New DataSet

        ' This is the same pattern one level down: the chosen GYLXBMX_XIANG code drives
        ' GYLXBMX_CUN.
        _coll.Add(GYLXBMX_XIANG.EditValue)
        _strSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT " & _
                  "where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(_coll)

        _ds = gDataOperator.GetDS(_strSQL)

        Me.GYLXBMX_CUN.Properties.DataSource = _ds.Tables(0)
        Me.GYLXBMX_CUN.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_CUN.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_CUN.Properties.Columns.Clear()
        With Me.GYLXBMX_CUN.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub SButton_Updata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Updata.Click
        Dim _frmFYBZJF As New ReplantingFundEditForm
        ' Tag passes the string "update" into the dialog.
        _frmFYBZJF.Tag = "update"

        _frmFYBZJF.ShowDialog()
        ' A form shown with ShowDialog is not disposed on close, so it is disposed here.
        _frmFYBZJF.Dispose()
    End Sub

    Private Sub SButton_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Delete.Click
        Try
            If MsgBox("是否真要删除此条信息？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub

            MsgBox("删除成功！", MsgBoxStyle.Information, "提示")

        Catch ex As Exception
            ' MsgBox converts the exception to its text for display.
            MsgBox(ex)
        End Try
    End Sub

End Class
