' Loads one NHBCZJ record into the form, keyed by NHID and NF, and saves edits back through the
' shared SQL builder. On load it fills the dropdowns from the code dictionary and the DWMC lookup
' from TS_DISTRICT. Choosing a DWMC value refills XIANG, and choosing a XIANG value refills CUN,
' so the district lookups cascade one level at a time. Load and save each describe the same table
' and key layout; they differ only in the build type they pass.
Imports Quanevo.MIS.StringOperator

Public Class ClaimEntryForm
    Inherits FormDataEdit


    Private Sub ClaimEntryForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsDict As DataSet
        Dim ListTable(0) As String
        ListTable(0) = "NHBCZJ"
        Dim sql As String
        dsDict = New DataSet
        dsDict = gDataOperator.GetCodeDict(ListTable)
        InitPageDropdownList(dsDict)

        '2.区县
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ' The LIKE pattern of six underscores matches only codes exactly six characters long: a
        ' six-character code is listed, and a seven-character code is not.
        dsDict = gDataOperator.GetDS(sql)
        InitLookUpList(Me.NHBCZJ_DWMC, dsDict, True)

        sql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"
        mXmlInfo = GetFiledsRuleInfoXML(sql)

        ' A single table entry whose two key fields pair by index with the controls holding their
        ' values: NHID with NHBCZJ_NHID and NF with NHBCZJ_NF.
        Dim TableInfo(0) As tTableInfo

        TableInfo(0).TableName = "NHBCZJ"
        ReDim TableInfo(0).KeyFieldNames(1)
        TableInfo(0).KeyFieldNames(0) = "NHID"
        TableInfo(0).KeyFieldNames(1) = "NF"
        ReDim TableInfo(0).KeyControlValues(1)
        TableInfo(0).KeyControlValues(0) = "NHBCZJ_NHID"
        TableInfo(0).KeyControlValues(1) = "NHBCZJ_NF"
        ' The key controls are filled from iID and iNF before the select build, which refers to
        ' these controls by name for the key values.
        Me.NHBCZJ_NHID.Text = iID
        Me.NHBCZJ_NF.EditValue = iNF
        CreateSQLBuilderBycontrols(mXmlInfo, TableInfo, enumBuildType.enumSelect)


        ' The district fields and the year are locked, so the user can change neither the location
        ' nor the NF key that the save relies on.
        Me.NHBCZJ_DWMC.Enabled = False
        Me.NHBCZJ_CUN.Enabled = False
        Me.NHBCZJ_XIANG.Enabled = False
        Me.NHBCZJ_NF.Enabled = False


    End Sub

    Private Sub NHBCZJ_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NHBCZJ_DWMC.EditValueChanged
        '乡镇
        Dim ds As DataSet
        ds = New DataSet

        Dim MyCollection As New Collection

        ' The collection holds only the one selected code, so the clause is built for that
        ' district alone.
        MyCollection.Add(Me.NHBCZJ_DWMC.EditValue)
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(MyCollection)
        ds = gDataOperator.GetDS(sql)

        Me.NHBCZJ_XIANG.Properties.DataSource = ds.Tables(0)
        Me.NHBCZJ_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.NHBCZJ_XIANG.Properties.ValueMember = "DISTCODE"

        ' Columns are rebuilt on each change so they do not pile up, with the name at width 300
        ' and the code at width 0.
        With Me.NHBCZJ_XIANG.Properties.Columns
            .Clear()
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With


    End Sub

    ''' <summary>
    ''' Repeats the DWMC handler one level down: the chosen XIANG code sets the rows for CUN.
    ''' </summary>
    Private Sub NHBCZJ_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NHBCZJ_XIANG.EditValueChanged
        Dim ds As DataSet
        ds = New DataSet
        Dim MyCollection As New Collection
        MyCollection.Add(Me.NHBCZJ_XIANG.EditValue)
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(MyCollection)
        ds = gDataOperator.GetDS(sql)
        Me.NHBCZJ_CUN.Properties.DataSource = ds.Tables(0)
        Me.NHBCZJ_CUN.Properties.DisplayMember = "DISTNAME"
        Me.NHBCZJ_CUN.Properties.ValueMember = "DISTCODE"

        With Me.NHBCZJ_CUN.Properties.Columns
            .Clear()
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub


    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click

        Dim sql As String = ""
        sql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"
        Dim szFieldsInfoXML As String = GetFiledsRuleInfoXML(sql)

        ' The key layout must match the one used on load, so the update targets the same NHID and
        ' NF record.
        Dim TableInfo(0) As tTableInfo

        TableInfo(0).TableName = "NHBCZJ"
        ReDim TableInfo(0).KeyFieldNames(1)
        TableInfo(0).KeyFieldNames(0) = "NHID"
        TableInfo(0).KeyFieldNames(1) = "NF"
        ReDim TableInfo(0).KeyControlValues(1)
        TableInfo(0).KeyControlValues(0) = "NHBCZJ_NHID"
        TableInfo(0).KeyControlValues(1) = "NHBCZJ_NF"
        ''数据保存
        CreateSQLBuilderBycontrols(szFieldsInfoXML, TableInfo, enumBuildType.enumUpdate)
        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")

    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub
End Class
