' Data-entry form that saves one row per save into BCJJZCQK, holding a district's budgeted,
' disbursed and spent amounts for compensation and public items. On load it fills the page
' dropdowns from the code dictionary and fills the unit lookup from TS_DISTRICT. Choosing a unit
' reloads the township lookup, and choosing a township reloads the village lookup. Saving builds
' an INSERT from the three lookups and six numeric editors, then clears the numeric editors so
' another entry can follow.
Imports DevExpress.XtraEditors.Controls
Imports Quanevo.MIS.StringOperator

Partial Public Class FormGYLBCJJEdit
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Private Sub FormGYLBCJJEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sql As String
        Dim arr(0) As String
        arr(0) = "GYLXBMX"
        Dim ds As New DataSet
        ds = gDataOperator.GetCodeDict(arr)
        InitPageDropdownList(ds)
        ' The six underscore wildcards match only codes exactly six characters long, so only that
        ' level of district fills the unit lookup.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(sql)
        InitLookUpList(UnitNameLookup, ds, True)

    End Sub

    Private Sub UnitNameLookup_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitNameLookup.EditValueChanged
        Dim sql As String
        Dim ds As New DataSet
        Dim Col As LookUpColumnInfoCollection
        Dim cols As New Collection
        cols.Add(UnitNameLookup.EditValue)

        ' The where clause is built from the selected unit code alone, and each change replaces
        ' the township lookup's data source and columns.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(cols)
        ds = gDataOperator.GetDS(sql)
        TownshipLookup.Properties.DataSource = ds.Tables(0)
        TownshipLookup.Properties.DisplayMember = "DISTNAME"
        TownshipLookup.Properties.ValueMember = "DISTCODE"
        TownshipLookup.Properties.Columns.Clear()
        Col = TownshipLookup.Properties.Columns
        Col.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        ' DISTNAME is what the user sees, while DISTCODE is the value that is later saved as
        ' XIANG.
        Col.Add(New LookUpColumnInfo("DISTCODE", "", 0))

    End Sub

    Private Sub TownshipLookup_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TownshipLookup.EditValueChanged
        Dim sql As String
        Dim ds As New DataSet
        Dim Col As LookUpColumnInfoCollection
        Dim cols As New Collection
        cols.Add(TownshipLookup.EditValue)

        ' This is the same step one level down, and the selected village code is later saved as
        ' CUN.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(cols)
        ds = gDataOperator.GetDS(sql)

        VillageLookup.Properties.DataSource = ds.Tables(0)
        VillageLookup.Properties.DisplayMember = "DISTNAME"
        VillageLookup.Properties.ValueMember = "DISTCODE"
        VillageLookup.Properties.Columns.Clear()
        Col = VillageLookup.Properties.Columns
        Col.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        Col.Add(New LookUpColumnInfo("DISTCODE", "", 0))

    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim Str As String
        ' The column order must match the order of values appended below: unit code, the six
        ' amounts, then township and village.
        Str = "Insert into BCJJZCQK (DISTCODE,ZJYSBC,ZJYSGG,SJBFBC,SJBFGG,SJZCBC,SJZCGG,XIANG,CUN) values ("
        Str += SqlText(UnitNameLookup.EditValue) & ","
        Str += SqlNumber(BudgetCompensationEdit.EditValue) & ","
        Str += SqlNumber(BudgetPublicEdit.EditValue) & ","
        Str += SqlNumber(ActualDisbursementCompensationEdit.EditValue) & ","
        Str += SqlNumber(ActualDisbursementPublicEdit.EditValue) & ","
        Str += SqlNumber(ActualExpenseCompensationEdit.EditValue) & ","
        Str += SqlNumber(ActualExpensePublicEdit.EditValue) & ","
        Str += SqlText(TownshipLookup.EditValue) & ","
        Str += SqlText(VillageLookup.EditValue) & ")"

        If gDataOperator.ExecuteSQL(Str) Then
            MsgBox("数据保存成功！")
        End If
        ' The numeric editors are cleared whether or not the insert succeeded, while the three
        ' lookups keep their selections for the next entry.
        ActualDisbursementCompensationEdit.EditValue = ""
        ActualDisbursementPublicEdit.EditValue = ""
        ActualExpenseCompensationEdit.EditValue = ""
        ActualExpensePublicEdit.EditValue = ""
        BudgetCompensationEdit.EditValue = ""
        BudgetPublicEdit.EditValue = ""
    End Sub

    ''' <summary>
    ''' Embedded quotes are doubled, so O'Neil becomes 'O''Neil'. An empty lookup yields '' rather
    ''' than NULL.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return "'" & Convert.ToString(value).Replace("'", "''") & "'"
    End Function

    ''' <summary>
    ''' Cleared editors hold "", which is not numeric and becomes NULL. Invariant culture keeps the
    ''' decimal point a dot even under comma-decimal locales.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal value As Object) As String
        If IsNumeric(value) Then
            Return CDbl(value).ToString(Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    ''' <summary>
    ''' The list form is shown modally and disposed once it closes.
    ''' </summary>
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        Dim list As New FormGYLNHBCList

        list.ShowDialog()
        list.Dispose()
    End Sub

End Class
