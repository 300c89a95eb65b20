' Adds or edits one row of the GGGLZCXM table, depending on whether the control's Tag is "update".
' Load binds the control to its parent form, borrows that form's unit and year editors as
' ControlNameXian and ControlNameNf, and in update mode fills every editor from the row matched by
' iCUN, iNF, iLX, iLB, iXB and iQSZ. Picking an xmlb value reloads the gcdm lookup from XMLB.
' SaveData validates the editors and then writes an insert or an update keyed on DWMC, nf, xmlb,
' gcdm, ywc and gljb. ywc comes from RadioGroupXM, and the index saved in RadioGroupXM.Tag at load
' lets update mode move a row to the other ywc value.
Imports Quanevo.SmartClient.BaseModule
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Drawing
Imports LoginService

''' <summary>
''' Overrides SaveData and AddData of UCInputBase, so the host form's buttons run this control's
''' save and add logic.
''' </summary>
Public Class UCInputGGGLzcxm
    Inherits UCInputBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' literal in the concatenated SQL,
    ''' for example a'b becomes a''b. Prefixing "" makes Nothing come out as an empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace("" & value, "'", "''")
    End Function

    ''' <summary>
    ''' Sets the label and fills ListBoxID with the DW column of every GGGLZCXM row, in the order
    ''' returned and with repeats kept. Any query error is shown in a message box and the list keeps
    ''' whatever was added before the error.
    ''' </summary>
    Private Sub FillListBox()
        Dim i As Integer
        Dim sqlstr As String
        Dim gdsview As DataSet
        Try
            Label1.Text = "单位名称"
            sqlstr = "select DW from GGGLZCXM"
            gdsview = New DataSet
            gdsview = gDataOperator.GetDS(sqlstr)
            For i = 0 To gdsview.Tables(0).Rows.Count - 1
                ListBoxID.Items.Add(gdsview.Tables(0).Rows(i).Item(0))
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks all editable fields and selects radio index 1. If the index actually changes,
    ''' SelectedIndexChanged also blanks and disables sjtz and sjzc.
    ''' </summary>
    Private Sub TextToNull()
        GGGLZCXM_dw.EditValue = ""
        GGGLZCXM_gcdm.EditValue = ""
        GGGLZCXM_ggzb.EditValue = ""
        GGGLZCXM_sjtz.EditValue = ""
        GGGLZCXM_sjzc.EditValue = ""
        GGGLZCXM_sl.EditValue = ""
        GGGLZCXM_xmlb.EditValue = ""
        GGGLZCXM_zjys.EditValue = ""
        RadioGroupXM.SelectedIndex = 1
    End Sub
    Private Sub RadiaoSelect()


    End Sub

    Private Sub UCInputGGGLzcxm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Index 0 is set first, so on a new entry RadioGroupXM.Tag ends up as 0 at the end of
        ' Load.
        RadioGroupXM.SelectedIndex = 0
        SimpleButton1.Visible = False
        Dim gdsview As DataSet
        Dim lcode(0) As String
        lcode(0) = "GGGLZCXM"
        gdsview = New DataSet
        ' Loads the GGGLZCXM code dictionary into the parent's dropdowns. The parent must convert
        ' to FormDataEdit as well as to the mode form used below, or CType throws. Load has no
        ' error handler.
        gdsview = gDataOperator.GetCodeDict(lcode)
        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(gdsview)
        PanelItemlist.Visible = False
        ' Update mode: the parent is expected to be FormGYLChangeMain. Its unit and year editors
        ' are reused, and the editors that form the row key are locked.
        If Me.Tag = "update" Then
            GGGLZCXM_gljb.Enabled = False
            CType(Me.ParentForm, FormGYLChangeMain).Label6.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label7.Visible = False
            ControlNameXian = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC
            ' The borrowed editors are renamed to the GGGLZCXM_ prefix used by this control's own
            ' editors.
            ControlNameXian.Name = "GGGLZCXM_DWMC"
            ControlNameNf = CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF
            ControlNameNf.Name = "GGGLZCXM_NF"
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Visible = False
            ControlNameXian.Enabled = False
            btnAdd.Text = "关闭"
            btnDelete.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label2.Visible = False
            CType(Me.ParentForm, FormGYLChangeMain).Label3.Visible = False
            Dim sqlvec As String
            ' NF goes in unquoted as a number. The text keys pass through SqlText.
            sqlvec = "select * from GGGLZCXM where DWMC='" + SqlText(iCUN) + "' and NF=" + iNF + " and xmlb='" + SqlText(iLX) + "' and gcdm='" + SqlText(iLB) + "' and ywc='" + SqlText(iXB) + "' and gljb='" + SqlText(iQSZ) + "'"
            Dim myDb As New dbClass
            Dim ds As DataSet
            ds = myDb.getds(sqlvec)
            ' Reads only the first matching row. If no row matches, Rows(0) throws and nothing
            ' further in Load runs.
            ControlNameXian.EditValue = ds.Tables(0).Rows(0).Item("DWMC")
            ControlNameNf.EditValue = ds.Tables(0).Rows(0).Item("NF")
            GGGLZCXM_gcdm.EditValue = ds.Tables(0).Rows(0).Item("gcdm")
            GGGLZCXM_xmlb.EditValue = ds.Tables(0).Rows(0).Item("xmlb")
            GGGLZCXM_dw.EditValue = ds.Tables(0).Rows(0).Item("dw")
            GGGLZCXM_ggzb.EditValue = ds.Tables(0).Rows(0).Item("ggzb")
            GGGLZCXM_sl.EditValue = ds.Tables(0).Rows(0).Item("sl")
            GGGLZCXM_zjys.EditValue = ds.Tables(0).Rows(0).Item("zjys")
            GGGLZCXM_sjzc.EditValue = ds.Tables(0).Rows(0).Item("sjzc")
            GGGLZCXM_sjtz.EditValue = ds.Tables(0).Rows(0).Item("sjtz")
            GGGLZCXM_gljb.EditValue = ds.Tables(0).Rows(0).Item("gljb")
            ' A stored ywc of "jh" selects index 1, and any other value selects index 0. Because
            ' the index is already 0 from the start of Load, choosing 1 here raises
            ' SelectedIndexChanged, which blanks and disables the sjtz and sjzc values just
            ' loaded.
            If ds.Tables(0).Rows(0).Item("ywc") = "jh" Then
                RadioGroupXM.SelectedIndex = 1
            Else
                RadioGroupXM.SelectedIndex = 0
            End If
            ' The update statements in SaveData take their WHERE values from the current editors.
            ' Locking gcdm and xmlb, along with gljb, DWMC and nf, keeps that WHERE matching the
            ' row that was loaded.
            GGGLZCXM_gcdm.Enabled = False
            GGGLZCXM_xmlb.Enabled = False
        Else
            ' Insert mode: the parent is expected to be FormGYLInputMain, whose unit lookup and
            ' year editor become the key editors.
            CType(Me.ParentForm, FormGYLInputMain).Label6.Visible = False
            CType(Me.ParentForm, FormGYLInputMain).Label7.Visible = False
            ControlNameXian = CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp
            ControlNameXian.Name = "GGGLZCXM_DWMC"
            ControlNameNf = CType(Me.ParentForm, FormGYLInputMain).YearTextEdit
            ControlNameNf.Name = "GGGLZCXM_nf"
            btnSave.Text = "保存"
            btnDelete.Enabled = False
        End If
        ControlNameNf.Enabled = False
        ' Saves the starting index. SaveData compares it with the current index to detect a change
        ' of ywc.
        RadioGroupXM.Tag = RadioGroupXM.SelectedIndex
    End Sub


    ''' <summary>
    ''' Rebinds the gcdm lookup to the XMLB rows whose XMID equals the chosen xmlb. It shows GCMC
    ''' and stores GCDM as the value.
    ''' </summary>
    Private Sub GGGLZCXM_xmlb_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GGGLZCXM_xmlb.EditValueChanged
        Dim gds As New DataSet
        Dim myCol As Collection
        myCol = New Collection

        myCol.Add(GGGLZCXM_xmlb.EditValue)
        Dim sqlstr As String
        sqlstr = "Select GCMC,GCDM From XMLB where XMID='" & SqlText(GGGLZCXM_xmlb.EditValue) & "'"
        Dim myDb As New dbClass
        gds = myDb.getds(sqlstr)
        GGGLZCXM_gcdm.Properties.DataSource = gds.Tables(0)
        GGGLZCXM_gcdm.Properties.DisplayMember = "GCMC"
        GGGLZCXM_gcdm.Properties.ValueMember = "GCDM"
        ' Clearing first stops columns from piling up each time xmlb changes. GCDM gets width 0,
        ' so only GCMC is visible.
        GGGLZCXM_gcdm.Properties.Columns.Clear()
        Dim columns As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection = GGGLZCXM_gcdm.Properties.Columns
        columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GCMC", "", 300))
        columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GCDM", "", 0))
    End Sub

    Public Overrides Sub SaveData()
        Try
            ' Update path. Only zjys is required here, because the key editors are locked from
            ' load.
            If Me.Tag = "update" Then
                If CStr(GGGLZCXM_zjys.EditValue) = "" Then
                    MsgBox("(资金预算)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_zjys.Focus()
                    Return
                End If
                ' CDbl throws on non-numeric text. The outer Catch then shows the conversion
                ' message and nothing is written.
                If CDbl(GGGLZCXM_zjys.EditValue) < 0 Then
                    MsgBox("(资金预算)不能为负数！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_zjys.Focus()
                    Return
                End If
                ' Because of ElseIf, sjzc is checked only when sjtz is blank. For example, sjtz 5
                ' with sjzc -3 shows no message.
                If CStr(GGGLZCXM_sjtz.EditValue) <> "" Then
                    If CDbl(GGGLZCXM_sjtz.EditValue) < 0 Then
                        MsgBox("(实际投资)不能为负数！", MsgBoxStyle.Information, "提示")
                        GGGLZCXM_sjtz.Focus()
                        Return
                    End If
                ElseIf CStr(GGGLZCXM_sjzc.EditValue) <> "" Then
                    If CDbl(GGGLZCXM_sjzc.EditValue) < 0 Then
                        MsgBox("(实际支出)不能为负数！", MsgBoxStyle.Information, "提示")
                        GGGLZCXM_sjzc.Focus()
                        Return
                    End If
                End If
                ' Blank numeric fields get Text 0, so the unquoted EditValue inserted into the SQL
                ' below has a value. This relies on the editor carrying Text into EditValue.
                If CStr(GGGLZCXM_sl.EditValue) = "" Then GGGLZCXM_sl.Text = 0
                If CStr(GGGLZCXM_sjzc.EditValue) = "" Then GGGLZCXM_sjzc.Text = 0
                If CStr(GGGLZCXM_sjtz.EditValue) = "" Then GGGLZCXM_sjtz.Text = 0
                Dim sqlstr As String
                Dim sqlstrRadio, yinyon, yineyonWZ, yinyonOld As String
                ' Index 0 maps to ywc "wc" and any other index to "jh". yinyon only labels the
                ' duplicate message.
                If RadioGroupXM.SelectedIndex = 0 Then
                    sqlstrRadio = "wc"
                    yinyon = "本年完成项目"
                Else
                    sqlstrRadio = "jh"
                    yinyon = "本年度计划"
                End If
                ' The radio group changed since load, so the row must move from the old ywc
                ' (yineyonWZ) to the new one (sqlstrRadio).
                If RadioGroupXM.Tag <> RadioGroupXM.SelectedIndex Then
                    If RadioGroupXM.Tag = 0 Then
                        yineyonWZ = "wc"
                        yinyonOld = "本年完成项目"
                    Else
                        yineyonWZ = "jh"
                        yinyonOld = "本年度计划"
                    End If
                    Dim ds As DataSet
                    ' Looks for a row that already has the target ywc. If one exists, the move is
                    ' refused and nothing is written.
                    sqlstr = "select * from GGGLZCXM where DWMC='" & SqlText(ControlNameXian.EditValue) & "' and nf=" & ControlNameNf.EditValue & " and xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "' and gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "' and ywc='" & sqlstrRadio & "' and gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "'"
                    ds = New DataSet
                    ds = gDataOperator.GetDS(sqlstr)
                    If ds.Tables(0).Rows.Count > 0 Then
                        MsgBox(ControlNameXian.Text & "中，管理级别为" & GGGLZCXM_gljb.Text & "，项目类别为" & GGGLZCXM_xmlb.Text & "，工程名称为" & GGGLZCXM_gcdm.Text & yinyon & "的数据已存在！", MsgBoxStyle.Information, "提示")
                        Return
                    Else
                        ' Answering No cancels the save.
                        If MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Return
                        ' SET uses the new ywc and WHERE uses the old one. This form also writes
                        ' gljb, which the unchanged-ywc update below leaves out.
                        sqlstr = "update GGGLZCXM set DWMC='" & SqlText(ControlNameXian.EditValue) & "',nf=" & ControlNameNf.EditValue & ",xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "',gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "',ywc='" & sqlstrRadio & "',ggzb='" & SqlText(GGGLZCXM_ggzb.EditValue) & "',sl=" & GGGLZCXM_sl.EditValue & ",dw='" & SqlText(GGGLZCXM_dw.EditValue) & "',zjys=" & GGGLZCXM_zjys.EditValue & ",sjtz=" & GGGLZCXM_sjtz.EditValue & ",sjzc=" & GGGLZCXM_sjzc.EditValue & ",gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "' where DWMC='" & SqlText(ControlNameXian.EditValue) & "' and nf=" & ControlNameNf.EditValue & " and xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "' and gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "' and ywc='" & yineyonWZ & "' and gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "'"
                        Dim myDb As New dbClass
                        myDb.exeole(sqlstr)
                        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                    End If
                Else
                    ' ywc is unchanged, so the same value appears in both SET and WHERE and only
                    ' the data columns effectively change.
                    If MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Return
                    sqlstr = "update GGGLZCXM set DWMC='" & SqlText(ControlNameXian.EditValue) & "',nf=" & ControlNameNf.EditValue & ",xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "',gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "',ywc='" & sqlstrRadio & "',ggzb='" & SqlText(GGGLZCXM_ggzb.EditValue) & "',sl=" & GGGLZCXM_sl.EditValue & ",dw='" & SqlText(GGGLZCXM_dw.EditValue) & "',zjys=" & GGGLZCXM_zjys.EditValue & ",sjtz=" & GGGLZCXM_sjtz.EditValue & ",sjzc=" & GGGLZCXM_sjzc.EditValue & " where DWMC='" & SqlText(ControlNameXian.EditValue) & "' and nf=" & ControlNameNf.EditValue & " and xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "' and gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "' and ywc='" & sqlstrRadio & "' and gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "'"
                    Dim myDb As New dbClass
                    myDb.exeole(sqlstr)
                    MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
                End If
            Else
                ' Insert path: every key field and zjys must be filled before any numeric checks
                ' run.
                If ControlNameXian.EditValue = "" Then
                    MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    ControlNameXian.Focus()
                    Return
                End If
                If GGGLZCXM_xmlb.EditValue = "" Then
                    MsgBox("(项目类别)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_xmlb.Focus()
                    Return
                End If
                If GGGLZCXM_gcdm.EditValue = "" Then
                    MsgBox("(工程名称)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_gcdm.Focus()
                    Return
                End If
                If GGGLZCXM_zjys.EditValue = "" Then
                    MsgBox("(资金预算)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_zjys.Focus()
                    Return
                End If
                If GGGLZCXM_gljb.EditValue = "" Then
                    MsgBox("(管理级别)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_gljb.Focus()
                    Return
                End If
                If CDbl(GGGLZCXM_zjys.EditValue) < 0 Then
                    MsgBox("(资金预算)不能为负数！", MsgBoxStyle.Information, "提示")
                    GGGLZCXM_zjys.Focus()
                    Return
                End If
                If GGGLZCXM_sjtz.EditValue <> "" Then
                    If CDbl(GGGLZCXM_sjtz.EditValue) < 0 Then
                        MsgBox("(实际投资)不能为负数！", MsgBoxStyle.Information, "提示")
                        GGGLZCXM_sjtz.Focus()
                        Return
                    End If
                ElseIf GGGLZCXM_sjzc.EditValue <> "" Then
                    If CDbl(GGGLZCXM_sjzc.EditValue) < 0 Then
                        MsgBox("(实际支出)不能为负数！", MsgBoxStyle.Information, "提示")
                        GGGLZCXM_sjzc.Focus()
                        Return
                    End If
                End If
                If GGGLZCXM_sl.EditValue = "" Then GGGLZCXM_sl.Text = 0
                If GGGLZCXM_sjzc.EditValue = "" Then GGGLZCXM_sjzc.Text = 0
                If GGGLZCXM_sjtz.EditValue = "" Then GGGLZCXM_sjtz.Text = 0
                Dim sqlstr As String
                Dim sqlstrRadio, yinyon As String
                If RadioGroupXM.SelectedIndex = 0 Then
                    sqlstrRadio = "wc"
                    yinyon = "本年完成项目"
                Else
                    sqlstrRadio = "jh"
                    yinyon = "本年度计划"
                End If
                Dim ds As DataSet
                ' A duplicate check on the full key, using the current ywc.
                sqlstr = "select * from GGGLZCXM where DWMC='" & SqlText(ControlNameXian.EditValue) & "' and nf=" & ControlNameNf.EditValue & " and xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "' and gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "' and ywc='" & sqlstrRadio & "' and gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "'"
                ds = New DataSet
                ds = gDataOperator.GetDS(sqlstr)
                Dim i As Integer = ds.Tables(0).Rows.Count
                If ds.Tables(0).Rows.Count > 0 Then
                    ' An existing row is overwritten only if the user answers Yes. No returns
                    ' without writing.
                    If MsgBox(ControlNameXian.Text & "中，管理级别为" & GGGLZCXM_gljb.Text & "，项目类别为" & GGGLZCXM_xmlb.Text & "，工程名称为" & GGGLZCXM_gcdm.Text & yinyon & "的数据已存在，是否覆盖？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Return
                    sqlstr = "update GGGLZCXM set DWMC='" & SqlText(ControlNameXian.EditValue) & "',nf=" & ControlNameNf.EditValue & ",xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "',gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "',ywc='" & sqlstrRadio & "',ggzb='" & SqlText(GGGLZCXM_ggzb.EditValue) & "',sl=" & GGGLZCXM_sl.EditValue & ",dw='" & SqlText(GGGLZCXM_dw.EditValue) & "',zjys=" & GGGLZCXM_zjys.EditValue & ",sjtz=" & GGGLZCXM_sjtz.EditValue & ",sjzc=" & GGGLZCXM_sjzc.EditValue & " where DWMC='" & SqlText(ControlNameXian.EditValue) & "' and nf=" & ControlNameNf.EditValue & " and xmlb='" & SqlText(GGGLZCXM_xmlb.EditValue) & "' and gcdm='" & SqlText(GGGLZCXM_gcdm.EditValue) & "' and ywc='" & sqlstrRadio & "' and gljb='" & SqlText(GGGLZCXM_gljb.EditValue) & "'"
                    Dim myDb As New dbClass
                    myDb.exeole(sqlstr)
                    MsgBox("数据覆盖成功！", MsgBoxStyle.Information, "提示 ")
                    ' After writing, control passes back to the parent's Btnggglzc_Click with
                    ' Nothing for sender and args.
                    CType(Me.ParentForm, FormGYLInputMain).Btnggglzc_Click(Nothing, Nothing)
                Else
                    ' Twelve columns, in the same order as the values list. sl, sjtz and sjzc were
                    ' set to 0 above if blank.
                    sqlstr = "insert into GGGLZCXM (DWMC,nf,xmlb,gcdm,ywc,ggzb,sl,dw,zjys,sjtz,sjzc,gljb) values ('" & SqlText(ControlNameXian.EditValue) & "'," & ControlNameNf.EditValue & ",'" & SqlText(GGGLZCXM_xmlb.EditValue) & "','" & SqlText(GGGLZCXM_gcdm.EditValue) & "','" & sqlstrRadio & "','" & SqlText(GGGLZCXM_ggzb.EditValue) & "'," & GGGLZCXM_sl.EditValue & ",'" & SqlText(GGGLZCXM_dw.EditValue) & "'," & GGGLZCXM_zjys.EditValue & "," & GGGLZCXM_sjtz.EditValue & "," & GGGLZCXM_sjzc.EditValue & ",'" & SqlText(GGGLZCXM_gljb.EditValue) & "')"
                    Dim myDb As New dbClass
                    myDb.exeole(sqlstr)
                    MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")
                    CType(Me.ParentForm, FormGYLInputMain).Btnggglzc_Click(Nothing, Nothing)
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' In update mode the add button reads "关闭" and closes the change form. Otherwise it calls the
    ''' parent's Btnggglzc_Click.
    ''' </summary>
    Public Overrides Sub AddData()
        If Me.Tag = "update" Then
            CType(Me.ParentForm, FormGYLChangeMain).Close()
        Else
            CType(Me.ParentForm, FormGYLInputMain).Btnggglzc_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub RadioGroupXM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroupXM.SelectedIndexChanged
        ' Index 0 enables the amount editors. Any other index blanks and disables sjtz and sjzc,
        ' so SaveData later writes 0 for them.
        If RadioGroupXM.SelectedIndex = 0 Then
            GGGLZCXM_zjys.Enabled = True
            GGGLZCXM_sjtz.Enabled = True
            GGGLZCXM_sjzc.Enabled = True
        Else
            GGGLZCXM_sjtz.Text = ""
            GGGLZCXM_sjzc.Text = ""
            GGGLZCXM_sjtz.Enabled = False
            GGGLZCXM_sjzc.Enabled = False
        End If
    End Sub

    Private Sub RadioGroupXM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioGroupXM.KeyPress
        ' Keys.Enter is 13, the same as Asc of the Enter character. Pressing Enter on the radio
        ' group runs the same save as the save button.
        If Asc(e.KeyChar) = Keys.Enter Then
            SaveData()
        End If
    End Sub


End Class
