' Edits one record of the FYBZJF table, identified by village, year and type. On load it fills the
' dropdowns, sets the key editors, builds a select from the data-dictionary field rules and the
' key mapping, and then locks those editors. Picking a unit refills the township list, and picking
' a township refills the village list. Save rebuilds the same rules and key mapping and issues an
' update, so load and save must describe the table identically.
Imports DataOperator
Imports DevExpress.XtraEditors
Imports Quanevo.MIS.StringOperator
Public Class ReplantingFundEditForm
    Inherits FormDataEdit

    Private Sub FormGYLFYBZ_JFLR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The code dictionary is fetched for the FYBZJF table only, so the one-element parameter
        ' array holds that single table code.
        Dim strCodeDictParameter(0) As String
        Dim ds As New DataSet
        strCodeDictParameter(0) = "FYBZJF"
        ds = gDataOperator.GetCodeDict(strCodeDictParameter)
        InitPageDropdownList(ds)

        '获取单位名称
        Dim str As String
        ' LIKE with six underscores matches only codes exactly six characters long, e.g. '110101'
        ' but not '1101' or '11010101'.
        str = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(str)
        InitLookUpList(UnitNameLookup, ds, True)

        '取所有字段编码规则和小类备注说明等
        str = "select * from ts_datadictionary where tablecode in ('FYBZJF')"
        ' mXmlInfo holds the field rules and is rebuilt again on save before the update.
        mXmlInfo = GetFiledsRuleInfoXML(str)
        '设置关键字字段和值，以用于获取和保存时指定记录
        Dim arrInfo As tTableInfo()
        ' KeyFieldNames and KeyControlValues pair by index: CUN with FYBZJF_CUN, nf with
        ' FYBZJF_NF, lx with FYBZJF_lx.
        ReDim arrInfo(0)
        With arrInfo(0)
            .TableName = "FYBZJF"

            ReDim .KeyFieldNames(2)
            .KeyFieldNames(0) = "CUN"
            .KeyFieldNames(1) = "nf"
            .KeyFieldNames(2) = "lx"
            ReDim .KeyControlValues(2)
            .KeyControlValues(0) = "FYBZJF_CUN"
            .KeyControlValues(1) = "FYBZJF_NF"
            .KeyControlValues(2) = "FYBZJF_lx"
        End With
        '单位名称,乡,村,年,类型
        VillageLookup.EditValue = iCUN
        YearInput.EditValue = iNF
        TypeLookup.EditValue = iLX
        CreateSQLBuilderBycontrols(mXmlInfo, arrInfo, enumBuildType.enumSelect)
        UnitNameLookup.Enabled = False
        FYBZJF_XIANG.Enabled = False
        VillageLookup.Enabled = False
        YearInput.Enabled = False
        TypeLookup.Enabled = False
    End Sub

    ''' <summary>
    ''' The selected unit code becomes the where clause for its subordinate districts, and the
    ''' township list is rebound to that result.
    ''' </summary>
    Private Sub FYBZJF_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitNameLookup.EditValueChanged


        Dim str As String
        Dim ds As New DataSet
        Dim clauesContent As New Collection
        clauesContent.Add(UnitNameLookup.EditValue)
        str = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(clauesContent)
        ds = gDataOperator.GetDS(str)
        FYBZJF_XIANG.Properties.DataSource = ds.Tables(0)
        FYBZJF_XIANG.Properties.DisplayMember = "DISTNAME"
        FYBZJF_XIANG.Properties.ValueMember = "DISTCODE"

        ' Columns are cleared before being re-added so repeated selections do not pile up
        ' duplicates; the code column has width 0, keeping the value hidden while still bound.
        FYBZJF_XIANG.Properties.Columns.Clear()
        With FYBZJF_XIANG.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    ''' <summary>
    ''' Same cascade one level down: the chosen township's code filters the districts offered as
    ''' villages.
    ''' </summary>
    Private Sub FYBZJF_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FYBZJF_XIANG.EditValueChanged

        Dim str As String
        Dim ds As New DataSet
        Dim clauesContent As New Collection
        clauesContent.Add(FYBZJF_XIANG.EditValue)
        str = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(clauesContent)
        ds = gDataOperator.GetDS(str)
        VillageLookup.Properties.DataSource = ds.Tables(0)
        VillageLookup.Properties.DisplayMember = "DISTNAME"
        VillageLookup.Properties.ValueMember = "DISTCODE"
        VillageLookup.Properties.Columns.Clear()
        With VillageLookup.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click
        Dim arrInfo As tTableInfo()
        Dim str As String = ""
        str = "select * from ts_datadictionary where tablecode in ('FYBZJF')"
        mXmlInfo = GetFiledsRuleInfoXML(str)
        ReDim arrInfo(0)
        ' The table and keys must match the load mapping so the update targets the same record
        ' that was shown.
        With arrInfo(0)
            .TableName = "FYBZJF"

            ReDim .KeyFieldNames(2)
            .KeyFieldNames(0) = "CUN"
            .KeyFieldNames(1) = "nf"
            .KeyFieldNames(2) = "lx"

            ReDim .KeyControlValues(2)
            .KeyControlValues(0) = "FYBZJF_CUN"
            .KeyControlValues(1) = "FYBZJF_NF"
            .KeyControlValues(2) = "FYBZJF_lx"

        End With
        CreateSQLBuilderBycontrols(mXmlInfo, arrInfo, enumBuildType.enumUpdate)
        ' Shown once the update call returns without throwing.
        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub

    Private Sub FYBZJF_xbbm_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubcompartmentInput.GotFocus
        ' Clears the separator hint only when that exact text is still present, so any real
        ' subcompartment numbers already typed are kept.
        If SubcompartmentInput.EditValue = "多个小班号时请用"",""号隔开" Then
            SubcompartmentInput.EditValue = ""
        End If
    End Sub
End Class
