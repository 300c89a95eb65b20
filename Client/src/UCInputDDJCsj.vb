Imports Client.modBase
Imports Client.modConst

''' <summary>
''' Data-entry panel for DDJCSJ records keyed by number (BIANHAO) and year (NF). Load prepares the
''' list and the parent's lookups. FillEditControl loads a record chosen by number and switches the
''' panel to update mode. SaveData, DelData and AddData write, delete or reload through the parent
''' form. Coordinates are typed into degree, minute and second boxes and stored in the decimal
''' fields DDJCSJ_DJ and DDJCSJ_BW.
''' </summary>
Public Class UCInputDDJCsj
    ''' <summary>
    ''' Number of the record just inserted. It is set only in SaveData's insert branch and is read
    ''' by AddListBox.
    ''' </summary>
    Dim strBH As String

    Private Sub TextToNull()
        ' Clears only these fields. The number, coordinates and the other dropdowns keep their
        ' values for the next entry.
        Me.DDJCSJ_STQWMS.EditValue = ""
        Me.DDJCSJ_SZJG.EditValue = ""
        Me.DDJCSJ_XBMJ.EditValue = ""
        Me.DDJCSJ_YBD.EditValue = ""
        Me.DDJCSJ_YSSZ.EditValue = ""
        Me.DDJCSJ_ZBGD.EditValue = ""
        Me.DDJCSJ_LMQS.EditValue = ""
        Me.DDJCSJ_LQZH.EditValue = ""
        Me.DDJCSJ_LZ.EditValue = ""
        Me.DDJCSJ_LZU.EditValue = ""
        Me.DDJCSJ_MMXJ.EditValue = ""
        Me.DDJCSJ_PD.EditValue = ""
        Me.DDJCSJ_PJSG.EditValue = ""
        Me.DDJCSJ_PJXJ.EditValue = ""
        Me.DDJCSJ_QY.EditValue = ""
    End Sub

    Private Sub FillListBox() ''填充ListBox（如果不是刚刚添加则从数据库中提取数据加入listbox）
        '如果不是刚刚添加，把sql里的所有编号加入到Listbox里去
        Label1.Text = "编号"
        ' Lists only the numbers recorded for the configured year.
        Dim strSql1 As String = "select BIANHAO from DDJCSJ where nf=" & GetConfigYear() & ""
        Dim DTTemp As New DataSet
        ' The year was joined into the SQL without quotes, so NF is matched as a number, as in the
        ' other queries of this class.
        DTTemp = gDataOperator.GetDS(strSql1)
        ' Rows are appended in query order to whatever the list already holds, since the list is
        ' not cleared here. With no rows the list is left as it is.
        If DTTemp.Tables(0).Rows.Count > 0 Then
            Dim i As Integer
            For i = 0 To DTTemp.Tables(0).Rows.Count - 1
                ListBoxID.Items.Add(DTTemp.Tables(0).Rows(i).Item(0))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Must run after SaveData sets strBH. It adds one item without checking whether the number is
    ''' already listed.
    ''' </summary>
    Private Sub AddListBox()
        ListBoxID.Items.Add(strBH)
    End Sub

    ''' <summary>
    ''' Converts degrees, minutes and seconds to decimal degrees. Example: 116, 23, 30 gives minutes
    ''' 23 + 30/60 = 23.5, then 116 + 23.5/60 ≈ 116.391667. CInt throws on an empty or non-numeric
    ''' box, so every coordinate box must hold digits before saving.
    ''' </summary>
    Private Function JWDFromStr2Number(ByVal strDu As String, ByVal strFen As String, ByVal strMiao As String) As Single ''从度、分、秒三数据转化为度格式的数据
        ' CInt turns each box into a whole number and rounds any fraction. "30.6" seconds counts
        ' as 31, and "30.5" counts as 30 because CInt rounds halves to even.
        Dim fFen As Single = (CInt(strMiao) / 60) + CInt(strFen)
        ' The result is a Single. For a whole-second input the error stays well under a second, so
        ' JWDFromNumber2Str gives back the same seconds.
        Return CInt(strDu) + fFen / 60
    End Function

    ''' <summary>
    ''' Inverse of JWDFromStr2Number, returned as "deg,min,sec" for Split. The total seconds are
    ''' rounded by CInt, not truncated. Example: 116.391667 gives 419010 seconds, which is
    ''' "116,23,30".
    ''' </summary>
    Private Function JWDFromNumber2Str(ByVal JWD As Single) As String
        ' The Single is widened to Double before the product, and CInt rounds to the nearest
        ' second. For example, 116.391667 × 3600 ≈ 419010.0 becomes 419010.
        Dim iMiao As Integer = CInt(CDbl(JWD) * 3600)
        ' Int floors the quotient to whole degrees: 419010 / 3600 = 116.39, which gives 116.
        Dim iDu As Integer = CInt(Int(iMiao / 3600))
        ' What remains is the seconds within the degree: 419010 − 116 × 3600 = 1410.
        iMiao = iMiao - iDu * 3600
        Dim strJWD As String = CStr(iDu) + ","
        ' Integer division and Mod split the remainder: 1410 \ 60 = 23 minutes and 1410 Mod 60 =
        ' 30 seconds.
        strJWD = strJWD + CStr(iMiao \ 60) + "," + CStr(iMiao Mod 60)
        Return strJWD
    End Function

    Private Sub FillQWMC()
        ' Finds the stored location name for the current number and year. If no row exists, the
        ' current selection is left unchanged.
        Dim strSQL As String = "select STQWMC from DDJCSJ where BIANHAO='" & Replace(Convert.ToString(Me.DDJCSJ_BIANHAO.EditValue), "'", "''") & "' and NF=" & ControlNameNf.EditValue & ""
        Dim DTTemp As New DataSet
        DTTemp = gDataOperator.GetDS(strSQL)
        If DTTemp.Tables(0).Rows.Count > 0 Then
            Me.DDJCSJ_STQWMC.SelectedItem = DTTemp.Tables(0).Rows(0).Item(0)
        End If
    End Sub


    Private Sub UCInputDDJCsj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The record list and action buttons start disabled.
        ListBoxID.Enabled = False
        ' These casts require the panel to be hosted in a FormGYLInputMain, and any other parent
        ' makes them throw.
        CType(Me.ParentForm, FormGYLInputMain).Label6.Visible = True
        CType(Me.ParentForm, FormGYLInputMain).Label7.Visible = True
        ' Load restores the default cursor as its last step.
        Cursor = Cursors.WaitCursor
        SimpleButton1.Visible = False
        btnDelete.Enabled = False
        btnAdd.Enabled = False
        btnSave.Enabled = False
        ' FillListBox filters by GetConfigYear, not by the year control, so it can run before the
        ' lookups below are taken and renamed.
        FillListBox()
        ' The four parent lookups are kept in ControlNameXian, ControlNameXiang, ControlNameCun
        ' and ControlNameNf. FillQWMC, FillEditControl, SaveData and DelData read them later.
        ControlNameXian = CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
        ' The parent's shared lookups are renamed with the DDJCSJ_ prefix because key controls are
        ' matched by name. The NF key below refers to "DDJCSJ_NF", which exists only after this
        ' rename.
        ControlNameXian.Name = "DDJCSJ_DWMC"
        ControlNameXiang = CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp
        ControlNameXiang.Name = "DDJCSJ_XIANG"
        ControlNameCun = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp
        ControlNameCun.Name = "DDJCSJ_CUN"
        ControlNameNf = CType(Me.ParentForm, FormGYLInputMain).YearTextEdit
        ControlNameNf.Name = "DDJCSJ_NF"
        ' For a new entry the district, township and village can be changed but the year cannot.
        ' FillEditControl locks all four when a record is loaded.
        ControlNameXian.Enabled = True
        ControlNameXiang.Enabled = True
        ControlNameCun.Enabled = True
        ControlNameNf.Enabled = False
        ' The number can be edited only for a new entry. FillEditControl disables it so the key of
        ' a loaded record stays fixed during an update.
        Me.DDJCSJ_BIANHAO.Enabled = True
        ' Only the caption is set here. SaveData chooses the update path from btnSave.Tag, which
        ' FillEditControl sets to "updata".
        Me.btnSave.Text = "保存"

        Dim strTables(0) As String
        strTables(0) = "DDJCSJ"
        Dim dsOutCode As New DataSet
        ' Loads the code dictionaries for table DDJCSJ. InitPageDropdownList fills this page's
        ' lookup editors from them.
        dsOutCode = gDataOperator.GetCodeDict(strTables)

        ' The parent is cast to FormDataEdit here and to FormGYLInputMain above, so it must
        ' satisfy both casts.
        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(dsOutCode)

        Cursor = Cursors.Default
    End Sub

    Private Sub DDJCSJ_STQW_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DDJCSJ_STQW.EditValueChanged
        ' The name list depends on the category, so any earlier choice is cleared before it is
        ' rebuilt. The filter uses the displayed text, not the key value.
        Me.DDJCSJ_STQWMC.Properties.Items.Clear()
        Me.DDJCSJ_STQWMC.EditValue = ""
        Dim strSql1 As String = "select qwmc from STQW where lb='" & Replace(Me.DDJCSJ_STQW.Text, "'", "''") & "'"
        Dim DTTemp As New DataSet
        DTTemp = gDataOperator.GetDS(strSql1)
        ' When no rows match, the name list stays empty.
        For i As Integer = 0 To DTTemp.Tables(0).Rows.Count - 1
            Me.DDJCSJ_STQWMC.Properties.Items.Add(DTTemp.Tables(0).Rows(i).Item(0))
        Next
    End Sub
    ''' <summary>
    ''' Loads the record with number sID for the configured year into the controls and switches the
    ''' panel to update mode. The select builder fills the fields first. Then the location name is
    ''' reselected and the decimal coordinates are split into the degree, minute and second boxes.
    ''' </summary>
    Public Overrides Sub FillEditControl(ByVal sID As String)
        Me.btnDelete.Enabled = True
        Me.btnSave.Text = "修改"
        ' SaveData compares Tag to this exact string to choose the update path.
        Me.btnSave.Tag = "updata"
        ' Location, year and number are locked so that the keys used by the later update match the
        ' loaded row.
        ControlNameXian.Enabled = False
        ControlNameXiang.Enabled = False
        ControlNameCun.Enabled = False
        ControlNameNf.Enabled = False
        Me.DDJCSJ_BIANHAO.Enabled = False

        ' GetFiledsRuleInfoXML turns the data-dictionary rows for DDJCSJ into the field-rule XML
        ' that is passed to the builder together with the key description.
        Dim strSql As String = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
        Dim strFiledsXml As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)
        ' This is a single table entry. KeyControlValues holds control names, not values, and
        ' these names match this page's DDJCSJ_BIANHAO and the renamed DDJCSJ_NF.
        Dim rst(0) As tTableInfo
        rst(0).TableName = "DDJCSJ"
        ' ReDim to index 1 gives two key fields. The select matches on both number and year.
        ReDim rst(0).KeyFieldNames(1)
        rst(0).KeyFieldNames(0) = "BIANHAO"
        rst(0).KeyFieldNames(1) = "NF"
        ReDim rst(0).KeyControlValues(1)
        rst(0).KeyControlValues(0) = "DDJCSJ_BIANHAO"
        rst(0).KeyControlValues(1) = "DDJCSJ_NF"

        ' Both key controls must hold their values before the builder runs, because it reads the
        ' keys from these controls.
        Me.DDJCSJ_BIANHAO.Text = sID
        ' This is the same configured year that FillListBox filters by, so a number picked from
        ' the list is found for that year.
        ControlNameNf.EditValue = GetConfigYear()

        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(strFiledsXml, rst, enumBuildType.enumSelect)

        ' Must run after the select. Loading DDJCSJ_STQW fires EditValueChanged, which clears and
        ' refills the name list; this then reselects the stored name.
        FillQWMC()
        ' The size here does not matter, because Split returns a new three-element array for
        ' "deg,min,sec".
        Dim s(3) As String
        ' DDJCSJ_DJ and DDJCSJ_BW are hidden and hold decimal degrees from the database. They are
        ' split back into the visible degree/minute/second boxes. CSng throws if the loaded text
        ' is empty.
        s = Split(JWDFromNumber2Str(CSng(Me.DDJCSJ_DJ.Text)), ",")
        ' For example, DDJCSJ_DJ holding 116.391667 gives "116", "23" and "30" in these three
        ' boxes.
        TextEditDongDu.Text = s(0)
        TextEditDongFen.Text = s(1)
        TextEditDongMiao.Text = s(2)
        s = Split(JWDFromNumber2Str(CSng(Me.DDJCSJ_BW.Text)), ",")
        TextEditBeiDu.Text = s(0)
        TextEditBeiFen.Text = s(1)
        TextEditBeiMiao.Text = s(2)

    End Sub

    ''' <summary>
    ''' Does nothing on this panel.
    ''' </summary>
    Public Overrides Sub FillSelectList()

    End Sub

    ''' <summary>
    ''' Follows one of three paths. With btnSave.Tag = "updata" it updates the loaded row. Otherwise
    ''' it checks the required fields. If a row with the same number and year exists, it overwrites
    ''' that row after confirmation. If not, it inserts a new row and adds the number to the list.
    ''' </summary>
    Public Overrides Sub SaveData()
        Try
            Dim strSql As String
            ' When Tag is unset or holds anything else, this comparison is False and the new-entry
            ' path runs.
            If Me.btnSave.Tag = "updata" Then '修改数据
                ' Answering No leaves both the controls and the database unchanged.
                Dim iResult As Integer = MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示")
                If iResult = MsgBoxResult.No Then
                    Exit Sub
                End If

                strSql = ""
                strSql = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
                Dim strFiledsXml As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)
                Dim rst(0) As tTableInfo
                rst(0).TableName = "DDJCSJ"
                ReDim rst(0).KeyFieldNames(1)
                rst(0).KeyFieldNames(0) = "BIANHAO"
                rst(0).KeyFieldNames(1) = "NF"
                ReDim rst(0).KeyControlValues(1)
                rst(0).KeyControlValues(0) = "DDJCSJ_BIANHAO"
                rst(0).KeyControlValues(1) = "DDJCSJ_NF"

                ' The hidden decimal fields must be refreshed from the visible boxes before the
                ' builder reads the controls. Otherwise the old coordinates are written.
                Me.DDJCSJ_DJ.Text = JWDFromStr2Number(Me.TextEditDongDu.Text, Me.TextEditDongFen.Text, Me.TextEditDongMiao.Text)
                Me.DDJCSJ_BW.Text = JWDFromStr2Number(Me.TextEditBeiDu.Text, Me.TextEditBeiFen.Text, Me.TextEditBeiMiao.Text)

                ' The update builder is given both key fields, number and year, read from the
                ' locked key controls.
                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(strFiledsXml, rst, enumBuildType.enumUpdate)
                MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")

                ' Re-running the parent's entry handler reloads the panel after an update.
                CType(Me.ParentForm, FormGYLInputMain).BTNDingDianLR_Click(Nothing, Nothing)

            Else   '保存数据
                '进行数据完整性检查
                If ControlNameXian.EditValue = "" Then
                    ' The checks run in this order: district, township, village, then number. The
                    ' first empty one shows its message, takes focus and stops the save. An
                    ' EditValue of Nothing also counts as empty in this comparison.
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
                ' The coordinate boxes are not checked here. An empty or non-numeric box makes
                ' JWDFromStr2Number throw before any builder call, and the Catch at the end shows
                ' the message.
                If DDJCSJ_BIANHAO.EditValue = "" Then
                    MsgBox("(编号)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    DDJCSJ_BIANHAO.Focus()
                    Exit Sub
                End If

                '判断记录是否已经存在----
                strSql = "select * from DDJCSJ where BIANHAO='" & Replace(Convert.ToString(Me.DDJCSJ_BIANHAO.EditValue), "'", "''") & "' and nf=" & ControlNameNf.EditValue & ""
                ' The existence check uses number and year, the same pair that the update paths
                ' pass as keys.
                Dim DTTemp As New DataSet
                DTTemp = gDataOperator.GetDS(strSql)
                If DTTemp.Tables(0).Rows.Count > 0 Then
                    Dim iResult As Integer = MsgBox(ControlNameCun.Text + "中，年份为" + ControlNameNf.Text + "，编号为" & Me.DDJCSJ_BIANHAO.EditValue & "的数据已存在，是否覆盖？", MsgBoxStyle.YesNo, "提示")
                    If iResult = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    strSql = ""
                    strSql = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
                    Dim strFiledsXml As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)
                    Dim rst(0) As tTableInfo
                    rst(0).TableName = "DDJCSJ"
                    ReDim rst(0).KeyFieldNames(1)
                    rst(0).KeyFieldNames(0) = "BIANHAO"
                    rst(0).KeyFieldNames(1) = "NF"
                    ReDim rst(0).KeyControlValues(1)
                    rst(0).KeyControlValues(0) = "DDJCSJ_BIANHAO"
                    rst(0).KeyControlValues(1) = "DDJCSJ_NF"

                    Me.DDJCSJ_DJ.Text = JWDFromStr2Number(Me.TextEditDongDu.Text, Me.TextEditDongFen.Text, Me.TextEditDongMiao.Text)
                    Me.DDJCSJ_BW.Text = JWDFromStr2Number(Me.TextEditBeiDu.Text, Me.TextEditBeiFen.Text, Me.TextEditBeiMiao.Text)

                    ' Overwrite uses the update builder, so the row count for this number does not
                    ' grow.
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(strFiledsXml, rst, enumBuildType.enumUpdate)
                    ' After an overwrite only TextToNull runs. Unlike the insert path below, the
                    ' list is not extended.
                    MsgBox("数据覆盖成功！", MsgBoxStyle.Information, "提示 ")
                    '清空所有文本框
                    TextToNull()
                Else
                    '不存在做添加
                    strSql = ""
                    strSql = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
                    Dim strFiledsXml As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strSql)
                    Dim rst(0) As tTableInfo
                    rst(0).TableName = "DDJCSJ"
                    ' The insert passes a single key field, the number, while both update paths
                    ' pass number and year.
                    ReDim rst(0).KeyFieldNames(0)
                    rst(0).KeyFieldNames(0) = "BIANHAO"
                    ReDim rst(0).KeyControlValues(0)
                    rst(0).KeyControlValues(0) = "DDJCSJ_BIANHAO"

                    Me.DDJCSJ_DJ.Text = JWDFromStr2Number(Me.TextEditDongDu.Text, Me.TextEditDongFen.Text, Me.TextEditDongMiao.Text)
                    Me.DDJCSJ_BW.Text = JWDFromStr2Number(Me.TextEditBeiDu.Text, Me.TextEditBeiFen.Text, Me.TextEditBeiMiao.Text)

                    ' This branch is reached only when the existence check found no row for this
                    ' number and year.
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(strFiledsXml, rst, enumBuildType.enumInsert)
                    MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")
                    ' Captured so AddListBox can append the new number without requerying the
                    ' list.
                    strBH = Me.DDJCSJ_BIANHAO.EditValue
                    '清空所有文本框
                    TextToNull()

                    '更新listbox
                    AddListBox()

                End If
            End If

        Catch ex As Exception
            ' Exceptions from the conversions, the queries or the builder end up here. The steps
            ' after the failing one, such as TextToNull or AddListBox, do not run.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the current record after confirmation. The keys come from DDJCSJ_BIANHAO and the
    ''' year lookup, so it acts on the row that FillEditControl loaded.
    ''' </summary>
    Public Overrides Sub DelData()
        Try
            Dim iResult As Integer = MsgBox("是否删除此信息？", MsgBoxStyle.YesNo, "提示")
            If iResult = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Deletes the row for this number and year only. The panel reloads only when exeole
            ' reports success.
            Dim strSql As String = "delete * from DDJCSJ where BIANHAO='" & Replace(Convert.ToString(Me.DDJCSJ_BIANHAO.EditValue), "'", "''") & "' and nf=" & ControlNameNf.EditValue & ""
            Dim DBbase As New dbClass
            If DBbase.exeole(strSql) Then
                MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
                CType(Me.ParentForm, FormGYLInputMain).BTNDingDianLR_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Overrides Sub AddData()
        ' Starting a new entry reloads the whole panel through the parent's entry handler.
        CType(Me.ParentForm, FormGYLInputMain).BTNDingDianLR_Click(Nothing, Nothing)
    End Sub

    Private Sub DDJCSJ_BIANHAO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_BIANHAO.KeyPress
        ' Enter (character 13) moves focus to the next field, giving a keyboard entry chain
        ' through the form.
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_DJ.Focus()
    End Sub

    Private Sub DDJCSJ_DJ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_DJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_BW.Focus()
    End Sub

    Private Sub DDJCSJ_BW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_BW.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_JDSH.Focus()
    End Sub

    Private Sub DDJCSJ_JDSH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_JDSH.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_DWXZ.Focus()
    End Sub

    ''' <summary>
    ''' Its Handles clause wires it to DDJCSJ_DWXZ, so Enter in DWXZ moves focus to XBMJ. The first
    ''' chain is BIANHAO, DJ, BW, JDSH, DWXZ, XBMJ.
    ''' </summary>
    Private Sub DDJCSJ_XBLX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_DWXZ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_XBMJ.Focus()
    End Sub

    ''' <summary>
    ''' Enter here does nothing, so the first keyboard chain ends at XBMJ.
    ''' </summary>
    Private Sub DDJCSJ_XBMJ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_XBMJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
        End If
    End Sub
    Private Sub DDJCSJ_PX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
        End If
    End Sub

    Private Sub DDJCSJ_PW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_PD.Focus()
    End Sub

    ''' <summary>
    ''' A second chain runs PD, TDQS, LMQS, DL, LZ, LQZH, QY, SZJG, LZU, PJXJ, PJSG, YSSZ, ZBGD and
    ''' then YBD, where Enter does nothing.
    ''' </summary>
    Private Sub DDJCSJ_PD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_PD.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_TDQS.Focus()
    End Sub

    Private Sub DDJCSJ_TDQS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_TDQS.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_LMQS.Focus()
    End Sub

    Private Sub DDJCSJ_LMQS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_LMQS.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_DL.Focus()
    End Sub

    Private Sub DDJCSJ_DL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_DL.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_LZ.Focus()
    End Sub

    Private Sub DDJCSJ_LZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_LZ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_LQZH.Focus()
    End Sub

    Private Sub DDJCSJ_LQZH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_LQZH.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_QY.Focus()
    End Sub

    Private Sub DDJCSJ_QY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_QY.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DDJCSJ_SZJG.Focus()
        End If
    End Sub
    Private Sub DDJCSJ_SZJG_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_SZJG.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DDJCSJ_LZU.Focus()
        End If
    End Sub
    Private Sub DDJCSJ_LZU_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_LZU.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DDJCSJ_PJXJ.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PJXJ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_PJXJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_PJSG.Focus()
    End Sub

    Private Sub DDJCSJ_PJSG_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_PJSG.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_YSSZ.Focus()
    End Sub

    Private Sub DDJCSJ_YSSZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_YSSZ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_ZBGD.Focus()
    End Sub

    Private Sub DDJCSJ_ZBGD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_ZBGD.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_YBD.Focus()
    End Sub

    Private Sub DDJCSJ_YBD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_YBD.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
        End If
    End Sub
    Private Sub DDJCSJ_MMZS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_MMXJ.Focus()
    End Sub

    Private Sub DDJCSJ_MMXJ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_MMXJ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
        End If
    End Sub

    Private Sub DDJCSJ_ZLZS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_GHXS.Focus()
    End Sub

    ''' <summary>
    ''' A third chain runs GHXS, SSFQ, STQW, STQWMC and STQWMS, and Enter in STQWMS saves.
    ''' </summary>
    Private Sub DDJCSJ_GHXS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_GHXS.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DDJCSJ_SSFQ.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_STQW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_STQW.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_STQWMC.Focus()
    End Sub
    Private Sub DDJCSJ_STQWMC_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_STQWMC.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then Me.DDJCSJ_STQWMS.Focus()
    End Sub
    Private Sub DDJCSJ_STQWMS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_STQWMS.KeyPress
        ' Enter in the last field of the chain saves the record.
        If Asc(e.KeyChar) = Keys.Enter Then Me.SaveData()
    End Sub

    ''' <summary>
    ''' SSFQ hands focus to the category dropdown, and changing that dropdown rebuilds the STQWMC
    ''' name list through DDJCSJ_STQW_EditValueChanged.
    ''' </summary>
    Private Sub DDJCSJ_SSFQ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DDJCSJ_SSFQ.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DDJCSJ_STQW.Focus()
        End If
    End Sub
End Class
