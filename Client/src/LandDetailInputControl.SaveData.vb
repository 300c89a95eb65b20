' Validates and saves one parcel record of table GYLXBMX from this input control, along one of
' three paths: an edit from FormGYLChangeMain (control Tag "update"), an edit from
' FormGYLInputMain (btnSave.Tag "updata"), or a new insert. Each path runs the same ordered field
' checks and stops at the first failure with a message and focus, then calls XBDataLogicCheck. The
' edit paths compare Tag values on the parent form with the current owner and area text. When
' these differ, they look up NHBCZJ allocation rows and HLYghXBH/HLYJF ranger rows and delete them
' after a Yes prompt. The row is then written through the parent form's data-dictionary SQL
' builder, followed by an image upload and either a log entry (edits) or a control reset (insert).
Imports Client.modBase
Imports Client.modConst
Partial Public Class LandDetailInputControl
    Inherits UCInputBase
    ''' <summary>
    ''' Entry point for Save. The path depends on two Tag strings. This control's Tag equal to
    ''' "update" selects the FormGYLChangeMain edit path. Otherwise btnSave.Tag equal to "updata"
    ''' selects the FormGYLInputMain edit path, and any other value inserts a new row. Each path
    ''' casts Me.ParentForm to a specific form type, so a parent of another type raises
    ''' InvalidCastException, which the Catch at the end displays.
    ''' </summary>
    Public Overrides Sub SaveData()
        ' Every exception in the method lands in the single Catch below, including one from CDbl
        ' or CInt on non-numeric text.
        Try
            If Tag = "update" Then
                ' da1 is reused for each lookup below and replaced by each GetDS result; dbc1
                ' sends every delete through exeole, one statement at a time.
                Dim da1 As New System.Data.DataSet
                Dim dbc1 As New dbClass
                ' The checks run in a fixed order. Each one shows a message, moves focus to the
                ' offending control and exits before any database work, so only the first failing
                ' field is reported per save attempt.
                If ProtectionGradeLookup.EditValue = "" Then
                    MsgBox("请选择公益林管理级别！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    ProtectionGradeLookup.Focus()
                    Exit Sub
                End If
                ' The owner field's hint text counts as empty: leaving the prompt "多个权属者时…" in
                ' place fails the required check just as a blank value does.
                If OwnershipCertificateEdit.EditValue = "" Or OwnershipCertificateEdit.EditValue = "多个权属者时，请用""，""号隔开！" Then
                    MsgBox("(权属者名称)为必填字段，必须填写！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    OwnershipCertificateEdit.Focus()
                    Exit Sub
                End If
                If UnitTypeLookup.EditValue = "" Then
                    MsgBox("(单位性质)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    UnitTypeLookup.Focus()
                    Exit Sub
                End If
                If ProtectionLookUp.EditValue = "" Then
                    MsgBox("(保护等级)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    ProtectionLookUp.Focus()
                    Exit Sub
                End If
                If GYLXBMX_XBMJ.EditValue = "" Then
                    MsgBox("(小班面积)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_XBMJ.Focus()
                    Exit Sub
                End If
                ' The parsed area is compared with the strings "0" and "0.00". VB converts each
                ' string to a number for the comparison, so both tests mean an area of zero:
                ' "0.000" is rejected and "0.01" passes. Text that is not a number makes CDbl
                ' throw here.
                If CDbl(GYLXBMX_XBMJ.EditValue) = "0" Or CDbl(GYLXBMX_XBMJ.EditValue) = "0.00" Then
                    MsgBox("(小班面积)不能为零！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_XBMJ.Focus()
                    Exit Sub
                End If
                If LandOwnershipLookup.EditValue = "" Then
                    MsgBox("(林地权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    LandOwnershipLookup.Focus()
                    Exit Sub
                End If
                If LandUseRightsLookup.EditValue = "" Then
                    MsgBox("(林地使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    LandUseRightsLookup.Focus()
                    Exit Sub
                End If
                If ForestOwnershipLookup.EditValue = "" Then
                    MsgBox("(林木权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    ForestOwnershipLookup.Focus()
                    Exit Sub
                End If
                If UseYearLookUp.EditValue = "" Then
                    MsgBox("(林木使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    UseYearLookUp.Focus()
                    Exit Sub
                End If
                If RoadLookup.EditValue = "" Then
                    MsgBox("(地类)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    RoadLookup.Focus()
                    Exit Sub
                End If
                If BuildingLookup.EditValue = "" Then
                    MsgBox("(亚林种)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    BuildingLookup.Focus()
                    Exit Sub
                End If
                ' This runs after the zero test, so only a negative parsed area such as "-3.5" is
                ' still caught here.
                If CDbl(GYLXBMX_XBMJ.EditValue) < 0 Then
                    MsgBox("(小班面积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_XBMJ.Focus()
                    Exit Sub
                End If
                ' Slope is optional: an empty value skips both range tests. Otherwise it must lie
                ' within 0 to 90 inclusive, so 90 passes and 90.5 fails.
                If ParcelDescriptionEdit.EditValue <> "" Then
                    If CDbl(ParcelDescriptionEdit.EditValue) < 0 Then
                        MsgBox("(坡度)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ParcelDescriptionEdit.Focus()
                        Exit Sub
                    End If
                    If CDbl(ParcelDescriptionEdit.EditValue) > 90 Then
                        MsgBox("(坡度)不能大于90！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ParcelDescriptionEdit.Focus()
                        Exit Sub
                    End If
                End If
                ' AndAlso keeps CDbl from being called on an empty height; the same pattern guards
                ' the diameter and per-mu volume checks that follow.
                If (GYLXBMX_PJSG.EditValue <> "" AndAlso CDbl(GYLXBMX_PJSG.EditValue) < 0) Then
                    MsgBox("(平均树高)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_PJSG.Focus()
                    Exit Sub
                End If
                If (GYLXBMX_PJXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_PJXJ.EditValue) < 0) Then
                    MsgBox("(平均胸径)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_PJXJ.Focus()
                    Exit Sub
                End If
                If (GYLXBMX_MMXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_MMXJ.EditValue) < 0) Then
                    MsgBox("(每亩蓄积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    GYLXBMX_MMXJ.Focus()
                    Exit Sub
                End If
                If BcqsndEdit.EditValue <> "" Then
                    ' And does not short-circuit, so CInt runs on any non-empty text. A start year
                    ' below 2000 is rejected unless the text is exactly "0": "1999" fails, while
                    ' "0" and "2003" pass. Non-numeric text throws to the Catch.
                    If CInt(BcqsndEdit.EditValue) < 2000 And BcqsndEdit.EditValue <> "0" Then
                        MsgBox("(补偿起始年度)不正确！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        BcqsndEdit.Focus()
                        Exit Sub
                    End If
                End If
                ' This location-name check is the last required-field test before the cross-field
                ' logic check.
                If StqwmcComboBox.EditValue = "" Then
                    MsgBox("(生态区位、所属区位和具体区位名称)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                    StqwmcComboBox.Focus()
                    Exit Sub
                End If
                ' The edit flag is set before XBDataLogicCheck runs, so the control still holds
                ' "1" even when that check fails and the save exits.
                GYLXBMX_EDITFLAG.Text = "1"

                Dim strsql11 As String
                Dim result11 As Boolean
                ' A False result from XBDataLogicCheck ends the save, and no message is shown at
                ' this level.
                result11 = XBDataLogicCheck()
                If result11 = False Then
                    Exit Sub
                End If

                ' GYLXBMX_DWMC.Tag on the change form is compared with the current owner text. The
                ' Tag value is then used as the other owner name in the NHBCZJ lookups and
                ' deletes. When the two match, this whole allocation step is skipped.
                If CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag <> OwnershipCertificateEdit.EditValue Then
                    ' Looks for allocation rows under the current owner name in this village and
                    ' management grade. Each value passes through S2D before being quoted into the
                    ' SQL.
                    strsql11 = "select * from NHBCZJ where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                    da1 = gDataOperator.GetDS(strsql11)
                    Dim strqszxSjqs As String = ""
                    If da1.Tables(0).Rows.Count > 0 Then
                        ' Only the presence of rows matters. The leading space keeps this fragment
                        ' apart from the other owner's fragment when both are joined in the
                        ' prompt.
                        strqszxSjqs = " 权属者" & OwnershipCertificateEdit.EditValue

                    End If
                    ' The second lookup uses the DWMC Tag as the owner name. Its result replaces
                    ' da1, so each query's outcome survives only in its own message fragment
                    ' string.
                    strsql11 = "select * from NHBCZJ where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                    da1 = gDataOperator.GetDS(strsql11)
                    Dim strqszxBjqs As String = ""
                    If da1.Tables(0).Rows.Count > 0 Then
                        strqszxBjqs = "权属者" & CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)

                    End If
                    ' The prompt appears if either owner name has allocation rows. Rows only under
                    ' current owner X give a message starting " 权属者X". Rows under both names put
                    ' the Tag owner first, then the current owner.
                    If (strqszxSjqs & strqszxBjqs) <> "" Then
                        If MsgBox(strqszxBjqs & strqszxSjqs & "已作了此类管理级别的小班的补偿资金分配" & _
                            "，如果修改此条小班数据，已录入的相关补偿资金分配数据将被删除，是否继续录入？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then

                            ' Answering No leaves the database untouched, since nothing has been
                            ' deleted yet on this path.
                            Exit Sub
                        End If

                        ' After Yes, rows under both names are deleted for this village and grade,
                        ' even if only one name had rows.
                        strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        dbc1.exeole(strsql11)
                        strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        dbc1.exeole(strsql11)
                    End If
                End If
                ' The NF control's Tag on the change form is compared with the current area text.
                ' A difference leads to the allocation and ranger checks below, and the update
                ' itself runs inside this If. An equal value goes to the Else, which asks a plain
                ' confirmation instead.
                If CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.Tag <> GYLXBMX_XBMJ.EditValue Then
                    ' Allocation rows are looked up here under the Tag owner name, not under the
                    ' current owner text.
                    strsql11 = "select * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                    da1 = gDataOperator.GetDS(strsql11)
                    Dim ghxbh As String
                    ' The ranger-assignment key is built by plain concatenation: village "0101",
                    ' LB "0002" and XB "15" give "01010002-15". HLYghXBH rows must use the same
                    ' format to be found.
                    ghxbh = CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String) & CType(GYLXBMX_LB.EditValue, System.String) & "-" & CType(GYLXBMX_XB.EditValue, System.String)
                    strsql11 = "select * from HLYghXBH where ghxbh='" & S2D(ghxbh) & "'"
                    Dim da0X As System.Data.DataSet
                    da0X = gDataOperator.GetDS(strsql11)
                    ' Both counts are tested together, giving four outcomes: both kinds of linked
                    ' data, allocations only, ranger rows only, or neither. In the last case no
                    ' prompt appears and the update runs directly.
                    If da1.Tables(0).Rows.Count > 0 And da0X.Tables(0).Rows.Count > 0 Then
                        If MsgBox("此小班已经做了补偿资金分配，" & _
                                                "且此小班已分配给某护林员管护，对此小班的面积进行了修改，" & _
                                                "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                            dbc1.exeole(strsql11)
                            Dim i As Integer
                            ' Each HLYghXBH row for this parcel supplies a ranger id. The deletes
                            ' key on that id, so every HLYghXBH row of that ranger is removed, and
                            ' that ranger's HLYJF rows are removed for this village only.
                            For i = 0 To da0X.Tables(0).Rows.Count - 1
                                Dim hlyid As Integer
                                ' The hlyid column value is converted to Integer on assignment; a
                                ' null there raises an exception and ends the save in the Catch.
                                hlyid = da0X.Tables(0).Rows(i).Item("hlyid")
                                strsql11 = "delete * from HLYghXBH where hlyid=" & hlyid & ""
                                dbc1.exeole(strsql11)
                                strsql11 = "delete * from HLYJF where hlyid=" & hlyid & " and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "'"
                                dbc1.exeole(strsql11)
                            Next
                        End If
                    ElseIf da1.Tables(0).Rows.Count > 0 And da0X.Tables(0).Rows.Count = 0 Then
                        ' Allocations exist but no ranger rows: after Yes, only the NHBCZJ rows
                        ' under the Tag owner for this village and grade are removed.
                        If MsgBox("此小班已经做了补偿资金分配，" & _
                                                "对此小班的面积进行了修改，" & _
                                                "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                            dbc1.exeole(strsql11)
                        End If
                    ElseIf da1.Tables(0).Rows.Count = 0 And da0X.Tables(0).Rows.Count > 0 Then
                        ' Ranger rows exist but no allocations: after Yes, the loop repeats the
                        ' per-ranger deletes without touching NHBCZJ.
                        If MsgBox("此小班已分配给某护林员管护，" & _
                                    "对此小班的面积进行了修改，" & _
                                    "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            Dim j As Integer
                            For j = 0 To da0X.Tables(0).Rows.Count - 1
                                Dim hlyid2 As Integer
                                hlyid2 = da0X.Tables(0).Rows(j).Item("hlyid")
                                strsql11 = "delete * from HLYghXBH where hlyid=" & hlyid2 & ""
                                dbc1.exeole(strsql11)
                                strsql11 = "delete * from HLYJF where hlyid=" & hlyid2 & " and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String)) & "'"
                                dbc1.exeole(strsql11)
                            Next
                        End If
                    End If

                    ' The update uses the data-dictionary rules of table GYLXBMX. The row is
                    ' located by CUN, LB, XB and NF, read from the controls named alongside.
                    strsql11 = ""
                    strsql11 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
                    ' GetFiledsRuleInfoXML turns the GYLXBMX data-dictionary rows into an XML
                    ' string that CreateSQLBuilderBycontrols consumes. Me.ParentForm is cast to
                    ' FormDataEdit here and to FormGYLChangeMain elsewhere, so the parent must
                    ' satisfy both casts.
                    Dim XmlString11 As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql11)
                    ' tables11 holds a single entry. KeyFieldNames and KeyControlValues are filled
                    ' in matching positions, so index 0 pairs column CUN with control GYLXBMX_CUN,
                    ' index 1 pairs LB with GYLXBMX_LB, and so on.
                    Dim tables11(0) As tTableInfo
                    tables11(0).TableName = "GYLXBMX"
                    tables11(0).KeyFieldNames = New String(3) {}
                    tables11(0).KeyFieldNames(0) = "CUN"
                    tables11(0).KeyFieldNames(1) = "LB"
                    tables11(0).KeyFieldNames(2) = "XB"
                    tables11(0).KeyFieldNames(3) = "NF"
                    tables11(0).KeyControlValues = New String(3) {}
                    tables11(0).KeyControlValues(0) = "GYLXBMX_CUN"
                    tables11(0).KeyControlValues(1) = "GYLXBMX_LB"
                    tables11(0).KeyControlValues(2) = "GYLXBMX_XB"
                    tables11(0).KeyControlValues(3) = "GYLXBMX_NF"
                    ' enumUpdate writes to the existing row. The key controls must still hold the
                    ' loaded CUN, LB, XB and NF values, or another row or none is matched.
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XmlString11, tables11, enumBuildType.enumUpdate)

                    ' The image upload and success message run only after the update call has
                    ' returned without an exception.
                    UploadXBImgFile()
                    MsgBox("数据修改成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示 ")
                    ' IFQueryUpdata is set on this change-form path only; the FormGYLInputMain
                    ' paths below leave it unchanged.
                    IFQueryUpdata = True
                    '记录日志
                    Dim strmsg As String = CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String) + CType(GYLXBMX_LB.EditValue, System.String) + "-" + CType(GYLXBMX_XB.EditValue, System.String)
                    ' The log entry names the parcel as village + LB + "-" + XB, the same shape as
                    ' the ranger key, with operation text "修改" and the current time.
                    CType(Me.ParentForm, FormDataEdit).WriteLogFile(UserName, strmsg, "修改", Now)
                Else
                    ' Reached when the NF Tag equals the area text. Any allocation deletes from
                    ' the owner-name step above have already run before this prompt appears, so
                    ' answering No here does not bring them back.
                    If MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    ' The rule set and key pairs are the same as in the update above, so both
                    ' change-form outcomes write the row the same way.
                    strsql11 = ""
                    strsql11 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
                    Dim XmlString11 As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql11)
                    Dim tables11(0) As tTableInfo
                    tables11(0).TableName = "GYLXBMX"
                    tables11(0).KeyFieldNames = New String(3) {}
                    tables11(0).KeyFieldNames(0) = "CUN"
                    tables11(0).KeyFieldNames(1) = "LB"
                    tables11(0).KeyFieldNames(2) = "XB"
                    tables11(0).KeyFieldNames(3) = "NF"
                    tables11(0).KeyControlValues = New String(3) {}
                    tables11(0).KeyControlValues(0) = "GYLXBMX_CUN"
                    tables11(0).KeyControlValues(1) = "GYLXBMX_LB"
                    tables11(0).KeyControlValues(2) = "GYLXBMX_XB"
                    tables11(0).KeyControlValues(3) = "GYLXBMX_NF"
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XmlString11, tables11, enumBuildType.enumUpdate)

                    UploadXBImgFile()
                    MsgBox("数据修改成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示 ")
                    IFQueryUpdata = True
                    '记录日志
                    Dim strmsg1 As String = CType(CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue, System.String) + CType(GYLXBMX_LB.EditValue, System.String) + "-" + CType(GYLXBMX_XB.EditValue, System.String)
                    CType(Me.ParentForm, FormDataEdit).WriteLogFile(UserName, strmsg1, "修改", Now)
                End If
            Else
                ' MyBJ is set before any validation on the FormGYLInputMain paths, so it stays
                ' True even when a check fails and the method exits.
                MyBJ = True
                Dim da1 As New System.Data.DataSet
                Dim dbc1 As New dbClass
                ' btnSave.Tag "updata" marks an edit of an existing row from FormGYLInputMain; the
                ' field checks below repeat the change-form path in the same order.
                If btnSave.Tag = "updata" Then
                    If ProtectionGradeLookup.EditValue = "" Then
                        MsgBox("请选择公益林管理级别！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ProtectionGradeLookup.Focus()
                        Exit Sub
                    End If
                    If OwnershipCertificateEdit.EditValue = "" Or OwnershipCertificateEdit.EditValue = "多个权属者时，请用""，""号隔开！" Then
                        MsgBox("(权属者名称)为必填字段，必须填写！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        OwnershipCertificateEdit.Focus()
                        Exit Sub
                    End If
                    If UnitTypeLookup.EditValue = "" Then
                        MsgBox("(单位性质)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        UnitTypeLookup.Focus()
                        Exit Sub
                    End If
                    If ProtectionLookUp.EditValue = "" Then
                        MsgBox("(保护等级)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ProtectionLookUp.Focus()
                        Exit Sub
                    End If
                    If GYLXBMX_XBMJ.EditValue = "" Then
                        MsgBox("(小班面积)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If CDbl(GYLXBMX_XBMJ.EditValue) = "0" Or CDbl(GYLXBMX_XBMJ.EditValue) = "0.00" Then
                        MsgBox("(小班面积)不能为零！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If LandOwnershipLookup.EditValue = "" Then
                        MsgBox("(林地权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        LandOwnershipLookup.Focus()
                        Exit Sub
                    End If
                    If LandUseRightsLookup.EditValue = "" Then
                        MsgBox("(林地使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        LandUseRightsLookup.Focus()
                        Exit Sub
                    End If
                    If ForestOwnershipLookup.EditValue = "" Then
                        MsgBox("(林木权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ForestOwnershipLookup.Focus()
                        Exit Sub
                    End If
                    If UseYearLookUp.EditValue = "" Then
                        MsgBox("(林木使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        UseYearLookUp.Focus()
                        Exit Sub
                    End If
                    If RoadLookup.EditValue = "" Then
                        MsgBox("(地类)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        RoadLookup.Focus()
                        Exit Sub
                    End If
                    If BuildingLookup.EditValue = "" Then
                        MsgBox("(亚林种)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        BuildingLookup.Focus()
                        Exit Sub
                    End If
                    If CDbl(GYLXBMX_XBMJ.EditValue) < 0 Then
                        MsgBox("(小班面积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If ParcelDescriptionEdit.EditValue <> "" Then
                        If CDbl(ParcelDescriptionEdit.EditValue) < 0 Then
                            MsgBox("(坡度)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            ParcelDescriptionEdit.Focus()
                            Exit Sub
                        End If
                        If CDbl(ParcelDescriptionEdit.EditValue) > 90 Then
                            MsgBox("(坡度)不能大于90！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            ParcelDescriptionEdit.Focus()
                            Exit Sub
                        End If
                    End If
                    If (GYLXBMX_PJSG.EditValue <> "" AndAlso CDbl(GYLXBMX_PJSG.EditValue) < 0) Then
                        MsgBox("(平均树高)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_PJSG.Focus()
                        Exit Sub
                    End If
                    If (GYLXBMX_PJXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_PJXJ.EditValue) < 0) Then
                        MsgBox("(平均胸径)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_PJXJ.Focus()
                        Exit Sub
                    End If
                    If (GYLXBMX_MMXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_MMXJ.EditValue) < 0) Then
                        MsgBox("(每亩蓄积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_MMXJ.Focus()
                        Exit Sub
                    End If
                    If BcqsndEdit.EditValue <> "" Then
                        If CInt(BcqsndEdit.EditValue) < 2000 And BcqsndEdit.EditValue <> "0" Then
                            MsgBox("(补偿起始年度)不正确！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            BcqsndEdit.Focus()
                            Exit Sub
                        End If
                    End If
                    If StqwmcComboBox.EditValue = "" Then
                        MsgBox("(生态区位、所属区位和具体区位名称)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        StqwmcComboBox.Focus()
                        Exit Sub
                    End If
                    GYLXBMX_EDITFLAG.Text = "1"

                    Dim strsql11 As String

                    Dim result11 As Boolean
                    ' As on the change-form path, a False result here ends the save after the edit
                    ' flag has already been set.
                    result11 = XBDataLogicCheck()
                    If result11 = False Then
                        Exit Sub
                    End If

                    ' On this form, UnitNameLookUp.Tag plays the role the DWMC Tag plays above. It
                    ' is compared with the current owner and used as the other owner name, and
                    ' VillageLookUp supplies the village code.
                    If CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag <> OwnershipCertificateEdit.EditValue Then
                        strsql11 = "select * from NHBCZJ where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        da1 = gDataOperator.GetDS(strsql11)
                        Dim strqszxSjqs As String = ""
                        If da1.Tables(0).Rows.Count > 0 Then
                            strqszxSjqs = " 权属者" & OwnershipCertificateEdit.EditValue

                        End If
                        strsql11 = "select * from NHBCZJ where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        da1 = gDataOperator.GetDS(strsql11)
                        Dim strqszxBjqs As String = ""
                        If da1.Tables(0).Rows.Count > 0 Then
                            strqszxBjqs = "权属者" & CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)

                        End If
                        ' The prompt and double delete follow the same rule as the change-form
                        ' path. Either name having rows triggers it, and both names are then
                        ' cleared for this village and grade.
                        If (strqszxSjqs & strqszxBjqs) <> "" Then
                            If MsgBox(strqszxBjqs & strqszxSjqs & "已作了此类管理级别的小班的补偿资金分配" & _
                                "，如果修改此条小班数据，已录入的相关补偿资金分配数据将被删除，是否继续录入？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then

                                Exit Sub
                            End If

                            strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                            dbc1.exeole(strsql11)
                            strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                            dbc1.exeole(strsql11)
                        End If
                    End If
                    ' YearTextEdit.Tag is compared with the area text. A difference leads to the
                    ' linked-data checks and the update inside this If, while equality goes to the
                    ' plain confirmation in the Else.
                    If CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Tag <> GYLXBMX_XBMJ.EditValue Then
                        strsql11 = "select * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        da1 = gDataOperator.GetDS(strsql11)
                        Dim ghxbh As String
                        ' The key is concatenated the same way as on the change-form path, but the
                        ' village part comes from VillageLookUp.
                        ghxbh = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String) & CType(GYLXBMX_LB.EditValue, System.String) & "-" & CType(GYLXBMX_XB.EditValue, System.String)
                        strsql11 = "select * from HLYghXBH where ghxbh='" & S2D(ghxbh) & "'"
                        Dim da0X As System.Data.DataSet
                        da0X = gDataOperator.GetDS(strsql11)
                        ' The same four-way split on allocation and ranger rows as above applies;
                        ' only the source of the village and owner values differs.
                        If da1.Tables(0).Rows.Count > 0 And da0X.Tables(0).Rows.Count > 0 Then
                            If MsgBox("此小班已经做了补偿资金分配，" & _
                                                    "且此小班已分配给某护林员管护，对此小班的面积进行了修改，" & _
                                                    "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                                Exit Sub
                            Else
                                strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                                dbc1.exeole(strsql11)
                                Dim i As Integer
                                ' Deleting by ranger id removes all of that ranger's HLYghXBH rows
                                ' and that ranger's HLYJF rows in this village.
                                For i = 0 To da0X.Tables(0).Rows.Count - 1
                                    Dim hlyid As Integer
                                    hlyid = da0X.Tables(0).Rows(i).Item("hlyid")
                                    strsql11 = "delete * from HLYghXBH where hlyid=" & hlyid & ""
                                    dbc1.exeole(strsql11)
                                    strsql11 = "delete * from HLYJF where hlyid=" & hlyid & " and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "'"
                                    dbc1.exeole(strsql11)
                                Next
                            End If
                        ElseIf da1.Tables(0).Rows.Count > 0 And da0X.Tables(0).Rows.Count = 0 Then
                            If MsgBox("此小班已经做了补偿资金分配，" & _
                                                    "对此小班的面积进行了修改，" & _
                                                    "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                                Exit Sub
                            Else
                                strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                                dbc1.exeole(strsql11)
                            End If
                        ElseIf da1.Tables(0).Rows.Count = 0 And da0X.Tables(0).Rows.Count > 0 Then
                            If MsgBox("此小班已分配给某护林员管护，" & _
                                        "对此小班的面积进行了修改，" & _
                                        "与此相关联的数据都将被删除，是否继续修改？", MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then
                                Exit Sub
                            Else
                                Dim j As Integer
                                For j = 0 To da0X.Tables(0).Rows.Count - 1
                                    Dim hlyid2 As Integer
                                    hlyid2 = da0X.Tables(0).Rows(j).Item("hlyid")
                                    strsql11 = "delete * from HLYghXBH where hlyid=" & hlyid2 & ""
                                    dbc1.exeole(strsql11)
                                    strsql11 = "delete * from HLYJF where hlyid=" & hlyid2 & " and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "'"
                                    dbc1.exeole(strsql11)
                                Next
                            End If
                        End If

                        ' The update runs only if the linked-data step above did not exit on a No
                        ' answer; its key pairs match the change-form update.
                        strsql11 = ""
                        strsql11 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
                        Dim XmlString11 As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql11)
                        Dim tables11(0) As tTableInfo
                        tables11(0).TableName = "GYLXBMX"
                        tables11(0).KeyFieldNames = New String(3) {}
                        tables11(0).KeyFieldNames(0) = "CUN"
                        tables11(0).KeyFieldNames(1) = "LB"
                        tables11(0).KeyFieldNames(2) = "XB"
                        tables11(0).KeyFieldNames(3) = "NF"
                        tables11(0).KeyControlValues = New String(3) {}
                        tables11(0).KeyControlValues(0) = "GYLXBMX_CUN"
                        tables11(0).KeyControlValues(1) = "GYLXBMX_LB"
                        tables11(0).KeyControlValues(2) = "GYLXBMX_XB"
                        tables11(0).KeyControlValues(3) = "GYLXBMX_NF"
                        ' enumUpdate writes to the existing row located by CUN, LB, XB and NF from
                        ' the key controls.
                        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XmlString11, tables11, enumBuildType.enumUpdate)

                        ' Unlike the change-form path, this success path does not set
                        ' IFQueryUpdata.
                        UploadXBImgFile()
                        MsgBox("数据修改成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示 ")
                        '记录日志
                        Dim strmsg3 As String = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String) + CType(GYLXBMX_LB.EditValue, System.String) + "-" + CType(GYLXBMX_XB.EditValue, System.String)
                        CType(Me.ParentForm, FormDataEdit).WriteLogFile(UserName, strmsg3, "修改", Now)
                    Else
                        ' Reached when YearTextEdit.Tag equals the area text. Owner-change deletes
                        ' above have already run by the time this prompt can be declined.
                        If MsgBox("是否要修改数据？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                            Exit Sub
                        End If

                        strsql11 = ""
                        strsql11 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
                        Dim XmlString11 As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql11)
                        Dim tables11(0) As tTableInfo
                        tables11(0).TableName = "GYLXBMX"
                        tables11(0).KeyFieldNames = New String(3) {}
                        tables11(0).KeyFieldNames(0) = "CUN"
                        tables11(0).KeyFieldNames(1) = "LB"
                        tables11(0).KeyFieldNames(2) = "XB"
                        tables11(0).KeyFieldNames(3) = "NF"
                        tables11(0).KeyControlValues = New String(3) {}
                        tables11(0).KeyControlValues(0) = "GYLXBMX_CUN"
                        tables11(0).KeyControlValues(1) = "GYLXBMX_LB"
                        tables11(0).KeyControlValues(2) = "GYLXBMX_XB"
                        tables11(0).KeyControlValues(3) = "GYLXBMX_NF"
                        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XmlString11, tables11, enumBuildType.enumUpdate)

                        UploadXBImgFile()
                        MsgBox("数据修改成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示 ")
                        '记录日志
                        Dim strmsg4 As String = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String) + CType(GYLXBMX_LB.EditValue, System.String) + "-" + CType(GYLXBMX_XB.EditValue, System.String)
                        CType(Me.ParentForm, FormDataEdit).WriteLogFile(UserName, strmsg4, "修改", Now)
                    End If
                Else
                    ' Insert path. The parent form's three location lookups and the XB text are
                    ' checked first, then the same field checks as the edit paths run.
                    If CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.EditValue = "" Then
                        MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Focus()
                        Exit Sub
                    End If
                    If CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.EditValue = "" Then
                        MsgBox("(乡)为必选字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.Focus()
                        Exit Sub
                    End If
                    If CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = "" Then
                        MsgBox("(村)为必选字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Focus()
                        Exit Sub
                    End If
                    ' XB is tested through Text here, while the duplicate check and key setup
                    ' below read GYLXBMX_XB through EditValue.
                    If GYLXBMX_XB.Text = "" Then
                        MsgBox("(小班)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XB.Focus()
                        Exit Sub
                    End If
                    If ProtectionGradeLookup.EditValue = "" Then
                        MsgBox("请选择公益林管理级别！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ProtectionGradeLookup.Focus()
                        Exit Sub
                    End If
                    If OwnershipCertificateEdit.EditValue = "" Or OwnershipCertificateEdit.EditValue = "多个权属者时，请用""，""号隔开！" Then
                        MsgBox("(权属者名称)为必填字段，必须填写！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        OwnershipCertificateEdit.Focus()
                        Exit Sub
                    End If
                    If UnitTypeLookup.EditValue = "" Then
                        MsgBox("(单位性质)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        UnitTypeLookup.Focus()
                        Exit Sub
                    End If
                    If ProtectionLookUp.EditValue = "" Then
                        MsgBox("(保护等级)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ProtectionLookUp.Focus()
                        Exit Sub
                    End If
                    If GYLXBMX_XBMJ.EditValue = "" Then
                        MsgBox("(小班面积)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If CDbl(GYLXBMX_XBMJ.EditValue) = "0" Or CDbl(GYLXBMX_XBMJ.EditValue) = "0.00" Then
                        MsgBox("(小班面积)不能为零！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If LandOwnershipLookup.EditValue = "" Then
                        MsgBox("(林地权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        LandOwnershipLookup.Focus()
                        Exit Sub
                    End If
                    If LandUseRightsLookup.EditValue = "" Then
                        MsgBox("(林地使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        LandUseRightsLookup.Focus()
                        Exit Sub
                    End If
                    If ForestOwnershipLookup.EditValue = "" Then
                        MsgBox("(林木权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        ForestOwnershipLookup.Focus()
                        Exit Sub
                    End If
                    If UseYearLookUp.EditValue = "" Then
                        MsgBox("(林木使用权属)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        UseYearLookUp.Focus()
                        Exit Sub
                    End If
                    If RoadLookup.EditValue = "" Then
                        MsgBox("(地类)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        RoadLookup.Focus()
                        Exit Sub
                    End If
                    If BuildingLookup.EditValue = "" Then
                        MsgBox("(亚林种)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        BuildingLookup.Focus()
                        Exit Sub
                    End If
                    If CDbl(GYLXBMX_XBMJ.EditValue) < 0 Then
                        MsgBox("(小班面积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XBMJ.Focus()
                        Exit Sub
                    End If
                    If ParcelDescriptionEdit.EditValue <> "" Then
                        If CDbl(ParcelDescriptionEdit.EditValue) < 0 Then
                            MsgBox("(坡度)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            ParcelDescriptionEdit.Focus()
                            Exit Sub
                        End If
                        If CDbl(ParcelDescriptionEdit.EditValue) > 90 Then
                            MsgBox("(坡度)不能大于90！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            ParcelDescriptionEdit.Focus()
                            Exit Sub
                        End If
                    End If
                    If (GYLXBMX_PJSG.EditValue <> "" AndAlso CDbl(GYLXBMX_PJSG.EditValue) < 0) Then
                        MsgBox("(平均树高)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_PJSG.Focus()
                        Exit Sub
                    End If
                    If (GYLXBMX_PJXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_PJXJ.EditValue) < 0) Then
                        MsgBox("(平均胸径)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_PJXJ.Focus()
                        Exit Sub
                    End If
                    If (GYLXBMX_MMXJ.EditValue <> "" AndAlso CDbl(GYLXBMX_MMXJ.EditValue) < 0) Then
                        MsgBox("(每亩蓄积)不能为负数！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_MMXJ.Focus()
                        Exit Sub
                    End If
                    If BcqsndEdit.EditValue <> "" Then
                        If CInt(BcqsndEdit.EditValue) < 2000 And BcqsndEdit.EditValue <> "0" Then
                            MsgBox("(补偿起始年度)不正确！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                            BcqsndEdit.Focus()
                            Exit Sub
                        End If
                    End If
                    If StqwmcComboBox.EditValue = "" Then
                        MsgBox("(生态区位、所属区位和具体区位名称)为必填字段，不能为空！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        StqwmcComboBox.Focus()
                        Exit Sub
                    End If
                    GYLXBMX_EDITFLAG.Text = "1"

                    Dim strsql11 As String
                    Dim result11 As Boolean
                    result11 = XBDataLogicCheck()
                    If result11 = False Then
                        Exit Sub
                    End If
                    ' A blank or space-only LB is replaced by "0000" before the duplicate check,
                    ' so both that check and the insert use the replaced value.
                    If Trim(GYLXBMX_LB.Text) = "" Then
                        GYLXBMX_LB.Text = "0000"
                    End If
                    ' Duplicate check over village, LB, XB and year. Appending "" turns a Nothing
                    ' year into "" before Val, and Val reads the leading number: "2015" and
                    ' "2015年" both give 2015, and "" gives 0.
                    strsql11 = "select * from GYLXBMX where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and lb='" & S2D(CType(GYLXBMX_LB.EditValue, System.String)) & "' and xb='" & S2D(CType(GYLXBMX_XB.EditValue, System.String)) & "' and nf=" & Val(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue & "") & ""
                    da1 = gDataOperator.GetDS(strsql11)
                    ' An existing row stops the insert with a message naming the village text,
                    ' year, LB and XB, and focus returns to XB.
                    If da1.Tables(0).Rows.Count > 0 Then
                        MsgBox(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Text & "已存在年份为" & CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Text & "年，" & _
                               "林班为" & GYLXBMX_LB.EditValue & "，小班为" & GYLXBMX_XB.EditValue & "的信息！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
                        GYLXBMX_XB.Focus()
                        Exit Sub
                    End If

                    ' This lookup is limited to the entered year, and so is the delete below. It
                    ' removes this owner's allocations for this village and grade in that year.
                    strsql11 = "select * from NHBCZJ where cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and nf=" & Val(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue & "") & " and nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                    da1 = gDataOperator.GetDS(strsql11)
                    ' Unlike the edit paths, only the entered owner name is checked here; no Tag
                    ' owner takes part on the insert path.
                    If da1.Tables(0).Rows.Count > 0 Then

                        If MsgBox("权属者" & OwnershipCertificateEdit.EditValue & "已作了此类管理级别的小班的补偿资金分配" & _
                            "，如果录入此条小班数据，已录入的权属者" & OwnershipCertificateEdit.EditValue & "的相关补偿资金分配数据将被删除，是否继续录入？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then

                            ' Answering No leaves the allocation rows intact and inserts nothing.
                            Exit Sub
                        End If

                        ' This delete covers the new owner only and, like the lookup, is limited
                        ' to the entered year.
                        strsql11 = "delete * from NHBCZJ where nhxm='" & S2D(CType(OwnershipCertificateEdit.EditValue, System.String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)) & "' and nf=" & Val(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue & "") & " and gljb='" & S2D(CType(ProtectionGradeLookup.EditValue, System.String)) & "'"
                        dbc1.exeole(strsql11)

                    End If

                    strsql11 = ""
                    strsql11 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
                    Dim XmlString11 As String = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql11)
                    ' The insert keys on CUN, LB and XB only, while the edit paths also pair NF
                    ' with GYLXBMX_NF. The year still takes part in the duplicate check above.
                    Dim tables11(0) As tTableInfo
                    tables11(0).TableName = "GYLXBMX"
                    tables11(0).KeyFieldNames = New String(2) {}
                    tables11(0).KeyFieldNames(0) = "CUN"
                    tables11(0).KeyFieldNames(1) = "LB"
                    tables11(0).KeyFieldNames(2) = "XB"
                    tables11(0).KeyControlValues = New String(2) {}
                    tables11(0).KeyControlValues(0) = "GYLXBMX_CUN"
                    tables11(0).KeyControlValues(1) = "GYLXBMX_LB"
                    tables11(0).KeyControlValues(2) = "GYLXBMX_XB"
                    ' enumInsert builds a new GYLXBMX row from the controls. An exception here
                    ' skips the upload, success message and reset that follow.
                    CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(XmlString11, tables11, enumBuildType.enumInsert)

                    UploadXBImgFile()
                    ' After the success message, strCun, strLb and strXb take the inserted row's
                    ' village, LB and XB before TextToNull runs, so they keep those values through
                    ' the calls that follow.
                    MsgBox("数据保存成功！", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示 ")
                    '设置需要的私有变量
                    strCun = CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, System.String)
                    strLb = CType(GYLXBMX_LB.EditValue, System.String)
                    strXb = CType(GYLXBMX_XB.EditValue, System.String)
                    '清空控件
                    TextToNull()
                    ' IfOderRed is set to True immediately before FontToRed and AddListToListBox,
                    ' and all three run after TextToNull.
                    IfOderRed = True
                    FontToRed()
                    AddListToListBox()
                End If
            End If
        Catch ex As Exception
            ' This handler only displays the exception text. Deletes already sent through exeole
            ' earlier in the method are not reversed here. A failure after a Yes prompt can
            ' therefore leave linked rows removed without the row save having completed.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
