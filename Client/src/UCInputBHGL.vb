''' <summary>
''' A user-control page that reads and writes single rows of the BHGLQK table, with the mode chosen
''' by its Tag: "update" edits an existing row, and any other value inserts a new one. Load borrows
''' the unit and year controls from the parent form and renames them so that the parent's
''' control-driven SQL builder maps them onto BHGLQK columns. SaveData validates how the fields pair
''' with each other, then runs that builder with an update or insert key set. After the builder
''' runs, it writes '0' into the ZH and BGYY columns when those fields are empty, and Load turns a
''' stored 0 back into an empty field. The edit-value handlers keep each area field enabled only
''' while its paired field has a value.
''' </summary>
Public Class UCInputBHGL
    Inherits UCInputBase

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

#End Region

    Private Sub TextToNull()

    End Sub

    ''' <summary>
    ''' Runs with a wait cursor and sets up every control before the user can type, so SaveData can
    ''' rely on the renamed shared controls and on the initial enabled state of the area fields.
    ''' </summary>
    Private Sub UCInputBHGL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        SimpleButton1.Visible = False
        btnDelete.Enabled = False
        Dim rDs As DataSet
        Dim aryTableCode() As String = {"BHGLQK"}
        rDs = New DataSet
        ' Loads the code-dictionary entries for BHGLQK and passes them to the parent, which fills
        ' the page's dropdowns before any row values are loaded into them.
        rDs = gDataOperator.GetCodeDict(aryTableCode)
        CType(ParentForm, FormDataEdit).InitPageDropdownList(rDs)

        PanelItemlist.Visible = False

        If Me.Tag = "update" Then       '更新操作
            CType(ParentForm, FormGYLChangeMain).Label6.Visible = False
            CType(ParentForm, FormGYLChangeMain).Label7.Visible = False
            ' The parent's unit and year controls are reused here. Renaming them to BHGLQK_DWMC
            ' and BHGLQK_NF gives them the names that the key lists below refer to, so the builder
            ' reads and writes them as table fields.
            ControlNameXian = CType(ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ControlNameXian.Name = "BHGLQK_DWMC"
            CType(ParentForm, FormGYLChangeMain).GYLXBMX_XIANG.Visible = False
            CType(ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Visible = False
            ControlNameNf = CType(ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "BHGLQK_NF"
            CType(ParentForm, FormGYLChangeMain).Label2.Visible = False
            CType(ParentForm, FormGYLChangeMain).Label3.Visible = False
            ControlNameXian.Enabled = False
            ControlNameNf.Enabled = False
            btnAdd.Text = "关闭"
            btnDelete.Visible = False

            Dim sFilter As String
            Dim aryTableInfo(0) As tTableInfo
            Dim sTemp As String
            sTemp = "select * from ts_datadictionary where tablecode in ('BHGLQK')"
            sFilter = CType(ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sTemp)
            aryTableInfo(0).TableName = "BHGLQK"
            ' Update mode identifies a row by both ID and NF. Each key field is paired by position
            ' with the control whose name holds its value.
            ReDim aryTableInfo(0).KeyFieldNames(1)
            aryTableInfo(0).KeyFieldNames(0) = "ID"
            aryTableInfo(0).KeyFieldNames(1) = "NF"
            ReDim aryTableInfo(0).KeyControlValues(1)
            aryTableInfo(0).KeyControlValues(0) = "BHGLQK_ID"
            aryTableInfo(0).KeyControlValues(1) = "BHGLQK_NF"
            ' The key values iID and iNF must be placed in their controls before the select build
            ' runs, because the builder reads the keys from these controls to find the row it
            ' loads.
            BHGLQK_ID.Text = CStr(iID)
            ControlNameNf.EditValue = iNF
            CType(ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(sFilter, aryTableInfo, enumBuildType.enumSelect)
            ' A stored 0 means nothing was chosen, because SaveData writes '0' when the field is
            ' empty. The stored 0 is shown as an empty field, and its area field is cleared and
            ' locked.
            If BHGLQK_BGYY.EditValue = 0 Then
                BHGLQK_BGYY.EditValue = ""
                BHGLQK_BGMJ.EditValue = ""
                BHGLQK_BGMJ.Enabled = False
            End If
            If BHGLQK_ZH.EditValue = 0 Then
                BHGLQK_ZH.EditValue = ""
                BHGLQK_ZHMJ.Enabled = False
                BHGLQK_ZHMJ.EditValue = ""
            End If
        Else
            ' On a new entry both area fields start disabled. The EditValueChanged handlers enable
            ' each one once its paired field gets a value.
            BHGLQK_ZHMJ.Enabled = False
            BHGLQK_BGMJ.Enabled = False
            CType(ParentForm, FormGYLInputMain).Label6.Visible = False
            CType(ParentForm, FormGYLInputMain).Label7.Visible = False
            ControlNameXian = CType(ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "BHGLQK_DWMC"
            ControlNameNf = CType(ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "BHGLQK_NF"
            ControlNameXian.Enabled = True
            ControlNameNf.Enabled = False
            btnSave.Text = "保存"
        End If
        Me.Cursor = Cursors.Default
    End Sub


    Public Overrides Sub SaveData()

        Try
            If Me.Tag = "update" Then
                ' And evaluates all three comparisons. The entry is rejected only when AJCS and
                ' both area fields are all empty, so any one of them is enough.
                If CType(BHGLQK_AJCS.EditValue = "", Boolean) And CType(BHGLQK_BGMJ.EditValue = "", Boolean) And CType(BHGLQK_ZHMJ.EditValue = "", Boolean) Then
                    MsgBox("请输入数据！", MsgBoxStyle.Information, "提示")
                    Exit Sub
                End If
                ' Pairing rule: a value in ZH requires its area (ZHMJ). In the same way, a value
                ' in BGYY requires BGMJ.
                If BHGLQK_ZH.EditValue <> "" Then
                    If BHGLQK_ZHMJ.EditValue = "" Then
                        MsgBox("请输入灾害面积！", MsgBoxStyle.Information, "提示")
                        BHGLQK_ZHMJ.Focus()
                        Exit Sub
                    End If
                End If
                If BHGLQK_BGYY.EditValue <> "" Then
                    If BHGLQK_BGMJ.EditValue = "" Then
                        MsgBox("请输入变更面积！", MsgBoxStyle.Information, "提示")
                        BHGLQK_BGMJ.Focus()
                        Exit Sub
                    End If
                End If
                If BHGLQK_ZHMJ.EditValue <> "" Then

                    ' CDbl rejects zero and negatives, so "0" and "-3" stop here while "2.5"
                    ' passes. Text that is not a number makes CDbl throw, and the Catch below
                    ' shows the exception message.
                    If CDbl(BHGLQK_ZHMJ.EditValue) <= 0 Then
                        MsgBox("(灾害面积)不能为负数,且不能为零！", MsgBoxStyle.Information, "提示")
                        BHGLQK_ZHMJ.Focus()
                        Exit Sub

                    End If

                End If
                If BHGLQK_BGMJ.EditValue <> "" Then
                    If CDbl(BHGLQK_BGMJ.EditValue) <= 0 Then
                        MsgBox("(变更面积)不能为负数,且不能为零！", MsgBoxStyle.Information, "提示")
                        BHGLQK_BGMJ.Focus()
                        Exit Sub

                    End If

                End If

                ' The user must confirm before anything is written. Answering No leaves the row
                ' unchanged.
                If MsgBox("是否要修改数据？！", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Rem 修改数据中
                    Exit Sub
                End If

                Dim aryTableInfo(0) As tTableInfo
                Dim sTemp As String
                sTemp = ""
                sTemp = "select * from ts_datadictionary where tablecode in ('BHGLQK')"
                Dim sFilter As String
                sFilter = CType(ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sTemp)

                aryTableInfo(0).TableName = "BHGLQK"
                ReDim aryTableInfo(0).KeyFieldNames(1)

                aryTableInfo(0).KeyFieldNames(0) = "ID"
                aryTableInfo(0).KeyFieldNames(1) = "NF"

                ReDim aryTableInfo(0).KeyControlValues(1)
                aryTableInfo(0).KeyControlValues(0) = "BHGLQK_ID"
                aryTableInfo(0).KeyControlValues(1) = "BHGLQK_NF"
                ' The update is keyed on ID and NF, which are the same pair used to load the row.
                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(sFilter, aryTableInfo, enumBuildType.enumUpdate)
                Dim Db_BHGLQK As dbClass
                Db_BHGLQK = New dbClass
                ' The builder runs first. These follow-up statements then store '0' for an empty
                ' ZH or BGYY, which is the value Load's zero test turns back into an empty field.
                If BHGLQK_ZH.EditValue = "" Then
                    sTemp = "update bhglqk set zh='0' where id=" & BHGLQK_ID.Text & ""
                    Db_BHGLQK.exeole(sTemp)
                End If
                If BHGLQK_BGYY.EditValue = "" Then
                    sTemp = "update bhglqk set bgyy='0' where id =" & BHGLQK_ID.Text & ""
                    Db_BHGLQK.exeole(sTemp)
                End If
                MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")

            Else
                ' The unit lookup is required only for a new entry. In update mode it is disabled
                ' and already holds the loaded value.
                If ControlNameXian.EditValue = "" Then
                    MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    ControlNameXian.Focus()
                    Exit Sub
                End If
                If BHGLQK_ZHMJ.EditValue <> "" Then

                    If CDbl(BHGLQK_ZHMJ.EditValue) <= 0 Then
                        MsgBox("(灾害面积)不能为负数,且不能为零！", MsgBoxStyle.Information, "提示")
                        BHGLQK_ZHMJ.Focus()
                        Exit Sub

                    End If

                End If
                If BHGLQK_BGMJ.EditValue <> "" Then
                    If CDbl(BHGLQK_BGMJ.EditValue) <= 0 Then
                        MsgBox("(变更面积)不能为负数,且不能为零！", MsgBoxStyle.Information, "提示")
                        BHGLQK_BGMJ.Focus()
                        Exit Sub

                    End If

                End If
                If CType(BHGLQK_AJCS.EditValue = "", Boolean) And CType(BHGLQK_BGMJ.EditValue = "", Boolean) And CType(BHGLQK_ZHMJ.EditValue = "", Boolean) Then
                    MsgBox("请输入数据！", MsgBoxStyle.Information, "提示")
                    Exit Sub
                End If
                If BHGLQK_ZH.EditValue <> "" Then
                    If BHGLQK_ZHMJ.EditValue = "" Then
                        MsgBox("请输入灾害面积！", MsgBoxStyle.Information, "提示")
                        BHGLQK_ZHMJ.Focus()
                        Exit Sub
                    End If
                End If
                If BHGLQK_BGYY.EditValue <> "" Then
                    If BHGLQK_BGMJ.EditValue = "" Then
                        MsgBox("请输入变更面积！", MsgBoxStyle.Information, "提示")
                        BHGLQK_BGMJ.Focus()
                        Exit Sub
                    End If
                End If

                Dim ds As DataSet
                Dim sSqlCmd As String
                ds = New DataSet
                sSqlCmd = "select max(ID) from BHGLQK"
                Dim rDs As DataSet
                rDs = New DataSet
                rDs = gDataOperator.GetDS(sSqlCmd)
                ' The new ID is one more than the current maximum. With an empty table, MAX
                ' returns DBNull and the ID starts at 1. If the maximum is 41, the new row gets
                ' 42.
                If rDs.Tables(0).Rows(0)(0) Is System.DBNull.Value Then
                    BHGLQK_ID.Text = 1
                Else
                    BHGLQK_ID.Text = rDs.Tables(0).Rows(0)(0) + 1
                End If

                sSqlCmd = ""
                sSqlCmd = "select * from ts_datadictionary where tablecode in ('BHGLQK')"
                Dim aryTableInfo(0) As tTableInfo
                Dim sFilter As String
                sFilter = CType(ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sSqlCmd)
                aryTableInfo(0).TableName = "BHGLQK"
                ' An insert needs only ID as its key, and ID comes from the control filled just
                ' above.
                ReDim aryTableInfo(0).KeyFieldNames(0)
                aryTableInfo(0).KeyFieldNames(0) = "ID"
                ReDim aryTableInfo(0).KeyControlValues(0)
                aryTableInfo(0).KeyControlValues(0) = "BHGLQK_ID"
                CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(sFilter, aryTableInfo, enumBuildType.enumInsert)
                Dim Db_BHGLQK As dbClass
                Db_BHGLQK = New dbClass
                ' The zero write runs after the insert, using the ID just assigned, so a new row
                ' follows the same empty-means-'0' rule as an updated one.
                If BHGLQK_ZH.EditValue = "" Then
                    sSqlCmd = "update bhglqk set zh='0' where id=" & BHGLQK_ID.Text & ""
                    Db_BHGLQK.exeole(sSqlCmd)
                End If
                If BHGLQK_BGYY.EditValue = "" Then
                    sSqlCmd = "update bhglqk set bgyy='0' where id =" & BHGLQK_ID.Text & ""
                    Db_BHGLQK.exeole(sSqlCmd)
                End If

                MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")
                TextToNull()
                ' After a successful save, the parent's BHGLQK button handler is run again, in the
                ' same way that AddData does in input mode.
                CType(ParentForm, FormGYLInputMain).BTNBHGLQK_Click(Nothing, Nothing)
            End If
        Catch objException As Exception
            MsgBox(objException.Message)
        End Try
    End Sub

    Public Overrides Sub DelData()

    End Sub

    ''' <summary>
    ''' In update mode the add button has been relabelled to close, so it closes the change form. In
    ''' input mode it runs the parent's BHGLQK button handler.
    ''' </summary>
    Public Overrides Sub AddData()
        If Me.Tag = "update" Then
            CType(ParentForm, FormGYLChangeMain).Close()
        Else
            CType(ParentForm, FormGYLInputMain).BTNBHGLQK_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Clearing ZH also clears and disables its area field. This keeps an area value from remaining
    ''' once its paired value is gone.
    ''' </summary>
    Private Sub BHGLQK_ZH_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BHGLQK_ZH.EditValueChanged
        If BHGLQK_ZH.EditValue = "" Then
            BHGLQK_ZHMJ.EditValue = ""
            BHGLQK_ZHMJ.Enabled = False
        Else
            BHGLQK_ZHMJ.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Does the same for BGYY and its area field BGMJ.
    ''' </summary>
    Private Sub BHGLQK_BGYY_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BHGLQK_BGYY.EditValueChanged
        If BHGLQK_BGYY.EditValue = "" Then
            BHGLQK_BGMJ.EditValue = ""
            BHGLQK_BGMJ.Enabled = False
        Else
            BHGLQK_BGMJ.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in AJCS saves, because Keys.Enter has the same code (13) as the
    ''' carriage-return character the key sends.
    ''' </summary>
    Private Sub BHGLQK_AJCS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BHGLQK_AJCS.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            SaveData()
        End If
    End Sub
End Class
