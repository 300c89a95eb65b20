' Edits compensation records in the NHBCZJ table for one owner, village and year, inside a parent
' data-entry form whose region and year editors it borrows on load. On the input form, ListBoxID
' shows the existing records as "name(id)". Picking one loads it and switches Save to modify;
' otherwise Save inserts a new row with the next free id. On the change form the control loads one
' record by id and year and can only update it. Choosing an owner and a management level pulls a
' summed area from GYLXBMX, and entering a standard fills the three money fields from area times
' standard, rounded to two decimals.
Option Explicit On 

Imports System.Data
Imports System.Globalization
Imports DevExpress.XtraEditors

''' <summary>
''' CompensationEntryControl_Load must run before the other handlers, because it points
''' ControlNameXian, ControlNameXiang, ControlNameCun and ControlNameNf at the parent form's own
''' editors. The queries and key descriptions below read those fields.
''' </summary>
Public Class CompensationEntryControl
    Inherits UCInputBase
    ''' <summary>
    ''' Gates the area lookup in OwnerNameComboBox_SelectedValueChanged. FillEditControl sets it
    ''' False when an existing record is loaded, and nothing in this class sets it back to True.
    ''' </summary>
    Dim BlnQSZ As Boolean = True

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling each quote, so a'b becomes
    ''' a''b. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Formats a number for SQL with the invariant culture, so the decimal separator is '.'
    ''' whatever the machine's culture; 1.5 becomes "1.5". String input is parsed with the current
    ''' culture, and an empty string throws, which each caller's Catch reports.
    ''' </summary>
    Private Function SqlNumber(ByVal value As Object) As String
        Return Convert.ToDecimal(value).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Clears the owner name, the area and the three amounts after a save. The compensation
    ''' standard and management level keep their values, so they carry over to the next entry.
    ''' </summary>
    Private Sub TextToNull()
        Me.OwnerNameComboBox.EditValue = ""
        Me.HouseholdAreaEdit.EditValue = ""
        Me.BudgetAmountEdit.EditValue = ""
        Me.AllocatedAmountEdit.EditValue = ""
        Me.PaidAmountEdit.EditValue = ""
    End Sub
    ''' <summary>
    ''' Rebuilds ListBoxID with one "name(id)" entry per NHBCZJ row for the parent form's selected
    ''' village and year. FillEditControl parses this same format and AddListToListBox appends it.
    ''' The method does nothing on the change form or before a village is chosen.
    ''' </summary>
    Public Sub FillListBox()
        Try
            If Me.Tag = "update" Then Exit Sub
            If CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = "" Then Exit Sub

            Dim i As Int32
            Dim ds As New DataSet
            Dim dbc As New dbClass
            Dim sqlstring As String
            ds = Nothing
            sqlstring = ""

            ' The name and id are concatenated inside the query, so each item text arrives
            ' ready-made; owner a with id 7 is listed as "a(7)".
            sqlstring = "select nhxm + '('+ Cstr(nhid)+')' from NHBCZJ where cun='" & SqlText(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "' and nf=" & SqlNumber(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue) & ""

            ds = dbc.getds(sqlstring)
            ' The list is cleared only after the query returns, so a failed query leaves the old
            ' items in place.
            ListBoxID.Items.Clear()

            If ds.Tables(0).Rows.Count > 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Null results are skipped rather than added as empty items.
                    If Not ds.Tables(0).Rows(i).IsNull(0) Then
                        ListBoxID.Items.Add(ds.Tables(0).Rows(i).Item(0))
                    End If
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Rounds to two decimals through the number's string form. It finds the '.', keeps two digits
    ''' after it, and adds 0.01 when the third digit is 5 or more; later digits are ignored. For
    ''' 2.469 the point is at i = 2 and the third decimal '9' is at i + 3 = 5, so the result is 2.46
    ''' + 0.01 = 2.47. For 3.14159 the third decimal is '1', giving 3.14.
    ''' </summary>
    Private Function MakeTwo(ByVal value As Double)
        Try
            Dim i As Int32
            If value <> 0 Then
                ' When there is no '.', as for 12, the loop ends with i one past the length, so
                ' the next test returns the value unchanged. The string comes from current-culture
                ' formatting, so a culture that uses a comma separator also takes that path.
                For i = 1 To Len(CStr(value))
                    If Mid(value, i, 1) = "." Then
                        Exit For
                    End If
                Next i
                ' A value with one or two decimals, such as 43.2, needs no rounding and is
                ' returned as it is.
                If Len(CStr(value)) <= i + 2 Then MakeTwo = value : Exit Function
                ' Mid converts the Double to its string first, so position i + 3 is the third
                ' digit after the point.
                If CInt(Mid(value, i + 3, 1)) < 5 Then
                    value = CDbl(Mid(value, 1, i + 2))
                Else : value = CDbl(Mid(value, 1, i + 2)) + 0.01
                End If
                MakeTwo = value
                Exit Function
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' 填充ListBox所选一项
    ''' </summary>
    Public Overrides Sub FillEditControl(ByVal sID As String)
        ' Loads the list entry sID into the editor. It locks the list, the management level and
        ' the region and year editors, enables delete, and relabels Save with tag "updata" so
        ' SaveData takes its modify branch. The record is fetched through the parent form's
        ' CreateSQLBuilderBycontrols in select mode, keyed by owner name, id and year.
        Try
            ListBoxID.Enabled = False
            ' With BlnQSZ off, later owner selections no longer fetch the area in
            ' OwnerNameComboBox_SelectedValueChanged.
            BlnQSZ = False
            ManagementLevelLookup.Enabled = False
            Me.btnDelete.Enabled = True
            Me.HouseholdAreaEdit.EditValue = ""
            Me.btnSave.Text = "修改"
            Me.btnSave.Tag = "updata"
            ControlNameXian.Enabled = False
            ControlNameXiang.Enabled = False
            ControlNameCun.Enabled = False
            ControlNameNf.Enabled = False
            Dim strSql As String
            strSql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"

            Dim FieldsRuleInfo As String
            Dim TableInfoStruct(0) As tTableInfo

            FieldsRuleInfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)

            TableInfoStruct(0).TableName = "NHBCZJ"

            ' Each KeyFieldNames entry pairs by index with a KeyControlValues entry. NHBCZJ_nf is
            ' the name CompensationEntryControl_Load gives to the borrowed year editor.
            ReDim TableInfoStruct(0).KeyFieldNames(2)
            TableInfoStruct(0).KeyFieldNames(0) = "NHXM"
            TableInfoStruct(0).KeyFieldNames(1) = "nhid"
            TableInfoStruct(0).KeyFieldNames(2) = "nf"

            ReDim TableInfoStruct(0).KeyControlValues(2)
            TableInfoStruct(0).KeyControlValues(0) = "NHBCZJ_NHXM"
            TableInfoStruct(0).KeyControlValues(1) = "NHBCZJ_nhid"
            TableInfoStruct(0).KeyControlValues(2) = "NHBCZJ_nf"
            Dim i As Integer
            ' This splits a list entry of the form "name(id)" at its last "(". For "abc(12)", i =
            ' 4, so the name is Substring(0, 3) = "abc" and the id is Substring(4, 7 - 4 - 1) =
            ' "12", dropping the closing ")".
            For i = Len(sID) To 1 Step -1
                If Mid(sID, i, 1) = "(" Then Exit For
            Next
            Me.OwnerNameComboBox.Text = sID.Substring(0, i - 1)
            Me.OwnerIdLabel.Text = sID.Substring(i, Len(sID) - i - 1)
            ' The year is set from GetConfigYear before the select, so the nf key is read from
            ' that value.
            ControlNameNf.EditValue = GetConfigYear()
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(FieldsRuleInfo, TableInfoStruct, enumBuildType.enumSelect)
            ' ControlNameXian.Tag keeps the owner name as it stands after the select. SaveData
            ' compares the edited name against it to detect a rename.
            ControlNameXian.Tag = OwnerNameComboBox.EditValue

            ' Making the combo read-only makes OwnerNameComboBox_GotFocus return at once, so the
            ' name list is not cleared and reloaded while this record is shown.
            Me.OwnerNameComboBox.Properties.ReadOnly = True
            ListBoxID.Enabled = True
        Catch err As Exception
            MsgBox(err.ToString)
        End Try
    End Sub

    Public Overrides Sub FillSelectList()
        FillListBox()
    End Sub

    ''' <summary>
    ''' Fills the page dropdowns from the NHBCZJ code dictionary, then wires the control to its
    ''' parent form. On the change form it borrows the region and year editors, loads the record
    ''' named by iID and iNF keyed on id and year, and locks everything except the data fields. On
    ''' the input form it borrows that form's editors and leaves region selection enabled, with the
    ''' year fixed.
    ''' </summary>
    Private Sub CompensationEntryControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim Tns() As String = {"NHBCZJ"}
        Dim ds As New DataSet
        ds = gDataOperator.GetCodeDict(Tns)

        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(ds)

        ' A Tag of "update" means the host is FormGYLChangeMain; any other Tag means
        ' FormGYLInputMain, and the casts below depend on that.
        If Me.Tag = "update" Then

            CType(Me.ParentForm, FormGYLChangeMain).Label6.Visible = True
            CType(Me.ParentForm, FormGYLChangeMain).Label7.Visible = True
            Me.SimpleButton1.Visible = False

            ' Reassigning these fields makes the rest of the class read and write the parent
            ' form's editors. The new Name values match the KeyControlValues entries passed to
            ' CreateSQLBuilderBycontrols.
            ControlNameXian = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ControlNameXian.Name = "NHBCZJ_DWMC"
            ControlNameXiang = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG
            ControlNameXiang.Name = "NHBCZJ_xiang"
            ControlNameCun = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN
            ControlNameCun.Name = "NHBCZJ_cun"
            ControlNameNf = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "NHBCZJ_nf"

            ControlNameXian.Enabled = False
            ControlNameXiang.Enabled = False
            ControlNameCun.Enabled = False
            ControlNameNf.Enabled = False
            ' On the change form the add button closes the form, matching AddData.
            Me.btnAdd.Text = "关闭"
            Me.btnDelete.Visible = False

            Dim strSql As String
            strSql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"

            Dim FieldsRuleInfo As String
            Dim TableInfoStruct(0) As tTableInfo

            FieldsRuleInfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)

            TableInfoStruct(0).TableName = "NHBCZJ"

            ReDim TableInfoStruct(0).KeyFieldNames(1)
            TableInfoStruct(0).KeyFieldNames(0) = "NHID"
            TableInfoStruct(0).KeyFieldNames(1) = "NF"

            ReDim TableInfoStruct(0).KeyControlValues(1)
            TableInfoStruct(0).KeyControlValues(0) = "NHBCZJ_nhid"
            TableInfoStruct(0).KeyControlValues(1) = "NHBCZJ_nf"


            ' The id label and year are set before the select, so the key controls hold iID and
            ' iNF.
            OwnerIdLabel.Text = iID
            ControlNameNf.EditValue = iNF
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(FieldsRuleInfo, TableInfoStruct, enumBuildType.enumSelect)
            ControlNameXian.Enabled = False
            ControlNameXiang.Enabled = False
            ControlNameCun.Enabled = False
            ControlNameNf.Enabled = False
            Me.ManagementLevelLookup.Enabled = False

            ' The loaded owner name is kept in the change form's GYLXBMX_DWMC.Tag, which SaveData
            ' compares with the edited name to detect a rename.
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag = Me.OwnerNameComboBox.EditValue
            Me.OwnerNameComboBox.Properties.ReadOnly = True

        Else
            Me.ManagementLevelLookup.Enabled = True
            CType(Me.ParentForm, FormGYLInputMain).Label6.Visible = True
            CType(Me.ParentForm, FormGYLInputMain).Label7.Visible = True
            Me.SimpleButton1.Visible = False
            ' Here county, township and village stay selectable while the year stays disabled.
            ' FillListBox and the owner list both depend on the village chosen here.
            ControlNameXian = CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "NHBCZJ_DWMC"
            ControlNameXiang = CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp
            ControlNameXiang.Name = "NHBCZJ_xiang"
            ControlNameCun = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp
            ControlNameCun.Name = "NHBCZJ_cun"
            ControlNameNf = CType(Me.ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "NHBCZJ_nf"
            ControlNameXian.Enabled = True
            ControlNameXiang.Enabled = True
            ControlNameCun.Enabled = True
            ControlNameNf.Enabled = False
            Me.btnSave.Text = "保存"
            Dim dsfz As New DataSet
            Me.btnDelete.Enabled = False
            Me.Label1.Text = "权属者名称(ID)"
        End If
    End Sub
    ''' <summary>
    ''' Validates and writes the editor along one of three paths. Me.Tag "update" updates the change
    ''' form's record keyed on id and year. btnSave.Tag "updata" updates the input form's loaded
    ''' record keyed on id alone. Otherwise a new row is inserted. Each path stops at the first
    ''' failed check with a message and focus on that field, and any exception, such as a
    ''' non-numeric amount failing CType, is shown by the Catch.
    ''' </summary>
    Public Overrides Sub SaveData()
        Dim FieldsRuleInfo As String
        Try
            Dim ds As New DataSet
            Dim dbc As New dbClass

            If Me.Tag = "update" Then
                If ManagementLevelLookup.EditValue = "" Then
                    MsgBox("管理级别为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.ManagementLevelLookup.Focus()
                    Exit Sub
                End If

                If OwnerNameComboBox.EditValue = "" Then
                    MsgBox("权属者名称为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.OwnerNameComboBox.Focus()
                    Exit Sub
                End If

                If HouseholdAreaEdit.EditValue = "" Then
                    MsgBox("分户面积为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.HouseholdAreaEdit.Focus()
                    Exit Sub
                End If


                If Me.CompensationStandardEdit.EditValue = "" Then
                    MsgBox("补偿标准为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.CompensationStandardEdit.Focus()
                    Exit Sub
                End If
                If Me.BudgetAmountEdit.EditValue = "" Then
                    MsgBox("预算金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.BudgetAmountEdit.Focus()
                    Exit Sub
                End If

                If Me.AllocatedAmountEdit.EditValue = "" Then
                    MsgBox("拨付金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.AllocatedAmountEdit.Focus()
                    Exit Sub
                End If

                If Me.PaidAmountEdit.EditValue = "" Then
                    MsgBox("实发金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    Me.PaidAmountEdit.Focus()
                    Exit Sub
                End If
                ' The standard must be strictly positive, while allocated and paid amounts may be
                ' zero: 0 is rejected here but accepted for the amounts.
                If CType(Me.CompensationStandardEdit.EditValue, Double) <= 0 Then
                    MsgBox("补偿标准必须为非负数，且不能为零！", MsgBoxStyle.Information, "提示")
                    Me.CompensationStandardEdit.Focus()
                    Exit Sub
                End If
                If CType(Me.AllocatedAmountEdit.EditValue, Double) < 0 Then
                    MsgBox("拨付金额不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.AllocatedAmountEdit.Focus()
                    Exit Sub
                End If
                If CType(Me.PaidAmountEdit.EditValue, Double) < 0 Then
                    MsgBox("实发金额不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.PaidAmountEdit.Focus()
                    Exit Sub
                End If

                Dim sql As String
                '如果户名不同并且新名称已存在
                If Not CType(ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag = Me.OwnerNameComboBox.EditValue Then
                    ' A rename is cascaded by name within the village. The new name must not yet
                    ' exist in GYLXBMX, and after confirmation the GYLXBMX.QSZMC and NHBCZJ.nhxm
                    ' rows carrying the old name are both changed before the record update runs.
                    sql = "select * from GYLXBMX where QSZMC='" & S2D(OwnerNameComboBox.EditValue) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                    ds = gDataOperator.GetDS(sql)
                    If ds.Tables(0).Rows.Count > 0 Then
                        MsgBox(CType(ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Text & "已存在年份为" & CType(ParentForm, FormGYLChangeMain).GYLXBMX_NF.Text & "年，名称为" & Me.OwnerNameComboBox.EditValue & "的权属者", MsgBoxStyle.Information, "提示")
                        Exit Sub
                    Else

                        If MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                            Exit Sub
                        End If

                        ' The old name comes from the Tag stored at load time, so the WHERE
                        ' clauses match the rows as they were before editing.
                        sql = "update GYLXBMX set QSZMC='" & S2D(OwnerNameComboBox.EditValue) & "' where QSZMC='" & S2D(CType(CType(ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, String)) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                        dbc.exeole(sql)

                        sql = "update NHBCZJ set nhxm='" & S2D(OwnerNameComboBox.EditValue) & "' where nhxm='" & S2D(CType(CType(ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, String)) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                        dbc.exeole(sql)
                    End If

                End If

                sql = ""
                sql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"
                FieldsRuleInfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sql)
                Dim TableInfoStruct(0) As tTableInfo

                TableInfoStruct(0).TableName = "NHBCZJ"
                ReDim TableInfoStruct(0).KeyFieldNames(1)
                TableInfoStruct(0).KeyFieldNames(0) = "NHID"
                TableInfoStruct(0).KeyFieldNames(1) = "NF"
                ReDim TableInfoStruct(0).KeyControlValues(1)
                TableInfoStruct(0).KeyControlValues(0) = "NHBCZJ_nhid"
                TableInfoStruct(0).KeyControlValues(1) = "NHBCZJ_nf"


                ' The update is keyed on NHID and NF through the NHBCZJ_nhid and NHBCZJ_nf
                ' controls.
                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(FieldsRuleInfo, TableInfoStruct, enumBuildType.enumUpdate)
                MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                IFQueryUpdata = True
            Else

                ' btnSave.Tag is set to "updata" only in FillEditControl, so this branch runs for
                ' a record picked from ListBoxID.
                If Me.btnSave.Tag = "updata" Then
                    If ManagementLevelLookup.EditValue = "" Then
                        MsgBox("管理级别为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.ManagementLevelLookup.Focus()
                        Exit Sub
                    End If


                    If OwnerNameComboBox.EditValue = "" Then
                        MsgBox("权属者名称为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.OwnerNameComboBox.Focus()
                        Exit Sub
                    End If


                    If CType(Me.CompensationStandardEdit.EditValue, Double) <= 0 Then
                        MsgBox("补偿标准必须为非负数，且不能为零！", MsgBoxStyle.Information, "提示")
                        Me.CompensationStandardEdit.Focus()
                        Exit Sub
                    End If
                    If CType(Me.AllocatedAmountEdit.EditValue, Double) < 0 Then
                        MsgBox("拨付金额不能为负数！", MsgBoxStyle.Information, "提示")
                        Me.AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If CType(Me.PaidAmountEdit.EditValue, Double) < 0 Then
                        MsgBox("实发金额不能为负数！", MsgBoxStyle.Information, "提示")
                        Me.PaidAmountEdit.Focus()
                        Exit Sub
                    End If

                    Dim sql As String
                    '如果户名不同并且新名称已存在
                    If Not ControlNameXian.Tag = Me.OwnerNameComboBox.EditValue Then
                        ' ControlNameXian.Tag holds the name loaded by FillEditControl. Unlike the
                        ' change-form path, this rename runs without a confirmation prompt.
                        sql = "select * from GYLXBMX where QSZMC='" & S2D(OwnerNameComboBox.EditValue) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                        ds = gDataOperator.GetDS(sql)
                        If ds.Tables(0).Rows.Count > 0 Then
                            MsgBox(CType(ParentForm, FormGYLInputMain).VillageLookUp.Text & "已存在年份为" & CType(ParentForm, FormGYLInputMain).YearTextEdit.Text & "年，名称为" & Me.OwnerNameComboBox.EditValue & "的权属者", MsgBoxStyle.Information, "提示")
                            Exit Sub
                        Else
                            sql = "update GYLXBMX set QSZMC='" & S2D(OwnerNameComboBox.EditValue) & "' where QSZMC='" & S2D(CType(ControlNameXian.Tag, String)) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                            dbc.exeole(sql)

                            sql = "update NHBCZJ set nhxm='" & S2D(OwnerNameComboBox.EditValue) & "' where nhxm='" & S2D(CType(ControlNameXian.Tag, String)) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "'"
                            dbc.exeole(sql)
                        End If

                    End If
                    sql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"
                    FieldsRuleInfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sql)
                    Dim TableInfoStruct(0) As tTableInfo

                    TableInfoStruct(0).TableName = "NHBCZJ"
                    ' The key here is nhid alone, unlike the NHID and NF pair used on the change
                    ' form.
                    ReDim TableInfoStruct(0).KeyFieldNames(0)
                    TableInfoStruct(0).KeyFieldNames(0) = "nhid"
                    ReDim TableInfoStruct(0).KeyControlValues(0)
                    TableInfoStruct(0).KeyControlValues(0) = "NHBCZJ_nhid"
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(FieldsRuleInfo, TableInfoStruct, enumBuildType.enumUpdate)
                    MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                    ' After the update, the name is appended to ListBoxID as a new entry, the
                    ' fields are cleared, and the input form's btnnhbc_Click handler is invoked.
                    AddListToListBox()
                    TextToNull()
                    CType(Me.ParentForm, FormGYLInputMain).btnnhbc_Click(Nothing, Nothing)

                    IFQueryUpdata = True

                Else
                    ' A new record needs county, township and village chosen first, followed by
                    ' the same field checks as the change-form path.
                    If ControlNameXian.EditValue = "" Then
                        MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ControlNameXian.Focus()
                        Exit Sub
                    End If
                    If ControlNameXiang.EditValue = "" Then
                        MsgBox("(乡)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ControlNameXiang.Focus()
                        Exit Sub
                    End If
                    If ControlNameCun.EditValue = "" Then
                        MsgBox("(村)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        ControlNameCun.Focus()
                        Exit Sub
                    End If
                    If ManagementLevelLookup.EditValue = "" Then
                        MsgBox("管理级别为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.ManagementLevelLookup.Focus()
                        Exit Sub
                    End If
                    If OwnerNameComboBox.EditValue = "" Then
                        MsgBox("权属者名称为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.OwnerNameComboBox.Focus()
                        Exit Sub
                    End If


                    If HouseholdAreaEdit.EditValue = "" Then
                        MsgBox("分户面积为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.HouseholdAreaEdit.Focus()
                        Exit Sub
                    End If


                    If Me.CompensationStandardEdit.EditValue = "" Then
                        MsgBox("补偿标准为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.CompensationStandardEdit.Focus()
                        Exit Sub
                    End If
                    If Me.BudgetAmountEdit.EditValue = "" Then
                        MsgBox("预算金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.BudgetAmountEdit.Focus()
                        Exit Sub
                    End If

                    If Me.AllocatedAmountEdit.EditValue = "" Then
                        MsgBox("拨付金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If

                    If Me.PaidAmountEdit.EditValue = "" Then
                        MsgBox("实发金额为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                        Me.PaidAmountEdit.Focus()
                        Exit Sub
                    End If
                    If CType(Me.CompensationStandardEdit.EditValue, Double) <= 0 Then
                        MsgBox("补偿标准必须为非负数，且不能为零！", MsgBoxStyle.Information, "提示")
                        Me.CompensationStandardEdit.Focus()
                        Exit Sub
                    End If
                    If CType(Me.AllocatedAmountEdit.EditValue, Double) < 0 Then
                        MsgBox("拨付金额不能为负数！", MsgBoxStyle.Information, "提示")
                        Me.AllocatedAmountEdit.Focus()
                        Exit Sub
                    End If
                    If CType(Me.PaidAmountEdit.EditValue, Double) < 0 Then
                        MsgBox("实发金额不能为负数！", MsgBoxStyle.Information, "提示")
                        Me.PaidAmountEdit.Focus()
                        Exit Sub
                    End If
                    ' A duplicate is a row with the same village, year, owner name and management
                    ' level, so an owner may hold one record per level.
                    Dim Sql As String = "select * from NHBCZJ where cun='" & SqlText(ControlNameCun.EditValue) & "' and nf=" & SqlNumber(ControlNameNf.EditValue) & " and nhxm='" & S2D(OwnerNameComboBox.EditValue) & "' and gljb='" & SqlText(ManagementLevelLookup.EditValue) & "'"
                    ds = gDataOperator.GetDS(Sql)
                    If ds.Tables(0).Rows.Count > 0 Then
                        Dim cunname As String = ControlNameCun.Text
                        Dim qszname As String = Me.OwnerNameComboBox.EditValue
                        MsgBox(cunname & "中权属者名称为" & qszname & ",管理级别为" & ManagementLevelLookup.Text & "'的信息已存在！", MsgBoxStyle.Information, "提示")
                        Exit Sub
                    End If
                    ' The new id is one above the table-wide maximum, not the maximum per village
                    ' or year. An empty table returns null and gets id 1; a maximum of 41 gives
                    ' 42.
                    Sql = "select max(nhid) from NHBCZJ"
                    Dim ds1 As New DataSet
                    ds1 = dbc.getds(Sql)
                    If ds1.Tables(0).Rows(0).Item(0) Is System.DBNull.Value Then
                        OwnerIdLabel.Text = 1
                    Else
                        OwnerIdLabel.Text = ds1.Tables(0).Rows(0).Item(0) + 1
                    End If

                    Sql = ""
                    Sql = "select * from ts_datadictionary where tablecode in ('NHBCZJ')"
                    FieldsRuleInfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(Sql)
                    Dim TableInfoStruct(0) As tTableInfo
                    TableInfoStruct(0).TableName = "NHBCZJ"
                    ' NHXM and nhid form the key pair for the insert, read from NHBCZJ_NHXM and
                    ' NHBCZJ_nhid.
                    ReDim TableInfoStruct(0).KeyFieldNames(1)
                    TableInfoStruct(0).KeyFieldNames(0) = "NHXM"
                    TableInfoStruct(0).KeyFieldNames(1) = "nhid"
                    ReDim TableInfoStruct(0).KeyControlValues(1)
                    TableInfoStruct(0).KeyControlValues(0) = "NHBCZJ_NHXM"
                    TableInfoStruct(0).KeyControlValues(1) = "NHBCZJ_nhid"
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(FieldsRuleInfo, TableInfoStruct, enumBuildType.enumInsert)
                    MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")
                    ' The new entry is listed as "name(id)" without re-querying, using the id just
                    ' computed.
                    AddListToListBox()
                    TextToNull()
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the current owner and id in the same "name(id)" form that FillListBox produces, so
    ''' FillEditControl can split it again.
    ''' </summary>
    Private Sub AddListToListBox()
        Dim nhstr As String
        nhstr = OwnerNameComboBox.Text + "(" + OwnerIdLabel.Text + ")"
        ListBoxID.Items.Add(nhstr)

    End Sub
    ''' <summary>
    ''' After confirmation, deletes the shown record by village, year and id, then calls AddData to
    ''' close the change form or refresh the input form. The id is read from OwnerIdLabel, so a
    ''' label without a number makes SqlNumber throw, and the Catch reports it.
    ''' </summary>
    Public Overrides Sub DelData()
        Try
            If MsgBox("是否删除此信息？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                Exit Sub
            End If
            Dim sqlstring As String = "delete * from NHBCZJ where cun='" & SqlText(ControlNameCun.EditValue) & "' and nf=" & SqlNumber(ControlNameNf.EditValue) & " and nhid=" & SqlNumber(OwnerIdLabel.Text) & ""
            Dim dbc As New dbClass
            ' AddData runs only when exeole reports success.
            If dbc.exeole(sqlstring) Then
                MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                AddData()
            End If
        Catch err As Exception
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On the change form this closes the parent FormGYLChangeMain. On the input form it re-enables
    ''' the owner combo and invokes the input form's btnnhbc_Click handler.
    ''' </summary>
    Public Overrides Sub AddData()
        If Me.Tag = "update" Then
            CType(Me.ParentForm, FormGYLChangeMain).Close()
        Else
            Me.OwnerNameComboBox.Enabled = True
            CType(Me.ParentForm, FormGYLInputMain).btnnhbc_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Reloads the owner list each time the combo gains focus, unless the combo is read-only
    ''' because a record is loaded. A management level is required first, since the area lookup
    ''' filters by it.
    ''' </summary>
    Private Sub OwnerNameComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles OwnerNameComboBox.GotFocus
        If OwnerNameComboBox.Properties.ReadOnly Then Exit Sub
        If Me.ManagementLevelLookup.EditValue = "" Then
            MsgBox("请先选择管理级别！", MsgBoxStyle.Information, "提示")
            Me.ManagementLevelLookup.Focus()
            Me.OwnerNameComboBox.EditValue = ""
            Exit Sub
        End If
        ' Typing is allowed while editing an existing record, so the owner can be renamed. For a
        ' new entry the text editor is disabled and the name must be picked from the list. The
        ' change form returns here without reloading the list.
        If Me.Tag = "update" Then
            Me.OwnerNameComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Exit Sub
        Else

            If btnSave.Tag = "updata" Then
                Me.OwnerNameComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Else
                Me.OwnerNameComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
            End If
        End If


        ' Clearing the text forces a fresh pick from the rebuilt list.
        Me.OwnerNameComboBox.Text = ""

        Dim ds As New DataSet
        Dim i As Int32
        Try
            Dim sql As String
            If Me.Tag = "update" Then

                sql = "select distinct QSZMC from GYLXBMX where cun='" & SqlText(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue) & "'"
            Else

                sql = "select distinct QSZMC from GYLXBMX where cun='" & SqlText(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue) & "'"
            End If
            Dim dbc As New dbClass
            ds = dbc.getds(sql)
            Me.OwnerNameComboBox.Properties.Items.Clear()
            If ds.Tables(0).Rows.Count > 0 Then

                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Null and empty names are left out of the list.
                    If Not ds.Tables(0).Rows(i).IsNull(0) AndAlso Not CType(ds.Tables(0).Rows(i).Item(0), String) = "" Then
                        Me.OwnerNameComboBox.Properties.Items.Add(ds.Tables(0).Rows(i).Item(0))
                    End If
                Next
            End If

        Catch err As Exception
            MsgBox("权属者数据加载出错:" & err.Message, MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the budget, allocated and paid amounts with the same value, MakeTwo(standard × area).
    ''' For standard 2 and area 1.2345 the product 2.469 becomes 2.47. Both texts are parsed with
    ''' Double.Parse in the current culture.
    ''' </summary>
    Private Sub CompensationStandardEdit_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CompensationStandardEdit.EditValueChanged
        If CompensationStandardEdit.Text <> "" AndAlso HouseholdAreaEdit.Text <> "" Then
            Dim d1 As Double = Double.Parse(CompensationStandardEdit.Text)
            BudgetAmountEdit.Text = MakeTwo(d1 * Double.Parse(HouseholdAreaEdit.Text))
            AllocatedAmountEdit.Text = MakeTwo(d1 * Double.Parse(HouseholdAreaEdit.Text))
            PaidAmountEdit.Text = MakeTwo(d1 * Double.Parse(HouseholdAreaEdit.Text))
        End If
    End Sub

    ''' <summary>
    ''' Sets the area to the summed XBMJ of the owner's GYLXBMX rows in this village whose BHDJ
    ''' equals the management level. SUM over no matching rows yields null; that case is reported as
    ''' the owner having no parcels at that level, and the area is cleared.
    ''' </summary>
    Private Sub OwnerNameComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OwnerNameComboBox.SelectedValueChanged
        Try
            If BlnQSZ Then
                If Me.OwnerNameComboBox.SelectedIndex <> -1 Then
                    Dim sqlstring As String

                    sqlstring = "Select SUM(XBMJ) From GYLXBMX Where QSZMC='" & S2D(Me.OwnerNameComboBox.EditValue.ToString) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "' and BHDJ='" & SqlText(ManagementLevelLookup.EditValue) & "'"
                    Dim ds As DataSet = gDataOperator.GetDS(sqlstring)

                    If ds.Tables(0).Rows.Count > 0 Then
                        If Not ds.Tables(0).Rows(0).IsNull(0) Then
                            Me.HouseholdAreaEdit.Text = ds.Tables(0).Rows(0).Item(0)
                        Else
                            MsgBox("权属者" & OwnerNameComboBox.EditValue & "无管理级别为" & ManagementLevelLookup.Text & "的小班！", MsgBoxStyle.Information, "提示")
                            Me.HouseholdAreaEdit.EditValue = ""
                            Exit Sub
                        End If
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' An empty level clears the owner and all derived fields. Otherwise, if an owner is chosen,
    ''' the derived fields are cleared and the area is re-summed for the new level. A null sum here
    ''' just leaves the area empty, with no message.
    ''' </summary>
    Private Sub ManagementLevelLookup_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManagementLevelLookup.EditValueChanged
        If Me.ManagementLevelLookup.EditValue = "" Then
            Me.OwnerNameComboBox.Text = ""
            Me.HouseholdAreaEdit.EditValue = ""
            Me.CompensationStandardEdit.EditValue = ""
            Me.BudgetAmountEdit.EditValue = ""
            Me.AllocatedAmountEdit.EditValue = ""
            Me.PaidAmountEdit.EditValue = ""
            Exit Sub
        End If
        If Not Me.OwnerNameComboBox.EditValue = "" Then
            Me.HouseholdAreaEdit.EditValue = ""
            Me.CompensationStandardEdit.EditValue = ""
            Me.BudgetAmountEdit.EditValue = ""
            Me.AllocatedAmountEdit.EditValue = ""
            Me.PaidAmountEdit.EditValue = ""
            Dim sqlstring As String
            sqlstring = "Select SUM(XBMJ) From GYLXBMX Where QSZMC='" & S2D(Me.OwnerNameComboBox.EditValue.ToString) & "' and cun='" & SqlText(ControlNameCun.EditValue) & "' and BHDJ='" & SqlText(ManagementLevelLookup.EditValue) & "'"
            Dim ds As DataSet = gDataOperator.GetDS(sqlstring)

            If ds.Tables(0).Rows.Count > 0 Then
                If Not ds.Tables(0).Rows(0).IsNull(0) Then
                    Me.HouseholdAreaEdit.Text = ds.Tables(0).Rows(0).Item(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new owner invalidates the standard and the three amounts, which were computed from the
    ''' previous owner's area.
    ''' </summary>
    Private Sub OwnerNameComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OwnerNameComboBox.SelectedIndexChanged
        Me.CompensationStandardEdit.EditValue = ""
        Me.BudgetAmountEdit.EditValue = ""
        Me.AllocatedAmountEdit.EditValue = ""
        Me.PaidAmountEdit.EditValue = ""
    End Sub

    ''' <summary>
    ''' Pressing Enter in the paid amount field submits through SaveData; Keys.Enter has the same
    ''' code 13 that Asc returns for the Enter character.
    ''' </summary>
    Private Sub PaidAmountEdit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PaidAmountEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SaveData()
        End If
    End Sub
End Class
