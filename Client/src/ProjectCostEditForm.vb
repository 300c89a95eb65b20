''' <summary>
''' Edits one GGGLZCXM record identified by four keys: unit, year, project category and project,
''' taken from iCUN, iNF, iLX and iLB. On load it fills the dropdowns, sets the key controls, has
''' the shared select builder fill the other controls, and then reads the completion flag. The key
''' controls are then locked, so saving always targets the record that was loaded. Saving runs the
''' update builder with the same key metadata and then writes the flag separately from the checkbox.
''' </summary>
Public Class ProjectCostEditForm
    Inherits FormDataEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' CLng rounds or throws on non-numeric input, and the invariant culture writes plain digits,
    ''' e.g. 2023, with no group separators.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal value As Object) As String
        Return CLng(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The query must return a row, since Rows(0) is read directly; the box is ticked only when ywc
    ''' is exactly "是".
    ''' </summary>
    Private Sub CheckOrON()
        '来设置是否已完成
        Dim myDS As DataSet
        Dim SqlString As String = "select ywc from GGGLZCXM " & _
                                  "where DWMC='" & SqlText(UnitNameLookup.EditValue) & "' and nf=" & SqlNumber(YearEdit.EditValue) & " and xmlb='" & SqlText(ProjectCategoryLookup.EditValue) & "' and gcdm='" & SqlText(ProjectLookup.EditValue) & "'"
        myDS = New DataSet
        myDS = gDataOperator.GetDS(SqlString)
        If Convert.ToString(myDS.Tables(0).Rows(0)(0)) = "是" Then
            CompletedCheck.Checked = True
        Else
            CompletedCheck.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Uses the same four-key where clause as CheckOrON, so the flag written here is the one read
    ''' back on the next load.
    ''' </summary>
    Private Sub CheckedOrOn()
        '来设置是否已完成
        Dim tdb As New dbClass
        Dim SqlString As String
        If CompletedCheck.Checked = True Then
            SqlString = "update GGGLZCXM set ywc='是' where DWMC='" & SqlText(UnitNameLookup.EditValue) & "' and nf=" & SqlNumber(YearEdit.EditValue) & " and xmlb='" & SqlText(ProjectCategoryLookup.EditValue) & "' and gcdm='" & SqlText(ProjectLookup.EditValue) & "'"
            tdb.exeole(SqlString)
        Else
            SqlString = "update GGGLZCXM set ywc='否' where DWMC='" & SqlText(UnitNameLookup.EditValue) & "' and nf=" & SqlNumber(YearEdit.EditValue) & " and xmlb='" & SqlText(ProjectCategoryLookup.EditValue) & "' and gcdm='" & SqlText(ProjectLookup.EditValue) & "'"
            tdb.exeole(SqlString)
        End If
    End Sub


    ''' <summary>
    ''' Keys must be assigned before the select builder and CheckOrON run, because both read them
    ''' from the controls.
    ''' </summary>
    Private Sub FormGYLGGGLZC_XMLR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tDataDict() As tTableInfo
        Dim tStrSql As String
        Dim myDS As DataSet
        Dim TableList() As String = {"GGGLZCXM"}

        myDS = New DataSet
        myDS = gDataOperator.GetCodeDict(TableList)
        InitPageDropdownList(myDS)

        ' Each underscore in LIKE matches one character, so only district codes exactly six
        ' characters long are listed.
        tStrSql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        myDS = gDataOperator.GetDS(tStrSql)
        InitLookUpList(UnitNameLookup, myDS, True)

        tStrSql = "select * from ts_datadictionary where tablecode in ('GGGLZCXM')"
        mXmlInfo = GetFiledsRuleInfoXML(tStrSql)

        ' KeyFieldNames and KeyControlValues are paired by index: each key column goes with the
        ' control name that supplies its value.
        ReDim tDataDict(0)
        With tDataDict(0)
            .TableName = "GGGLZCXM"
            ReDim .KeyFieldNames(3)
            .KeyFieldNames(0) = "DWMC"
            .KeyFieldNames(1) = "nf"
            .KeyFieldNames(2) = "xmlb"
            .KeyFieldNames(3) = "gcdm"
            ReDim .KeyControlValues(3)
            .KeyControlValues(0) = "GGGLZCXM_DWMC"
            .KeyControlValues(1) = "GGGLZCXM_NF"
            .KeyControlValues(2) = "GGGLZCXM_xmlb"
            .KeyControlValues(3) = "GGGLZCXM_gcdm"
        End With

        ' Category is assigned before project, so its change handler loads the project list that
        ' ProjectLookup.EditValue must be found in.
        UnitNameLookup.EditValue = iCUN
        YearEdit.EditValue = iNF
        ProjectCategoryLookup.EditValue = iLX
        ProjectLookup.EditValue = iLB

        CreateSQLBuilderBycontrols(mXmlInfo, tDataDict, enumBuildType.enumSelect)

        CheckOrON()
        UnitNameLookup.Enabled = False
        YearEdit.Enabled = False
        ProjectLookup.Enabled = False
        ProjectCategoryLookup.Enabled = False
    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click
        Dim tDataDict() As tTableInfo
        Dim tstrsql As String
        ' Field rules are read again at save time rather than reused from load, and the same key
        ' metadata as on load is rebuilt.
        tstrsql = "select * from ts_datadictionary where tablecode in ('GGGLZCXM')"
        mXmlInfo = GetFiledsRuleInfoXML(tstrsql)

        ReDim tDataDict(0)
        With tDataDict(0)
            .TableName = "GGGLZCXM"
            ReDim .KeyFieldNames(3)
            .KeyFieldNames(0) = "DWMC"
            .KeyFieldNames(1) = "nf"
            .KeyFieldNames(2) = "xmlb"
            .KeyFieldNames(3) = "gcdm"
            ReDim .KeyControlValues(3)
            .KeyControlValues(0) = "GGGLZCXM_DWMC"
            .KeyControlValues(1) = "GGGLZCXM_NF"
            .KeyControlValues(2) = "GGGLZCXM_xmlb"
            .KeyControlValues(3) = "GGGLZCXM_gcdm"
        End With

        CreateSQLBuilderBycontrols(mXmlInfo, tDataDict, enumBuildType.enumUpdate)
        ' The flag is written after the builder's update, as its own statement keyed on the locked
        ' control values.
        CheckedOrOn()
        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reloads the project list for the chosen category; GCDM has width 0, so only the name GCMC
    ''' shows while the code is stored as the value.
    ''' </summary>
    Private Sub GGGLZCXM_xmlb_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProjectCategoryLookup.EditValueChanged
        Dim myDS As New DataSet
        Dim key As New Collection
        key.Add(ProjectCategoryLookup.EditValue)
        Dim Sqlstr As String = "Select GCMC,GCDM From XMLB where XMID='" & SqlText(ProjectCategoryLookup.EditValue) & "'"
        myDS = gDataOperator.GetDS(Sqlstr)
        ProjectLookup.Properties.DataSource = myDS.Tables(0)
        ProjectLookup.Properties.DisplayMember = "GCMC"
        ProjectLookup.Properties.ValueMember = "GCDM"
        ProjectLookup.Properties.Columns.Clear()
        With ProjectLookup.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GCMC", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GCDM", "", 0))
        End With
    End Sub
End Class
