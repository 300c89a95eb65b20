''' <summary>
''' Provides the entry and edit panel for FYBZJF rows, which are keyed by township, year, type and
''' management level, inside a parent form whose county, township and year controls it borrows. Load
''' reads Tag to pick a mode. In "update" mode it fills the four key controls and has the parent
''' select the existing record; otherwise it prepares a blank entry. SaveData validates the inputs
''' and then hands a one-table key mapping to the parent's CreateSQLBuilderBycontrols for an update
''' or an insert, and it first offers to overwrite when an insert would duplicate a key. Changing
''' the management level refills the area from a sum over gylxbmx.
''' </summary>
Public Class UCInoputFYBZjf

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "添加数据清空控件"
    ''' <summary>
    ''' Clears type, area and the three amounts after a successful insert. County, township, year
    ''' and management level are kept, so the next record for the same place only needs these
    ''' cleared fields re-entered.
    ''' </summary>
    Private Sub TextToNull()
        AllocatedAmountEdit.EditValue = ""
        TypeLookUp.EditValue = ""
        AreaEdit.EditValue = ""
        ActualAmountEdit.EditValue = ""
        BudgetAmountEdit.EditValue = ""
    End Sub
#End Region

    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal by doubling each quote, so O'Neil
    ''' becomes O''Neil. Nothing becomes an empty string through the concatenation with "".
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(CStr(value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' Has no body; this panel loads its record in the Load handler through the enumSelect call.
    ''' </summary>
    Public Overrides Sub FillEditControl(ByVal sID As String)

    End Sub

    ''' <summary>
    ''' Has no body; the dropdowns are filled from the FYBZJF code dictionary in the Load handler.
    ''' </summary>
    Public Overrides Sub FillSelectList()

    End Sub

    '保存数据
    Public Overrides Sub SaveData()
        ' Any exception, for example CDbl failing on non-numeric text such as 12a, lands in the
        ' Catch at the end and is shown as a message box.
        Try

            Dim i As Integer
            ' Tag selects the mode set up by Load: "update" rewrites an existing row, and any
            ' other value inserts. County, township and type are not checked in this branch
            ' because Load disables those controls in update mode and fills them from the record
            ' key.
            If Tag = "update" Then
                'update 
                If ManagementLevelLookUp.EditValue = "" Then
                    MsgBox("(管理级别)为必选字段，不能为空！", vbInformation, "提示")
                    ManagementLevelLookUp.Focus()
                    Return
                End If
                If AreaEdit.EditValue = "" Then
                    MsgBox("(面积)为必选字段，不能为空！", vbInformation, "提示")
                    AreaEdit.Focus()
                    Return
                End If
                If BudgetAmountEdit.EditValue = "" Then
                    MsgBox("(预算金额)为必选字段，不能为空！", vbInformation, "提示")
                    BudgetAmountEdit.Focus()
                    Return
                End If
                If AllocatedAmountEdit.EditValue = "" Then
                    MsgBox("(拨付金额)为必选字段，不能为空！", vbInformation, "提示")
                    AllocatedAmountEdit.Focus()
                    Return
                End If
                If ActualAmountEdit.EditValue = "" Then
                    MsgBox("(实发金额)为必选字段，不能为空！", vbInformation, "提示")
                    ActualAmountEdit.Focus()
                    Return
                End If
                ' The range checks run only after every required field has passed its empty check.
                ' For example, an area of -3.5 converts to -3.5, fails the check, focuses the
                ' field and returns without saving.
                If CDbl(AreaEdit.EditValue) < 0 Then
                    MsgBox("(面积)不能为负数！", vbInformation, "提示")
                    AreaEdit.Focus()
                    Return
                End If
                If CDbl(BudgetAmountEdit.EditValue) < 0 Then
                    MsgBox("(预算金额)不能为负数！", vbInformation, "提示")
                    BudgetAmountEdit.Focus()
                    Return
                End If
                If CDbl(AllocatedAmountEdit.EditValue) < 0 Then
                    MsgBox("(拨付金额)不能为负数！", vbInformation, "提示")
                    AllocatedAmountEdit.Focus()
                    Return
                End If
                If CDbl(ActualAmountEdit.EditValue) < 0 Then
                    MsgBox("(实发金额)不能为负数！", vbInformation, "提示")
                    ActualAmountEdit.Focus()
                    Return
                End If
                ' Declining the confirmation returns before any database call, so nothing is
                ' written.
                If MsgBox("是否要修改数据？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Return

                Dim Xml As String                               '定义内容参数
                Dim strsql As String = ""                       '定义sql语句字段
                Dim myTbl As tTableInfo()                       '定义表数组
                ' The data dictionary rows for FYBZJF are turned by the parent into an XML
                ' field-rule description, which is passed to the SQL builder together with the key
                ' mapping.
                strsql = "select * from ts_datadictionary where tablecode in ('FYBZJF')" '取得字段默认值
                Xml = DirectCast(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql)

                ReDim myTbl(0)

                Dim ix As Integer = 0                           '定义数组下标
                myTbl(ix).TableName = "FYBZJF"                  '定义修改表名称
                ' KeyFieldNames and KeyControlValues are parallel arrays: entry n pairs a column
                ' with the name of the control holding its value, for example column nf with
                ' control FYBZJF_nf. Load renames the borrowed parent controls to these same
                ' names, so both sides must be changed together.
                ReDim myTbl(ix).KeyFieldNames(3)      '定义记录条件数组
                myTbl(ix).KeyFieldNames(0) = "xiang"                  '定义记录条件
                myTbl(ix).KeyFieldNames(1) = "nf"
                myTbl(ix).KeyFieldNames(2) = "lx"
                myTbl(ix).KeyFieldNames(3) = "gljb"

                ReDim myTbl(ix).KeyControlValues(3)  '定义记录条件数组对应的控件名                       
                myTbl(ix).KeyControlValues(0) = "FYBZJF_xiang"    '定义记录条件对应的控件名()

                myTbl(ix).KeyControlValues(1) = "FYBZJF_nf"
                myTbl(ix).KeyControlValues(2) = "FYBZJF_lx"
                myTbl(ix).KeyControlValues(3) = "FYBZJF_gljb"

                '通过CreateSQLBuilderBycontrols类中，构造出SQL语句写入表中
                DirectCast(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(Xml, myTbl, enumBuildType.enumUpdate)

                ' Reached only if the builder call did not throw.
                MsgBox("数据修改成功！", vbInformation, "提示 ")
            Else
                'Insert
                If ControlNameXian.EditValue = "" Then
                    MsgBox("(县)为必选字段，不能为空！", vbInformation, "提示")
                    ControlNameXian.Focus()
                    Return
                End If
                If ControlNameXiang.EditValue = "" Then
                    MsgBox("(乡)为必选字段，不能为空！", vbInformation, "提示")
                    ControlNameXiang.Focus()
                    Return
                End If
                If ManagementLevelLookUp.EditValue = "" Then
                    MsgBox("(管理级别)为必选字段，不能为空！", vbInformation, "提示")
                    ManagementLevelLookUp.Focus()
                    Return
                End If
                If TypeLookUp.EditValue = "" Then
                    MsgBox("(类型)为必选字段，不能为空！", vbInformation, "提示")
                    TypeLookUp.Focus()
                    Return
                End If
                If AreaEdit.EditValue = "" Then
                    MsgBox("(面积)为必选字段，不能为空！", vbInformation, "提示")
                    AreaEdit.Focus()
                    Return
                End If
                If BudgetAmountEdit.EditValue = "" Then
                    MsgBox("(预算金额)为必选字段，不能为空！", vbInformation, "提示")
                    BudgetAmountEdit.Focus()
                    Return
                End If
                If AllocatedAmountEdit.EditValue = "" Then
                    MsgBox("(拨付金额)为必选字段，不能为空！", vbInformation, "提示")
                    AllocatedAmountEdit.Focus()
                    Return
                End If
                If ActualAmountEdit.EditValue = "" Then
                    MsgBox("(实发金额)为必选字段，不能为空！", vbInformation, "提示")
                    ActualAmountEdit.Focus()
                    Return
                End If
                If CDbl(AreaEdit.EditValue) < 0 Then
                    MsgBox("(面积)不能为负数！", vbInformation, "提示")
                    AreaEdit.Focus()
                    Return
                End If
                If CDbl(BudgetAmountEdit.EditValue) < 0 Then
                    MsgBox("(预算金额)不能为负数！", vbInformation, "提示")
                    BudgetAmountEdit.Focus()
                    Return
                End If
                If CDbl(AllocatedAmountEdit.EditValue) < 0 Then
                    MsgBox("(拨付金额)不能为负数！", vbInformation, "提示")
                    AllocatedAmountEdit.Focus()
                    Return
                End If
                If CDbl(ActualAmountEdit.EditValue) < 0 Then
                    MsgBox("(实发金额)不能为负数！", vbInformation, "提示")
                    ActualAmountEdit.Focus()
                    Return
                End If

                Dim CX As String
                ' Looks for an existing row with the same four key values. nf is placed without
                ' quotes, so the year must be numeric text. With township A, year 2020, type B and
                ' level C, the query ends in where xiang='A' and nf=2020 and lx='B' and gljb='C'.
                CX = "select * from FYBZJF where xiang='" & SqlText(ControlNameXiang.EditValue) & "' and nf=" & SqlText(ControlNameNf.EditValue) & " and lx='" & SqlText(TypeLookUp.EditValue) & "' and gljb='" & SqlText(ManagementLevelLookUp.EditValue) & "'"
                Dim gtable As DataSet = New DataSet
                gtable = gDataOperator.GetDS(CX)
                ' A match means a plain insert would repeat the key, so the user chooses between
                ' overwriting and cancelling.
                If gtable.Tables(0).Rows.Count > 0 Then
                    If MsgBox(ControlNameXiang.Text & "中，年份为" & ControlNameNf.EditValue & "管理级别为" & ManagementLevelLookUp.Text & "，类型为" & TypeLookUp.Text & "的数据已存在，是否覆盖？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Return
                    ' The old row is deleted before the insert, so afterwards only the new row
                    ' carries these key values.
                    CX = "delete * from FYBZJF where xiang='" & SqlText(ControlNameXiang.EditValue) & "' and nf=" & SqlText(ControlNameNf.EditValue) & " and lx='" & SqlText(TypeLookUp.EditValue) & "' and gljb='" & SqlText(ManagementLevelLookUp.EditValue) & "'"
                    Dim dbcla3 As New dbClass
                    dbcla3.exeole(CX)
                    Dim Xml As String                               '定义内容参数
                    Dim strsql As String = ""                       '定义sql语句字段
                    Dim myTbl As tTableInfo()                       '定义表数组
                    strsql = "select * from ts_datadictionary where tablecode in ('FYBZJF')" '取得字段默认值
                    Xml = DirectCast(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql)

                    ReDim myTbl(0)
                    Dim ix As Integer = 0                           '定义数组下标
                    myTbl(ix).TableName = "FYBZJF"                  '定义修改表名称
                    ReDim myTbl(ix).KeyFieldNames(3)      '定义记录条件数组
                    myTbl(ix).KeyFieldNames(0) = "xiang"                  '定义记录条件
                    myTbl(ix).KeyFieldNames(1) = "nf"
                    myTbl(ix).KeyFieldNames(2) = "lx"
                    myTbl(ix).KeyFieldNames(3) = "gljb"

                    ReDim myTbl(ix).KeyControlValues(3)  '定义记录条件数组对应的控件名                       
                    myTbl(ix).KeyControlValues(0) = "FYBZJF_xiang"    '定义记录条件对应的控件名()
                    myTbl(ix).KeyControlValues(1) = "FYBZJF_nf"
                    myTbl(ix).KeyControlValues(2) = "FYBZJF_lx"
                    myTbl(ix).KeyControlValues(3) = "FYBZJF_gljb"

                    '通过CreateSQLBuilderBycontrols类中，构造出SQL语句插入表中
                    DirectCast(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(Xml, myTbl, enumBuildType.enumInsert)

                    MsgBox("数据覆盖成功！", vbInformation, "提示 ")
                    TextToNull()
                    ' Refreshes through the parent's btnfybz_Click, the same call AddData makes in
                    ' input mode. The parent must be a FormGYLInputMain, otherwise DirectCast
                    ' throws and the Catch reports it.
                    DirectCast(Me.ParentForm, FormGYLInputMain).btnfybz_Click(Nothing, Nothing)
                Else
                    Dim Xml As String                               '定义内容参数
                    Dim strsql As String = ""                       '定义sql语句字段
                    Dim myTbl As tTableInfo()                       '定义表数组
                    strsql = "select * from ts_datadictionary where tablecode in ('FYBZJF')" '取得字段默认值
                    Xml = DirectCast(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql)

                    ReDim myTbl(0)

                    ' i is never assigned in this method, so it is 0, the only slot created by
                    ' ReDim myTbl(0).
                    myTbl(i).TableName = "FYBZJF"                  '定义修改表名称
                    ReDim myTbl(i).KeyFieldNames(3)      '定义记录条件数组
                    myTbl(i).KeyFieldNames(0) = "xiang"                  '定义记录条件
                    myTbl(i).KeyFieldNames(1) = "nf"
                    myTbl(i).KeyFieldNames(2) = "lx"
                    myTbl(i).KeyFieldNames(3) = "gljb"

                    ReDim myTbl(i).KeyControlValues(3)  '定义记录条件数组对应的控件名                       
                    myTbl(i).KeyControlValues(0) = "FYBZJF_xiang"    '定义记录条件对应的控件名()
                    myTbl(i).KeyControlValues(1) = "FYBZJF_nf"
                    myTbl(i).KeyControlValues(2) = "FYBZJF_lx"
                    myTbl(i).KeyControlValues(3) = "FYBZJF_gljb"

                    '通过CreateSQLBuilderBycontrols类中，构造出SQL语句插入表中
                    DirectCast(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(Xml, myTbl, enumBuildType.enumInsert)

                    MsgBox("数据保存成功！", vbInformation, "提示 ")
                    TextToNull()
                    DirectCast(Me.ParentForm, FormGYLInputMain).btnfybz_Click(Nothing, Nothing)
                End If
            End If
        Catch ex As Exception
            ' Only the exception text is shown. Steps that finished before the failure stay done,
            ' such as the delete in the overwrite path.
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Populates the dropdowns from the FYBZJF code dictionary, then sets up the borrowed parent
    ''' controls for the mode given by Tag. The parent form is cast to FormDataEdit and also,
    ''' depending on the mode, to FormGYLChangeMain or FormGYLInputMain, so it must convert to both
    ''' types used in that mode.
    ''' </summary>
    Private Sub UCInoputFYBZjf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As DataSet
        ds = New DataSet
        Dim tables As String() = {"FYBZJF"}
        ds = gDataOperator.GetCodeDict(tables)
        DirectCast(Me.ParentForm, FormDataEdit).InitPageDropdownList(ds)

        PanelItemlist.Visible = False
        ' In update mode the key controls are disabled, so the edited record keeps its key. btnAdd
        ' is relabelled as a close button, and AddData closes the form for it.
        If Tag = "update" Then
            ManagementLevelLookUp.Enabled = False
            Dim TempLabel As Label
            TempLabel = DirectCast(Me.ParentForm, FormGYLChangeMain).Label6
            TempLabel.Visible = True
            Dim TempLabe2 As Label
            TempLabe2 = DirectCast(Me.ParentForm, FormGYLChangeMain).Label7
            TempLabe2.Visible = False
            SimpleButton1.Visible = False
            btnDelete.Visible = False
            ' The parent's county, township and year controls become this panel's key controls and
            ' are renamed to the FYBZJF_ names listed in KeyControlValues, so the names match that
            ' mapping.
            ControlNameXian = DirectCast(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ControlNameXian.Name = "FYBZJF_DWMC"
            ControlNameXiang = DirectCast(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG
            ControlNameXiang.Name = "FYBZJF_xiang"
            DirectCast(Me.ParentForm, FormGYLChangeMain).Label3.Visible = False
            DirectCast(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Visible = False
            ControlNameNf = DirectCast(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "FYBZJF_nf"
            ControlNameXian.Enabled = False
            ControlNameXiang.Enabled = False

            TypeLookUp.Enabled = False
            btnAdd.Text = "关闭"
            Dim Xml As String                               '定义内容参数
            Dim strsql As String = ""                       '定义sql语句字段

            Dim myTbl As tTableInfo()                       '定义表数组

            strsql = "select * from ts_datadictionary where tablecode in ('FYBZJF')" '取得字段默认值


            Xml = DirectCast(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql)

            ReDim myTbl(0)

            Dim ix As Integer = 0                           '定义数组下标
            myTbl(ix).TableName = "FYBZJF"                  '定义修改表名称
            ReDim myTbl(ix).KeyFieldNames(3)      '定义记录条件数组
            myTbl(ix).KeyFieldNames(0) = "xiang"                  '定义记录条件
            myTbl(ix).KeyFieldNames(1) = "nf"
            myTbl(ix).KeyFieldNames(2) = "lx"
            myTbl(ix).KeyFieldNames(3) = "gljb"

            ReDim myTbl(ix).KeyControlValues(3)  '定义记录条件数组对应的控件名                       
            myTbl(ix).KeyControlValues(0) = "FYBZJF_xiang"    '定义记录条件对应的控件名()
            myTbl(ix).KeyControlValues(1) = "FYBZJF_nf"
            myTbl(ix).KeyControlValues(2) = "FYBZJF_lx"
            myTbl(ix).KeyControlValues(3) = "FYBZJF_gljb"

            ' The key controls are filled from iCUN, iNF, iLX and iQSZ before the select call,
            ' because that select is keyed on these four controls. The township control receives
            ' iCUN.
            ControlNameXiang.EditValue = iCUN
            ControlNameNf.EditValue = iNF
            TypeLookUp.EditValue = iLX
            ManagementLevelLookUp.EditValue = iQSZ

            ' Asks the builder for a select on the same key mapping used by SaveData.
            DirectCast(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(Xml, myTbl, enumBuildType.enumSelect)

        Else '打开
            ' In input mode the parent's unit and township lookups stay enabled so the user can
            ' pick them, while btnDelete is disabled and SimpleButton1 is hidden.
            Dim TempLabel As Label
            TempLabel = DirectCast(Me.ParentForm, FormGYLInputMain).Label6
            TempLabel.Visible = True
            Dim TempLabe2 As Label
            TempLabe2 = DirectCast(Me.ParentForm, FormGYLInputMain).Label7
            TempLabe2.Visible = False
            SimpleButton1.Visible = False
            btnDelete.Enabled = False
            ControlNameXian = DirectCast(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "FYBZJF_DWMC"
            ControlNameXiang = DirectCast(Me.ParentForm, FormGYLInputMain).TownshipLookUp
            ControlNameXiang.Name = "FYBZJF_xiang"
            DirectCast(Me.ParentForm, FormGYLInputMain).Label3.Visible = False
            DirectCast(Me.ParentForm, FormGYLInputMain).VillageLookUp.Visible = False
            ControlNameNf = DirectCast(Me.ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "FYBZJF_nf"
            ControlNameXian.Enabled = True
            ControlNameXiang.Enabled = True
            ControlNameNf.Enabled = False
            btnSave.Text = "保存"
        End If
        ' The year stays read-only in both modes; the update branch relies on this line for it.
        ControlNameNf.Enabled = False
    End Sub

    '关闭按钮
    Public Overrides Sub AddData()
        ' In update mode this closes the whole edit form; otherwise it calls the parent's
        ' btnfybz_Click, the same refresh SaveData runs after an insert.
        If Tag = "update" Then
            DirectCast(Me.ParentForm, FormDataEdit).Close()
        Else
            DirectCast(Me.ParentForm, FormGYLInputMain).btnfybz_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ActualAmountEdit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ActualAmountEdit.KeyPress
        ' Pressing Enter in the last amount field saves directly. Keys.Enter is 13, which is the
        ' code of a carriage-return KeyChar.
        If Asc(e.KeyChar) = Keys.Enter Then
            SaveData()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the area as the total xbmj of the gylxbmx rows for the parent's selected township
    ''' whose bhdj equals the new level; rows of 2.5 and 4 give an area of 6.5. No query runs when
    ''' the township is empty or unset. Any exception, including a parent that is not a
    ''' FormGYLInputMain, is swallowed and leaves the area unchanged.
    ''' </summary>
    Private Sub ManagementLevelLookUp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManagementLevelLookUp.EditValueChanged
        Try
            Dim xiang As String = CType(DirectCast(Me.ParentForm, FormGYLInputMain).TownshipLookUp.EditValue, String)
            If xiang <> "" Then
                Dim ds As DataSet
                Dim sql As String = "select sum(xbmj) as mj from gylxbmx where xiang = '" + SqlText(xiang) + "' and bhdj = '" + SqlText(ManagementLevelLookUp.EditValue) + "'"
                Dim dbclass As New dbClass
                ds = dbclass.getds(sql)
                ' A SUM query returns one row even when nothing matches. A null sum clears the
                ' area, so the previous level's value is not kept.
                If ds.Tables(0).Rows.Count <> 0 Then
                    If IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                        AreaEdit.EditValue = ""
                    Else
                        AreaEdit.EditValue = CStr(ds.Tables(0).Rows(0).Item(0))
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
