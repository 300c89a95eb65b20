' Edits rows of the HLYJF table and the comma-separated code list stored for each row in HLYghXBH,
' inside one of two parent forms chosen by Tag. When Tag is "update", the host is
' FormGYLChangeMain and it opens on one row given by iID and iNF. Otherwise the host is
' FormGYLInputMain, where ListBoxID lists the village's rows as "name(id)" and FillEditControl
' loads the chosen one. Load borrows the parent's county, township, village and year controls and
' renames them, so the key arrays in tTableInfo can name them as strings. SaveData inserts or
' updates through CreateSQLBuilderBycontrols, and SaveXBCodeId and GetXBCodeId keep the code list
' in step.
Option Strict Off
Option Explicit On 

Imports System.Data.SqlClient
Imports System.Convert
Imports Client.tTableInfo
Imports Client.enumBuildType
Public Class UCInputHLYjf

    Inherits UCInputBase

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Clears the code list and the six text entries by setting each EditValue to an empty string;
    ''' the management level and the rate box are left as they are.
    ''' </summary>
    Private Sub TextToNull()
        HLYJF_bfje.EditValue = ""
        HLYJFghxbh.EditValue = ""
        HLYJF_hlgz.EditValue = ""
        HLYJF_hlmj.EditValue = ""
        HLYJF_hlyxm.EditValue = ""
        HLYJF_sfgz.EditValue = ""
        HLYJF_zrqh.EditValue = ""
    End Sub


    ''' <summary>
    ''' Lists the rows for the parent's selected village and year; with no village selected it
    ''' returns before the list is cleared, so the old entries stay.
    ''' </summary>
    Public Sub FillListBox()

        Try

            If CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = "" Then Exit Sub
            Dim ds As New DataSet

            Dim db As New dbClass
            Dim selsql As String

            Dim i As Integer


            ' Single quotes in the village value are doubled so they stay inside the SQL literal,
            ' and the year goes through CInt, so a non-numeric year throws and ends in the Catch
            ' below.
            selsql = "select hlyxm,hlyid from HLYJF where cun='" & Replace(Convert.ToString(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue), "'", "''") & "' and nf=" & CInt(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue) & ""
            ds = db.getds(selsql)

            ListBoxID.Items.Clear()

            If ds.Tables(0).Rows.Count > 0 Then

                For i = 0 To ds.Tables(0).Rows.Count - 1


                    ' Each entry is written as "name(id)"; FillEditControl later splits it at the
                    ' last "(" to get both keys back.
                    ListBoxID.Items.Add(Convert.ToString(ds.Tables(0).Rows(i).Item(0)) & "(" & Convert.ToString(ds.Tables(0).Rows(i).Item(1)) & ")")
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rounds half up to two decimals by cutting the decimal text. It finds the dot in CStr(value)
    ''' and, when there are more than two decimals, checks the third one. Example: 12.3456 has its
    ''' dot at 3, the third decimal is "5", so "12.34" + 0.01 gives 12.35; 12.344 gives 12.34. When
    ''' there is no dot, the loop leaves dotPos one past the length, so 25 is returned as it is.
    ''' </summary>
    Private Function MakeTwo(ByVal value As Double)

        Try
            Dim dotPos As Integer

            If value <> 0 Then

                For dotPos = 1 To Len(CStr(value))

                    If Mid(value, dotPos, 1) = "." Then Exit For
                Next
                ' A value with two decimals or fewer, such as 3.1 (length 3, dot at 2), is
                ' returned unchanged.
                If Len(CStr(value)) <= dotPos + 2 Then
                    Return value
                Else
                    If CInt(Mid(value, dotPos + 3, 1)) < 5 Then
                        value = Mid(value, 1, dotPos + 2)
                    Else
                        value = Mid(value, 1, dotPos + 2) + 0.01
                    End If
                    Return value
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString) '出错
        End Try
    End Function

    ''' <summary>
    ''' Loads the record picked from ListBoxID for editing. sID must be an entry built by
    ''' FillListBox. It tags btnSave as "updata", which makes SaveData take its second branch, and
    ''' locks the location and year controls so the keys cannot change while the record is edited.
    ''' </summary>
    Public Overrides Sub FillEditControl(ByVal sID As String)
        Me.Cursor = Cursors.WaitCursor

        ' The list is disabled while the load runs and enabled again at the end, so a second pick
        ' cannot start before this one finishes.
        ListBoxID.Enabled = False
        Me.HLYJF_gljb.Enabled = False

        HLYghXBHIsSee = True
        btnDelete.Enabled = True
        btnSave.Text = "修改"
        btnSave.Tag = "updata"

        '是否可见
        ControlNameXian.Enabled = False
        ControlNameXiang.Enabled = False
        ControlNameCun.Enabled = False
        ControlNameNf.Enabled = False


        Dim i As Integer

        Dim strSQL As String
        strSQL = "select * from ts_datadictionary where tablecode in ('HLYJF')"
        Dim xmllocal As String

        xmllocal = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSQL)

        '2.保存表所含字段的信息列表。  
        '    1).构建表字段的数组。
        Dim tables(0) As tTableInfo
        '    2).给表字段数组赋有效值。
        With tables(0)
            .TableName = "HLYJF"

            '1.更新实体表的主控件 
            '1).定义主键字段数组,长度。
            '2).给主键字段数组赋有效的字段名称。
            '3).定义主键控件数组,长度。
            '4).给主键控件数组赋有效的控件名称。
            '2.更新实体表数据。
            ReDim .KeyFieldNames(2)
            ' The three key control entries pair with KeyFieldNames by index. The year is named by
            ' the literal "HLYJF_nf" because Load renamed the borrowed year control to that name.
            ReDim .KeyControlValues(2)

            .KeyFieldNames(0) = "hlyxm"
            .KeyFieldNames(1) = "hlyid"
            .KeyFieldNames(2) = "nf"

            .KeyControlValues(0) = Me.HLYJF_hlyxm.Name
            .KeyControlValues(1) = Me.HLYJF_hlyid.Name
            .KeyControlValues(2) = "HLYJF_nf"

        End With

        ' sID comes from FillListBox as "name(id)". Example: "abc(17)" has length 7 and its "(" at
        ' 4, so the name is Substring(0, 3) = "abc" and the id is Substring(4, 2) = "17". The
        ' last "(" splits, and the last character is dropped as ")".
        For i = Len(sID) To 1 Step -1
            If Mid(sID, i, 1) = "(" Then
                Exit For
            End If
        Next
        HLYJF_hlyxm.Text = sID.Substring(0, i - 1)
        HLYJF_hlyid.Text = sID.Substring(i, Len(sID) - i - 1)

        '3.更新主控件的值。
        '1).清除控件值。
        '2).定义主控件变量，执行查询，更新主控件。
        '    2).定义主控件变量，执行查询，更新主控件。 
        '        a.更新Tag的值。

        ControlNameNf.EditValue = modBase.GetConfigYear()

        HLYID = CInt(HLYJF_hlyid.Text)
        ' The enumSelect call fills the controls from the HLYJF row that matches the key controls
        ' above.
        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(xmllocal, tables, enumBuildType.enumSelect)

        '管護小班號的更新
        GetXBCodeId(Integer.Parse(HLYJF_hlyid.Text))


        Dim tempstr As String

        Dim db As New dbClass

        ' After loading, the displayed area is written back to the row for this hlyid.
        ' InvariantCulture keeps "." as the decimal mark in the SQL whatever the machine's locale
        ' is.
        If IsNumeric(HLYJF_hlmj.EditValue) Then
            tempstr = "update HLYJF set hlmj=" & CDbl(HLYJF_hlmj.EditValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & " where hlyid=" & CInt(HLYJF_hlyid.Text) & ""

            db.exeole(tempstr)
        End If

        ListBoxID.Enabled = True

        Me.Cursor = Cursors.Default
    End Sub
    Public Overrides Sub FillSelectList()
    End Sub
    ''' <summary>
    ''' Fills the dictionary dropdowns first, then sets up the control for the mode in Tag.
    ''' </summary>
    Private Sub UCInputHLYjf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '加载时执行的函数，填充字典数据到相应的User控件
        Dim strList(0) As String
        strList(0) = "HLYJF"

        Dim ddldataTTable As New DataSet
        ddldataTTable = gDataOperator.GetCodeDict(strList)
        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(ddldataTTable)


        If Me.Tag = "update" Then


            HLYghXBHIsSee = True

            Me.HLYJF_gljb.Enabled = False
            CType(CType(Me.ParentForm, FormGYLChangeMain).Label6, Label).Visible = True
            CType(CType(Me.ParentForm, FormGYLChangeMain).Label7, Label).Visible = True

            SimpleButton1.Visible = False
            ' The parent's controls are taken over and renamed to HLYJF_* names. Key arrays and
            ' DelData refer to them through these fields and names, so the renaming must come
            ' before any query.
            ControlNameXian = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ControlNameXian.Name = "HLYJF_DWMC"
            ControlNameXiang = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG
            ControlNameXiang.Name = "HLYJF_xiang"
            ControlNameCun = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN
            ControlNameCun.Name = "HLYJF_cun"
            ControlNameNf = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "HLYJF_nf"

            btnAdd.Text = "关闭"
            btnDelete.Visible = False

            Dim strSQL As String
            strSQL = "select * from ts_datadictionary where tablecode in ('HLYJF')"
            Dim xmllocal As String

            xmllocal = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSQL)

            '2.保存表所含字段的信息列表。  
            '    1).构建表字段的数组。
            Dim tables(0) As tTableInfo
            '    2).给表字段数组赋有效值。
            With tables(0)
                .TableName = "HLYJF"

                '1.更新实体表的主控件 
                '1).定义主键字段数组,长度。
                '2).给主键字段数组赋有效的字段名称。
                '3).定义主键控件数组,长度。
                '4).给主键控件数组赋有效的控件名称。
                '2.更新实体表数据。
                ReDim .KeyFieldNames(1)
                ReDim .KeyControlValues(1)

                .KeyFieldNames(0) = "hlyid"

                .KeyFieldNames(1) = "NF"


                .KeyControlValues(0) = Me.HLYJF_hlyid.Name

                .KeyControlValues(1) = "HLYJF_nf"

            End With

            HLYJF_hlyid.Text = iID

            '3.更新主控件的值。
            '1).清除控件值。
            '2).定义主控件变量，执行查询，更新主控件。
            '    2).定义主控件变量，执行查询，更新主控件。 
            '        a.更新Tag的值。

            ControlNameNf.EditValue = iNF
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(xmllocal, tables, enumBuildType.enumSelect)


            '管護小班號的更新
            GetXBCodeId(Integer.Parse(HLYJF_hlyid.Text))

            ControlNameXian.Enabled = False
            ControlNameXiang.Enabled = False
            ControlNameCun.Enabled = False
            ControlNameNf.Enabled = False

        Else

            Me.HLYJF_gljb.Enabled = True
            HLYghXBHIsSee = False

            CType(CType(Me.ParentForm, FormGYLInputMain).Label6, Label).Visible = True
            CType(CType(Me.ParentForm, FormGYLInputMain).Label7, Label).Visible = True

            SimpleButton1.Visible = False
            ControlNameXian = CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "HLYJF_DWMC"
            ControlNameXiang = CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp
            ControlNameXiang.Name = "HLYJF_xiang"
            ControlNameCun = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp
            ControlNameCun.Name = "HLYJF_cun"
            ControlNameNf = CType(Me.ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "HLYJF_nf"

            ControlNameXian.Enabled = True
            ControlNameXiang.Enabled = True
            ControlNameCun.Enabled = True
            ControlNameNf.Enabled = False


            btnSave.Text = "保存"
            btnDelete.Enabled = False
            Label1.Text = "护林员姓名(ID)"
            FillListBox()
        End If

    End Sub
    ''' <summary>
    ''' Has three branches, checked in this order. Tag "update" saves the open row in change mode.
    ''' btnSave.Tag "updata" saves a row loaded by FillEditControl. Any other case inserts a new
    ''' row. Each branch validates the entries, writes the code list through SaveXBCodeId, and then
    ''' passes the key arrays to CreateSQLBuilderBycontrols. A validation failure focuses the field
    ''' and returns before anything is written.
    ''' </summary>
    Public Overrides Sub SaveData()
        Try
            Dim strSQL As String
            Dim tablelocal As New DataSet

            If Me.Tag = "update" Then

                If (HLYJF_gljb.EditValue = "") Then
                    MsgBox("(管理级别)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_gljb.Focus()
                    Return
                ElseIf (HLYJF_hlyxm.EditValue = "") Then
                    MsgBox("(护林员姓名)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlyxm.Focus()
                    Return
                ElseIf (HLYJFghxbh.EditValue = "") Then
                    MsgBox("(管护小班号)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJFghxbh.Focus()
                    Return
                ElseIf (HLYJF_hlmj.EditValue = "") Then
                    MsgBox("(护林面积)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlmj.Focus()
                    Return
                ElseIf (HLYJF_hlgz.EditValue = "") Then
                    MsgBox("(护林工资(预算))为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlgz.Focus()
                    Return
                ElseIf (HLYJF_bfje.EditValue = "") Then
                    MsgBox("(拨付金额)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_bfje.Focus()
                    Return
                ElseIf (HLYJF_sfgz.EditValue = "") Then
                    MsgBox("(实发工资)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_sfgz.Focus()
                    Return
                ElseIf CDbl(HLYJF_hlgz.EditValue) < 0 Then
                    MsgBox("(护林工资(预算))不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlgz.Focus()
                    Return
                ElseIf CDbl(HLYJF_bfje.EditValue) < 0 Then
                    MsgBox("(拨付金额)不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_bfje.Focus()
                    Return
                ElseIf CDbl(HLYJF_sfgz.EditValue) < 0 Then
                    MsgBox("(实发工资)不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_sfgz.Focus()
                    Return
                End If

                If MsgBox("是否要修改数据？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                    Return
                End If
                Me.Cursor = Cursors.WaitCursor

                strSQL = ""

                '为SQL语句赋值。
                strSQL = "select * from ts_datadictionary where tablecode in ('HLYJF')"

                Dim xmllocal1 As String


                '执行用于查询的SQL语句。
                xmllocal1 = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSQL)

                Dim tables1(0) As tTableInfo

                With tables1(0)
                    .TableName = "HLYJF"

                    ' The update key here is hlyid plus year, which matches the key Load used to
                    ' open the row in change mode.
                    ReDim .KeyFieldNames(1)
                    ReDim .KeyControlValues(1)

                    .KeyFieldNames(0) = "hlyid"

                    .KeyFieldNames(1) = "NF"


                    .KeyControlValues(0) = Me.HLYJF_hlyid.Name

                    .KeyControlValues(1) = "HLYJF_nf"

                End With

                ' The code list is rewritten before the HLYJF update runs, so it is saved even if
                ' the update that follows fails.
                SaveXBCodeId(Integer.Parse(HLYJF_hlyid.Text))

                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(xmllocal1, tables1, enumBuildType.enumUpdate)
                Me.Cursor = Cursors.Default
                MsgBox("数据修改成功！", vbOKOnly + vbInformation, "提示 ")
                '放在这里,是为了让List马上刷新
                IFQueryUpdata = True
                Exit Sub
            End If

            ' This branch is reached only after FillEditControl, which tags btnSave as "updata".
            ' Unlike the other two branches, it has no empty checks for the area and the three
            ' amounts.
            If Me.btnSave.Tag = "updata" Then

                If (HLYJF_gljb.EditValue = "") Then
                    MsgBox("(管理级别)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_gljb.Focus()
                    Return
                ElseIf (HLYJF_hlyxm.EditValue = "") Then
                    MsgBox("(护林员姓名)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlyxm.Focus()
                    Return
                ElseIf (HLYJFghxbh.EditValue = "") Then
                    MsgBox("(管护小班号)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                    HLYJFghxbh.Focus()
                    Return
                ElseIf CDbl(HLYJF_hlgz.EditValue) < 0 Then
                    MsgBox("(护林工资(预算))不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_hlgz.Focus()
                    Return
                ElseIf CDbl(HLYJF_bfje.EditValue) < 0 Then
                    MsgBox("(拨付金额)不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_bfje.Focus()
                    Return
                ElseIf CDbl(HLYJF_sfgz.EditValue) < 0 Then
                    MsgBox("(实发工资)不能为负数！", vbOKOnly + vbInformation, "提示")
                    HLYJF_sfgz.Focus()
                    Return

                End If
                Me.Cursor = Cursors.WaitCursor

                strSQL = ""

                '为SQL语句赋值。
                strSQL = "select * from ts_datadictionary where tablecode in ('HLYJF')"

                Dim xmllocal1 As String


                '执行用于查询的SQL语句。
                xmllocal1 = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSQL)

                Dim tables1(0) As tTableInfo

                With tables1(0)
                    .TableName = "HLYJF"

                    ' Here the update key is hlyid alone, so every year's HLYJF row with that id
                    ' matches.
                    ReDim .KeyFieldNames(0)
                    ReDim .KeyControlValues(0)

                    .KeyFieldNames(0) = "hlyid"


                    .KeyControlValues(0) = Me.HLYJF_hlyid.Name


                End With

                SaveXBCodeId(Integer.Parse(HLYJF_hlyid.Text))

                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(xmllocal1, tables1, enumBuildType.enumUpdate)
                Me.Cursor = Cursors.Default
                MsgBox("数据修改成功！", vbOKOnly + vbInformation, "提示 ")
                '放在这里,是为了让List马上刷新

                CType(Me.ParentForm, FormGYLInputMain).btnhlyjf_Click(Nothing, Nothing)


                Exit Sub
            End If


            ' Insert path: the county, township and village must all be chosen before a new row is
            ' written.
            If (ControlNameXian.EditValue = "") Then
                MsgBox("(县)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                ControlNameXian.Focus()
                Return
            ElseIf (ControlNameXiang.EditValue = "") Then
                MsgBox("(乡)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                ControlNameXiang.Focus()
                Return
            ElseIf (ControlNameCun.EditValue = "") Then
                MsgBox("(村)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                ControlNameCun.Focus()
                Return
            ElseIf (HLYJF_gljb.EditValue = "") Then
                MsgBox("(管理级别)为必选字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_gljb.Focus()
                Return
            ElseIf (HLYJF_hlyxm.EditValue = "") Then
                MsgBox("(护林员姓名)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_hlyxm.Focus()
                Return
            ElseIf (Me.HLYJFghxbh.EditValue = "") Then
                MsgBox("(管护小班号)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJFghxbh.Focus()
                Return
            ElseIf (HLYJF_hlmj.EditValue = "") Then
                MsgBox("(护林面积)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_hlmj.Focus()
                Return
            ElseIf (HLYJF_hlgz.EditValue = "") Then
                MsgBox("(护林工资(预算))为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_hlgz.Focus()
                Return
            ElseIf (HLYJF_bfje.EditValue = "") Then
                MsgBox("(拨付金额)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_bfje.Focus()
                Return
            ElseIf (HLYJF_sfgz.EditValue = "") Then
                MsgBox("(实发工资)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
                HLYJF_sfgz.Focus()
                Return
            ElseIf CDbl(HLYJF_hlgz.EditValue) < 0 Then
                MsgBox("(护林工资(预算))不能为负数！", vbOKOnly + vbInformation, "提示")
                HLYJF_hlgz.Focus()
                Return
            ElseIf CDbl(HLYJF_bfje.EditValue) < 0 Then
                MsgBox("(拨付金额)不能为负数！", vbOKOnly + vbInformation, "提示")
                HLYJF_bfje.Focus()
                Return
            ElseIf CDbl(HLYJF_sfgz.EditValue) < 0 Then
                MsgBox("(实发工资)不能为负数！", vbOKOnly + vbInformation, "提示")
                HLYJF_sfgz.Focus()
                Return
            End If

            Me.Cursor = Cursors.WaitCursor

            ' A new id is the largest existing hlyid plus one. For example, a maximum of 41 gives
            ' 42. An empty table returns NULL, so the first id is 1.
            strSQL = "select max(hlyid) from HLYJF"


            Dim tempds As New DataSet


            tempds = gDataOperator.GetDS(strSQL)

            '获取自动编号的信息
            If tempds.Tables(0).Rows(0).Item(0) Is System.DBNull.Value Then

                HLYJF_hlyid.Text = 1
            Else
                HLYJF_hlyid.Text = tempds.Tables(0).Rows(0).Item(0) + 1
            End If

            strSQL = ""

            '为SQL语句赋值。
            strSQL = "select * from ts_datadictionary where tablecode in ('HLYJF')"

            '执行用于查询的SQL语句。
            Dim xmllocal2 As String
            xmllocal2 = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSQL)

            Dim tables2(0) As tTableInfo

            With tables2(0)
                .TableName = "HLYJF"

                ' The insert keys are the name and the new id. The year is not a key here; it
                ' comes in with the other mapped controls.
                ReDim .KeyFieldNames(1)
                ReDim .KeyControlValues(1)

                .KeyFieldNames(0) = "hlyxm"
                .KeyFieldNames(1) = "hlyid"

                .KeyControlValues(0) = Me.HLYJF_hlyxm.Name
                .KeyControlValues(1) = Me.HLYJF_hlyid.Name

            End With

            ' The codes are inserted under the new id before the HLYJF row is inserted, so they
            ' need the id computed above.
            SaveXBCodeId(Integer.Parse(HLYJF_hlyid.Text))

            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(xmllocal2, tables2, enumBuildType.enumInsert)
            Me.Cursor = Cursors.Default
            MsgBox("数据保存成功！", vbOKOnly + vbInformation, "提示 ")
            '放在这里,是为了让List马上刷新

            CType(Me.ParentForm, FormGYLInputMain).btnhlyjf_Click(Nothing, Nothing)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the HLYJF row for the village, year, name and id shown in the controls. It then
    ''' deletes that id's code rows for the same year and reloads the page through the parent's
    ''' handler.
    ''' </summary>
    Public Overrides Sub DelData()

        Try
            If MsgBox("是否删除此信息？", vbYesNo, "提示") = vbNo Then Exit Sub

            Dim strdel As String
            Dim strdel2 As String
            ' The village is quote-doubled and the name goes through S2D. The year and the id go
            ' through CInt, so an empty or non-numeric value throws before any delete runs.
            strdel = "delete * from HLYJF where cun='" & Replace(Convert.ToString(ControlNameCun.EditValue), "'", "''") & "' and nf=" & CInt(ControlNameNf.EditValue) & " and hlyxm='" & S2D(HLYJF_hlyxm.EditValue) & "' and hlyid=" & CInt(HLYJF_hlyid.Text) & ""
            Dim db As New dbClass
            db.exeole(strdel)
            strdel2 = "delete * from HLYghXBH where hlyid=" & CInt(HLYJF_hlyid.Text) & " AND nf=" & CInt(ControlNameNf.EditValue) & ""
            db.exeole(strdel2)
            CType(Me.ParentForm, FormGYLInputMain).btnhlyjf_Click(Nothing, Nothing)
            MsgBox("删除成功！", vbOKOnly + vbInformation, "提示")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' In change mode this button reads "关闭" and closes the host form; in input mode it resets the
    ''' flag and reloads the page for a new entry.
    ''' </summary>
    Public Overrides Sub AddData()
        If Me.Tag = "update" Then

            CType(Me.ParentForm, FormGYLChangeMain).Close()
        Else
            HLYghXBHIsSee = False
            CType(Me.ParentForm, FormGYLInputMain).btnhlyjf_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Writes the code list in HLYghXBH for one hlyid, one row for each comma-separated entry, with
    ''' the year taken from ControlNameNf. In either update mode it first deletes all rows for the
    ''' id, with no year filter, so the list is replaced rather than added to.
    ''' </summary>
    Private Sub SaveXBCodeId(ByVal hlyid As Integer)
        Dim str As String
        Dim strSQL As String
        Dim xbStr As String = Me.HLYJFghxbh.Text.Trim
        Dim db As New dbClass
        Dim i As Integer
        If (Me.Tag = "update") Or (btnSave.Tag = "updata") Then

            strSQL = "delete * from HLYghXBH where hlyid=" & hlyid & ""

            db.exeole(strSQL)

        End If

        ' The text is split on commas and each part is trimmed. For example, "A01, A02" gives two
        ' inserts, "A01" and "A02". An empty text still gives one part, an empty string, but every
        ' SaveData branch rejects an empty code list before calling this.
        For i = 0 To xbStr.Split(",").Length - 1

            str = xbStr.Split(",").GetValue(i).Trim


            strSQL = "Insert Into HLYghXBH(hlyid,ghxbh,nf) values(" & hlyid & ",'" & Replace(str, "'", "''") & "'," & Integer.Parse(ControlNameNf.Text) & ")"


            ' The loop stops at the first insert for which exeole returns false. Rows inserted
            ' before it stay, and rows after it are not written.
            If Not db.exeole(strSQL) Then
                MsgBox("插入出现错误！", vbOKOnly + vbInformation, "提示")

                Exit For

            End If
        Next
    End Sub

    ''' <summary>
    ''' Pressing Enter in the last amount field (character code 13, the value of Keys.Enter) saves
    ''' the form as if Save had been pressed.
    ''' </summary>
    Private Sub HLYJF_sfgz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles HLYJF_sfgz.KeyPress

        If Asc(e.KeyChar) = Keys.Enter Then
            SaveData()
        End If

    End Sub

    ''' <summary>
    ''' Opens the plot chooser. It needs a management level, which is passed to the chooser in its
    ''' Tag. ShowMe gets the current codes and the year, and its return value picks the case below.
    ''' </summary>
    Private Sub choose_xiaoban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles choose_xiaoban.Click
        If Me.HLYJF_gljb.EditValue = "" Then
            MsgBox("请先选择管理级别！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
            Me.HLYJF_gljb.Focus()
        Else
            Me.Cursor = Cursors.WaitCursor

            Dim tmp As New xiaoban_ChooseWin
            tmp.Tag = Me.HLYJF_gljb.EditValue
            Dim xbString As String = tmp.ShowMe(HLYJFghxbh.Text, ControlNameNf.Text)
            ' "0" clears the codes and the area, and "Cancle" leaves both unchanged. Any other
            ' value is "codes,area", split at the last comma: "A01,A02,35.5" gives the codes
            ' "A01,A02" and the area "35.5".
            If xbString = "0" Then
                HLYJFghxbh.Text = ""
                HLYJF_hlmj.Text = ""
            ElseIf xbString = "Cancle" Then

            Else
                Dim commaPos As Double = InStrRev(xbString, ",")
                HLYJFghxbh.Text = Strings.Left(xbString, commaPos - 1)
                HLYJF_hlmj.Text = Mid(xbString, commaPos + 1)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Adds up XBMJ over the comma-separated codes and writes the total into the area box; an empty
    ''' input gives "0". Each code must be at least 12 characters long. The first 12 characters are
    ''' matched against cun. From the rest, characters 1 to 3 are matched against LB and the text
    ''' from character 5 on against XB, with character 4 skipped. For example, a rest of "ABC-123"
    ''' gives LB "ABC" and XB "123".
    ''' </summary>
    Private Sub FillMJText(ByVal xbString As String)

        Dim selectString As String
        Dim i As Integer
        Dim cunString, lbString, xbString1, flString As String
        Dim countN As Double = 0
        Dim ds1 As New DataSet

        Me.Cursor = Cursors.WaitCursor

        If Not xbString = "" Then


            For i = 0 To xbString.Split(",").Length - 1

                flString = xbString.Split(",").GetValue(i).Trim
                flString = flString.Substring(12)

                lbString = Mid(flString, 1, 3) '反查出另外两个值，大类，小类，存
                xbString1 = Mid(flString, 5)

                cunString = xbString.Split(",").GetValue(i).Trim.Substring(0, 12)

                selectString = "Select XBMJ From GYLXBMX where cun='" & Replace(cunString, "'", "''") & "' and LB='" & Replace(lbString, "'", "''") & "' and XB='" & Replace(xbString1, "'", "''") & "'"

                Dim db As New dbClass

                ds1 = db.getds(selectString)

                If ds1.Tables(0).Rows.Count > 0 Then
                    ' A code with no matching row, or with a NULL XBMJ, adds nothing to the total.
                    If Not (ds1.Tables(0).Rows(0).IsNull(0)) Then
                        countN += ds1.Tables(0).Rows(0).Item(0)
                    End If
                End If

            Next
        End If


        Me.Cursor = Cursors.Default
        HLYJF_hlmj.Text = countN.ToString

    End Sub

    ''' <summary>
    ''' Rebuilds HLYJFghxbh from the HLYghXBH rows for this id and the year in ControlNameNf, with
    ''' commas between them. This is the format SaveXBCodeId splits. The box is cleared first, so it
    ''' stays empty when the result is Nothing or has no rows.
    ''' </summary>
    Private Sub GetXBCodeId(ByVal hlyid As Integer)
        Dim i As Integer
        Dim str As String
        Dim tempds As New DataSet

        HLYJFghxbh.Text = ""
        str = "Select ghxbh From HLYghXBH Where hlyid= " & hlyid & " and NF=" & CInt(ControlNameNf.Text) & ""
        tempds = gDataOperator.GetDS(str)

        If tempds Is Nothing Then
            Exit Sub
        End If

        For i = 0 To tempds.Tables(0).Rows.Count - 1
            ' The last row is added without a comma, so the joined text has no trailing separator;
            ' rows come in whatever order the query returns.
            If i = tempds.Tables(0).Rows.Count - 1 Then
                Me.HLYJFghxbh.Text += tempds.Tables(0).Rows(i).Item(0)
            Else
                Me.HLYJFghxbh.Text += tempds.Tables(0).Rows(i).Item(0) + ","
            End If
        Next
    End Sub

    ''' <summary>
    ''' Changing the management level clears the codes, the area and the rate, because the codes
    ''' were chosen for the level passed to the chooser.
    ''' </summary>
    Private Sub HLYJF_gljb_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HLYJF_gljb.EditValueChanged
        Me.HLYJFghxbh.EditValue = ""
        Me.HLYJF_hlmj.EditValue = ""
        Me.TextEditBiaoZhun.EditValue = ""
    End Sub

    ''' <summary>
    ''' Once both the area and the rate are filled in, each of the three amounts is set to rate
    ''' times area, rounded by MakeTwo. For example, a rate of 1.5 and an area of 10.333 give
    ''' 15.4995, whose third decimal is 9, so each amount becomes 15.5. Double.Parse reads both
    ''' texts in the current culture.
    ''' </summary>
    Private Sub TextEdit1_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEditBiaoZhun.EditValueChanged
        If HLYJF_hlmj.Text <> "" AndAlso TextEditBiaoZhun.Text <> "" Then
            Dim rate As Double = Double.Parse(TextEditBiaoZhun.Text)
            HLYJF_hlgz.Text = MakeTwo(rate * Double.Parse(HLYJF_hlmj.Text))
            HLYJF_bfje.Text = MakeTwo(rate * Double.Parse(HLYJF_hlmj.Text))
            HLYJF_sfgz.Text = MakeTwo(rate * Double.Parse(HLYJF_hlmj.Text))
        End If
    End Sub
End Class
