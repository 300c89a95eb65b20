''' <summary>
''' A data-entry panel for rows of the JGRJF table that works in three modes: adding a new row,
''' editing a row picked from a list, and editing one row when the panel is hosted by
''' FormGYLChangeMain. Me.Tag = "update" selects the change-form mode. In input mode, btnSave.Tag =
''' "updata" (set by FillEditControl) switches saving from insert to update. Load binds
''' ControlNameXian and ControlNameNf to controls on the parent form and renames them, so key
''' controls follow the JGRJF_ naming used in every TablesInfo. Each read, insert or update passes
''' the data-dictionary XML and a TablesInfo describing the key fields to the parent's
''' CreateSQLBuilderBycontrols.
''' </summary>
Public Class UCInputJGRJF
    Inherits UCInputBase


    '清空数据
    Private Sub TextToNull()

        ManagementLevelLookUp.EditValue = ""''10545
        SupervisorNameEdit.EditValue = ""
        BudgetSalaryEdit.EditValue = ""
        AllocatedAmountEdit.EditValue = ""
        ActualSalaryEdit.EditValue = ""
    End Sub

    '填充可选ListBox
    Public Sub FillListBox()
        ' Loads the picker list for the parent's selected unit and year. Any error is shown in a
        ' message box rather than thrown.
        Try
            Dim ds As New DataSet
            Dim obj As New dbClass
            Dim Sql As String
            Dim Index As Integer
            ' The unit text has single quotes doubled so it stays inside the quoted literal. The
            ' year goes through Val, so an empty or non-numeric year becomes 0 and matches rows
            ' with nf=0.
            Sql = "select jgrxm,id from jgrjf where xian='" & Replace(Convert.ToString(CType(ParentForm, FormGYLInputMain).UnitNameLookUp.EditValue), "'", "''") & "' and nf=" & Val(Convert.ToString(CType(ParentForm, FormGYLInputMain).YearTextEdit.EditValue)) & ""
            ds = obj.getds(Sql)
            ' The list is cleared before the query result is checked, so a query with no rows
            ' leaves the list empty.
            ListBoxID.Items.Clear()
            If ds.Tables(0).Rows.Count > 0 Then
                For Index = 0 To ds.Tables(0).Rows.Count - 1
                    ' Each item is "jgrxm(id)"; a row with jgrxm "abc" and id 7 shows as "abc(7)".
                    ' FillEditControl splits this exact shape back apart.
                    ListBoxID.Items.Add(Convert.ToString(ds.Tables(0).Rows(Index)(0)) + "(" + Convert.ToString(ds.Tables(0).Rows(Index)(1)) + ")")
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    '填充编辑框
    Public Overrides Sub FillEditControl(ByVal sID As String)
        ' Loads one row into the controls from a "name(id)" list item and puts the panel into edit
        ' state. There is no Try block, so exceptions propagate to the caller.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ListBoxID.Enabled = False
        ManagementLevelLookUp.Enabled = False
        ' Setting btnSave.Tag to "updata" is what makes SaveData take its update branch instead of
        ' inserting a new row.
        Me.btnDelete.Enabled = True
        Me.btnSave.Text = "修改"
        Me.btnSave.Tag = "updata"
        ControlNameXian.Enabled = False
        ControlNameNf.Enabled = False
        Dim I As Integer
        Dim Sql As String
        Dim XMLTables As String
        Dim TablesInfo() As tTableInfo
        '获取表的字段规则信息
        Sql = "select * from ts_datadictionary where tablecode in ('JGRJF')"
        ' The field rules for JGRJF come back as XML and are passed unchanged to
        ' CreateSQLBuilderBycontrols below.
        XMLTables = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
        '建立一个表信息(包括表名、主键、关键字段)
        ReDim TablesInfo(0)
        TablesInfo(0).TableName = "JGRJF"
        ' The row is located by three keys (jgrxm, id, nf). Each key field is paired by index with
        ' a control name of the form JGRJF_field.
        ReDim TablesInfo(0).KeyFieldNames(2)
        TablesInfo(0).KeyFieldNames(0) = "jgrxm"
        TablesInfo(0).KeyFieldNames(1) = "id"
        TablesInfo(0).KeyFieldNames(2) = "nf"
        ReDim TablesInfo(0).KeyControlValues(2)
        TablesInfo(0).KeyControlValues(0) = "JGRJF_jgrxm"
        TablesInfo(0).KeyControlValues(1) = "JGRJF_id"
        TablesInfo(0).KeyControlValues(2) = "JGRJF_nf"

        ' Scans backward for the last "(", so a name that itself contains parentheses still splits
        ' at the id part. sID must contain "(", which every item built by FillListBox does.
        For I = Len(sID) To 1 Step -1
            If Mid(sID, I, 1) = "(" Then
                Exit For
            End If
        Next
        ' For "abc(7)", Len is 6 and the scan stops at I = 4, so Substring(0, 3) gives "abc".
        SupervisorNameEdit.Text = sID.Substring(0, I - 1)
        ' Continuing the example, Substring(4, 6 - 4 - 1) takes one character, "7", dropping the
        ' closing parenthesis.
        RecordIdLabel.Text = sID.Substring(I, Len(sID) - I - 1)
        ' The year key comes from modBase.GetConfigYear(), not from the selected list item, so the
        ' select matches rows of that configured year only.
        ControlNameNf.EditValue = modBase.GetConfigYear()

        ' These keys must be in place before the select is built, because the builder reads the
        ' key values from the named controls.
        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XMLTables, TablesInfo, enumBuildType.enumSelect)
        ' The list was disabled at the start of the load and is enabled again only here, after the
        ' select has run.
        ListBoxID.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    '填充选择编辑框
    Public Overrides Sub FillSelectList()

    End Sub

    Private Sub UCInputJGRJF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The code dictionary for JGRJF is loaded first so the parent can fill the page's dropdown
        ' lists before either mode sets values.
        Dim TableCodes(0) As String
        TableCodes(0) = "JGRJF"
        Dim ds As New DataSet
        ' The code dictionary result is cast to DataSet and handed to the parent form's
        ' InitPageDropdownList.
        ds = CType(gDataOperator.GetCodeDict(TableCodes), DataSet)
        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(ds)
        '如果是从变更窗体打开
        If Me.Tag = "update" Then
            ' In change-form mode the management-level choice is locked and several parent labels
            ' and controls are hidden.
            ManagementLevelLookUp.Enabled = False  ''10545
            CType(Me.ParentForm, FormGYLChangeMain).Label6.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label7.Visible = False

            Me.SimpleButton1.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label2.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label3.Visible = False

            ' The unit and year controls are taken from FormGYLChangeMain, and their Name is
            ' overwritten to match the JGRJF_ key names.
            ControlNameXian = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ControlNameXian.Name = "JGRJF_xian"
            ControlNameNf = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "JGRJF_nf"

            Me.btnAdd.Text = "关闭"
            Me.btnDelete.Visible = False

            Dim Sql As String
            Dim XMLTables As String
            Dim TablesInfo() As tTableInfo
            '获取表的字段规则信息
            Sql = "select * from ts_datadictionary where tablecode in ('JGRJF')"
            XMLTables = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
            '建立一个表信息(包括表名、主键、关键字段)
            ReDim TablesInfo(0)
            TablesInfo(0).TableName = "JGRJF"
            ' Here the row is identified by id and nf only, unlike the three-key lookup in
            ' FillEditControl.
            ReDim TablesInfo(0).KeyFieldNames(1)
            TablesInfo(0).KeyFieldNames(0) = "id"
            TablesInfo(0).KeyFieldNames(1) = "nf"
            ReDim TablesInfo(0).KeyControlValues(1)
            TablesInfo(0).KeyControlValues(0) = "JGRJF_id"
            TablesInfo(0).KeyControlValues(1) = "JGRJF_nf"
            ' iID and iNF are placed into the key controls before the select so the builder can
            ' read them.
            RecordIdLabel.Text = iID
            ControlNameNf.EditValue = iNF

            ' Reads the row identified by iID and iNF into the panel's controls.
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XMLTables, TablesInfo, enumBuildType.enumSelect)


            ' Unit and year are locked after the read so the keys used by a later update cannot
            ' change.
            ControlNameXian.Enabled = False
            ControlNameNf.Enabled = False


        Else
            ManagementLevelLookUp.Enabled = True   ''10545
            CType(Me.ParentForm, FormGYLInputMain).Label6.Visible = False
            CType(Me.ParentForm, FormGYLInputMain).Label7.Visible = False
            Me.SimpleButton1.Visible = False

            ' Input mode binds to FormGYLInputMain's unit lookup and year edit instead. The unit
            ' stays editable and the year does not.
            ControlNameXian = CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "JGRJF_xian"
            ControlNameNf = CType(Me.ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "JGRJF_nf"
            ControlNameXian.Enabled = True
            ControlNameNf.Enabled = False
            Me.btnSave.Text = "保存"
            Me.btnDelete.Enabled = False
            Me.Label1.Text = "监管人姓名(ID)"
            ' Fills the picker once the unit and year controls are bound, since the query reads
            ' both from the parent form.
            FillListBox()
        End If
    End Sub

    ''' <summary>
    ''' Validates the fields, then updates or inserts depending on the mode. Validation stops at the
    ''' first failing field and focuses it.
    ''' </summary>
    Public Overrides Sub SaveData()
        Dim aDataSet As New DataSet

        Dim XMLTables As String
        Dim TablesInfo() As tTableInfo
        Dim Sql As String
        ' A non-numeric amount makes CDbl throw. The Catch below then shows the exception text
        ' instead of a validation message.
        Try
            If Me.Tag = "update" Then
                ' Empty checks come before the CDbl checks so that an empty amount gets the
                ' "required" message rather than a conversion error.
                If ManagementLevelLookUp.EditValue = "" Then  ''10545
                    MsgBox("(管理级别)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    ManagementLevelLookUp.Focus()
                    Exit Sub
                End If
                If SupervisorNameEdit.EditValue = "" Then
                    MsgBox("(监管单位或监管人名称)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    SupervisorNameEdit.Focus()
                    Exit Sub
                End If
                If BudgetSalaryEdit.EditValue = "" Then
                    MsgBox("(预算工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    BudgetSalaryEdit.Focus()
                    Exit Sub
                End If
                If AllocatedAmountEdit.EditValue = "" Then
                    MsgBox("(拨付金额)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    AllocatedAmountEdit.Focus()
                    Exit Sub
                End If
                If ActualSalaryEdit.EditValue = "" Then
                    MsgBox("(实发工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    ActualSalaryEdit.Focus()
                    Exit Sub
                End If
                If CDbl(BudgetSalaryEdit.EditValue) < 0 Then
                    MsgBox("(预算工资)不能为负数！", MsgBoxStyle.Information, "提示")
                    BudgetSalaryEdit.Focus()
                    Exit Sub
                End If
                If CDbl(AllocatedAmountEdit.EditValue) < 0 Then
                    MsgBox("(拨付金额)不能为负数！", MsgBoxStyle.Information, "提示")
                    AllocatedAmountEdit.Focus()
                    Exit Sub
                End If
                If CDbl(ActualSalaryEdit.EditValue) < 0 Then
                    MsgBox("(实发工资)不能为负数！", MsgBoxStyle.Information, "提示")
                    ActualSalaryEdit.Focus()
                    Exit Sub
                End If
                ' Only the change-form path asks for confirmation before updating.
                If MsgBox("是否要修改数据？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                Sql = ""
                Sql = "select * from ts_datadictionary where tablecode in ('JGRJF')"
                XMLTables = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
                ReDim TablesInfo(0)
                TablesInfo(0).TableName = "JGRJF"

                ' The change-form update is keyed on id and nf.
                ReDim TablesInfo(0).KeyFieldNames(1)
                TablesInfo(0).KeyFieldNames(0) = "id"
                TablesInfo(0).KeyFieldNames(1) = "nf"
                ReDim TablesInfo(0).KeyControlValues(1)
                TablesInfo(0).KeyControlValues(0) = "JGRJF_id"
                TablesInfo(0).KeyControlValues(1) = "JGRJF_nf"
                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XMLTables, TablesInfo, enumBuildType.enumUpdate)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                ' IFQueryUpdata is set only after a successful change-form update.
                IFQueryUpdata = True
            Else
                ' "updata" is the tag set by FillEditControl, meaning a row picked from the list
                ' is being edited.
                If btnSave.Tag = "updata" Then
                    If ManagementLevelLookUp.EditValue = "" Then  ''10545
                        MsgBox("(管理级别)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ManagementLevelLookUp.Focus()
                        Exit Sub
                    End If
                    If SupervisorNameEdit.EditValue = "" Then
                        MsgBox("(监管单位或监管人名称)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        SupervisorNameEdit.Focus()
                        Exit Sub
                    End If
                    If BudgetSalaryEdit.EditValue = "" Then
                        MsgBox("(预算工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        BudgetSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If AllocatedAmountEdit.EditValue = "" Then
                        MsgBox("(拨付金额)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If ActualSalaryEdit.EditValue = "" Then
                        MsgBox("(实发工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ActualSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(BudgetSalaryEdit.EditValue) < 0 Then
                        MsgBox("(预算工资)不能为负数！", MsgBoxStyle.Information, "提示")
                        BudgetSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(AllocatedAmountEdit.EditValue) < 0 Then
                        MsgBox("(拨付金额)不能为负数！", MsgBoxStyle.Information, "提示")
                        AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(ActualSalaryEdit.EditValue) < 0 Then
                        MsgBox("(实发工资)不能为负数！", MsgBoxStyle.Information, "提示")
                        ActualSalaryEdit.Focus()
                        Exit Sub
                    End If
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Sql = ""
                    Sql = "select * from ts_datadictionary where tablecode in ('JGRJF')"
                    XMLTables = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
                    ReDim TablesInfo(0)
                    TablesInfo(0).TableName = "JGRJF"

                    ' This update path is keyed on id alone.
                    ReDim TablesInfo(0).KeyFieldNames(0)
                    TablesInfo(0).KeyFieldNames(0) = "id"
                    ReDim TablesInfo(0).KeyControlValues(0)
                    TablesInfo(0).KeyControlValues(0) = "JGRJF_id"
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XMLTables, TablesInfo, enumBuildType.enumUpdate)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                    ' After the update, the parent's btnjgrjf_Click handler is re-run with no
                    ' sender or event arguments.
                    CType(Me.ParentForm, FormGYLInputMain).btnjgrjf_Click(Nothing, Nothing)

                Else
                    ' Only the insert path requires the unit, because in the update paths that
                    ' control is disabled.
                    If ControlNameXian.EditValue = "" Then
                        MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ControlNameXian.Focus()
                        Exit Sub
                    End If

                    If ManagementLevelLookUp.EditValue = "" Then  ''10545
                        MsgBox("(管理级别)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ManagementLevelLookUp.Focus()
                        Exit Sub
                    End If
                    If SupervisorNameEdit.EditValue = "" Then
                        MsgBox("(监管单位或监管人名称)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        SupervisorNameEdit.Focus()
                        Exit Sub
                    End If
                    If BudgetSalaryEdit.EditValue = "" Then
                        MsgBox("(预算工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        BudgetSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If AllocatedAmountEdit.EditValue = "" Then
                        MsgBox("(拨付金额)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If ActualSalaryEdit.EditValue = "" Then
                        MsgBox("(实发工资)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ActualSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(BudgetSalaryEdit.EditValue) < 0 Then
                        MsgBox("(预算工资)不能为负数！", MsgBoxStyle.Information, "提示")
                        BudgetSalaryEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(AllocatedAmountEdit.EditValue) < 0 Then
                        MsgBox("(拨付金额)不能为负数！", MsgBoxStyle.Information, "提示")
                        AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(ActualSalaryEdit.EditValue) < 0 Then
                        MsgBox("(实发工资)不能为负数！", MsgBoxStyle.Information, "提示")
                        ActualSalaryEdit.Focus()
                        Exit Sub
                    End If

                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    ' The new id is the current table maximum plus one, computed before the
                    ' insert.
                    Sql = "select max(id) from JGRJF"

                    Dim ds As New DataSet
                    Dim obj As New dbClass
                    ds = obj.getds(Sql)
                    ' An empty table returns a single DBNull row, so the first id is 1.
                    If ds.Tables(0).Rows(0)(0) Is System.DBNull.Value Then
                        RecordIdLabel.Text = 1
                    Else
                        ' For example, if the current max(id) is 41, the new row gets id 42.
                        RecordIdLabel.Text = CInt(ds.Tables(0).Rows(0)(0)) + 1
                    End If
                    Sql = ""
                    Sql = "select * from ts_datadictionary where tablecode in ('JGRJF')"

                    XMLTables = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
                    ReDim TablesInfo(0)
                    TablesInfo(0).TableName = "JGRJF"
                    ' The insert uses jgrxm and id as its key fields; the new id was just written
                    ' into RecordIdLabel.
                    ReDim TablesInfo(0).KeyFieldNames(1)
                    TablesInfo(0).KeyFieldNames(0) = "jgrxm"
                    TablesInfo(0).KeyFieldNames(1) = "id"
                    ReDim TablesInfo(0).KeyControlValues(1)
                    TablesInfo(0).KeyControlValues(0) = "JGRJF_jgrxm"
                    TablesInfo(0).KeyControlValues(1) = "JGRJF_id"
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XMLTables, TablesInfo, enumBuildType.enumInsert)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")

                    ' After inserting, the parent's btnjgrjf_Click handler is re-run, the same as
                    ' after an update.
                    CType(Me.ParentForm, FormGYLInputMain).btnjgrjf_Click(Nothing, Nothing)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Overrides Sub DelData()
        Try

            ' Nothing is deleted unless the user answers Yes.
            If MsgBox("是否删除此信息？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
            Dim oleCmd As String
            ' The delete matches on unit, year, name and id together. The unit is quote-doubled,
            ' the name goes through S2D, and the year and id go through Val, so non-numeric text
            ' becomes 0.
            oleCmd = "delete * from JGRJF " & _
                       "where xian='" & Replace(Convert.ToString(ControlNameXian.EditValue), "'", "''") & "' and nf=" & Val(Convert.ToString(ControlNameNf.EditValue)) & _
                       " and jgrxm='" & S2D(SupervisorNameEdit.EditValue) & "' and id=" & Val(RecordIdLabel.Text) & ""

            Dim obj As New dbClass
            ' The statement runs through dbClass.exeole; any exception from it is caught below and
            ' shown.
            obj.exeole(oleCmd)
            ' The parent's btnjgrjf_Click handler is re-run before the success message is shown.
            CType(Me.ParentForm, FormGYLInputMain).btnjgrjf_Click(Nothing, Nothing)
            MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Public Overrides Sub AddData()
        If Me.Tag = "update" Then
            ' In change-form mode the add button was relabeled "关闭" during Load, so here it closes
            ' the hosting FormGYLChangeMain.
            CType(Me.ParentForm, FormGYLChangeMain).Close()
        Else
            ' In input mode the button re-runs the parent's btnjgrjf_Click handler instead.
            CType(Me.ParentForm, FormGYLInputMain).btnjgrjf_Click(Nothing, Nothing)
        End If
    End Sub

End Class
