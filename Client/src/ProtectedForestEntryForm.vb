' Fills this entry form's pickers and handles its buttons. On load, the form fills its dropdowns
' from the code dictionary and loads the top district list. Choosing a district in GYLXBMX_DWMC
' reloads the GYLXBMX_XIANG list, and choosing a GYLXBMX_XIANG entry reloads the GYLXBMX_CUN list,
' so the pickers form a chain. That chain works only when the selections are made in that order.
Imports Quanevo.MIS.StringOperator

Public Class ProtectedForestEntryForm
    Inherits FormDataEdit

    Private Sub FormGYLHGQK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '装入字典项
        Dim ds As New DataSet
        ' A one-element array is enough because only the GYLXBMX dictionary type is needed.
        Dim codeTypeArray(0) As String
        codeTypeArray(0) = "GYLXBMX"
        ds = gDataOperator.GetCodeDict(codeTypeArray)
        '初始化页面上的列表框
        Me.InitPageDropdownList(ds)
        '加载行政区划LOOKUPEDIT,包含行政区划名称和代码的LOOKUPEDIT
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(strSQL)
        Me.InitLookUpList(GYLXBMX_DWMC, ds, True)

        ' When the caller sets Tag to "Updata", the button that opens the list form is hidden.
        If Me.Tag = "Updata" Then
            Me.btnList.Visible = False
        End If
    End Sub

#Region "行政区划选择"
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Dim ds As New DataSet
        Dim ColumnCollection As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
        Dim defaultWhereList As New Collection
        ' The chosen district code is the only entry passed to GetDistAndNextWhereClause, which
        ' builds the WHERE filter for the next list.
        defaultWhereList.Add(GYLXBMX_DWMC.EditValue)
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(defaultWhereList)
        ds = gDataOperator.GetDS(strSQL)
        ' The lookup reads only the first result table.
        Me.GYLXBMX_XIANG.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_XIANG.Properties.ValueMember = "DISTCODE"
        ' Clearing the columns first stops repeated selections from piling up duplicate columns.
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        ColumnCollection = Me.GYLXBMX_XIANG.Properties.Columns
        ColumnCollection.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
        ColumnCollection.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim ds As New DataSet
        Dim ColumnCollection As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
        Dim defaultWhereList As New Collection
        defaultWhereList.Add(GYLXBMX_XIANG.EditValue)
        Dim strSQL As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(defaultWhereList)
        ds = gDataOperator.GetDS(strSQL)
        Me.GYLXBMX_CUN.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_CUN.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_CUN.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_CUN.Properties.Columns.Clear()
        ColumnCollection = Me.GYLXBMX_CUN.Properties.Columns
        ColumnCollection.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
        ColumnCollection.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
    End Sub
#End Region

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        MsgBox("数据保存成功！", MsgBoxStyle.Information, "系统提示")
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Dim frm As New FormGYLHLYJFList
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        frm.Dispose()
    End Sub
End Class
