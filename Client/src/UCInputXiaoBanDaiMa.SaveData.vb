' Validates the sub-compartment entry controls on this user control and on its parent input form,
' then has the parent form build an insert for the GYLXBMX table. SaveData runs as one pass:
' required-field checks, numeric range checks, a CharatersToCode step followed by code-list checks
' through YZDaima, a logic check, a duplicate-key query, an optional deletion of matching NHBCZJ
' rows, and finally the insert built from data-dictionary rules. Most failed checks show a
' message, focus the offending control and leave without saving. The parent form must be castable
' to both FormGYLInputMain and FormDataEdit, since values are read through the first and the
' insert is built through the second.
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    ''' <summary>
    ''' Overrides the base save. Any exception thrown along the way, including a failed numeric
    ''' conversion of a text value or a failed cast of ParentForm, is caught at the end and shown as
    ''' a message box, so nothing propagates to the caller.
    ''' </summary>
    Public Overrides Sub SaveData()
        Try
            ' Starts as an empty DataSet but is replaced by each GetDS result, so the same
            ' variable holds the duplicate query result and then the NHBCZJ query result.
            Dim m_DBHelperTemp As New DataSet
            ' Used only for the delete of NHBCZJ rows further down.
            Dim m_dbclass As New dbClass
            '当用户未录入必填字段时则提示并将焦点定位到该字段
            If CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.EditValue = "" Then
                ' Checks run in screen order and stop at the first failure, so one save attempt
                ' shows at most one message.
                MsgBox("(县)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Focus()
                Exit Sub
            End If
            If CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.EditValue = "" Then
                MsgBox("(乡)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.Focus()
                Exit Sub
            End If
            If CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = "" Then
                MsgBox("(村)为必选字段，不能为空！", MsgBoxStyle.Information, "提示")
                CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Focus()
                Exit Sub
            End If
            If XbEdit.Text = "" Then
                MsgBox("(小班)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                XbEdit.Focus()
                Exit Sub
            End If
            If BhdjEdit.EditValue = "" Then
                MsgBox("请填写公益林管理级别！", MsgBoxStyle.Information, "提示")
                BhdjEdit.Focus()
                Exit Sub
            End If
            ' A value equal to the instruction text about separating several owners with a comma
            ' is treated the same as an empty entry.
            If GYLXBMX_QSZMC.EditValue = "" Or GYLXBMX_QSZMC.EditValue = "多个权属者时，请用""，""号隔开！" Then
                MsgBox("(权属者名称)为必填字段，必须填写！", MsgBoxStyle.Information, "提示")
                GYLXBMX_QSZMC.Focus()
                Exit Sub
            End If
            If DwxzEdit.EditValue = "" Then
                MsgBox("(单位性质)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                DwxzEdit.Focus()
                Exit Sub
            End If
            If XbmjEdit.EditValue = "" Then
                MsgBox("(小班面积)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                XbmjEdit.Focus()
                Exit Sub
            End If
            ' Comparing a Double with a string converts the string, so both tests mean zero. A
            ' non-numeric area makes the conversion throw and ends in the Catch block; negative
            ' areas pass here and are rejected further down.
            If CType(XbmjEdit.EditValue, Double) = "0" Or CType(XbmjEdit.EditValue, Double) = "0.00" Then
                MsgBox("(小班面积)不能为零！", MsgBoxStyle.Information, "提示")
                XbmjEdit.Focus()
                Exit Sub
            End If
            If TdqsEdit.EditValue = "" Then
                MsgBox("(林地权属)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                TdqsEdit.Focus()
                Exit Sub
            End If

            If GYLXBMX_TDSYQS.EditValue = "" Then
                MsgBox("(林地使用权属)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                GYLXBMX_TDSYQS.Focus()
                Exit Sub
            End If
            If LmqsEdit.EditValue = "" Then
                MsgBox("(林木权属)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                LmqsEdit.Focus()
                Exit Sub
            End If
            If GYLXBMX_LMSYQS.EditValue = "" Then
                MsgBox("(林木使用权属)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                GYLXBMX_LMSYQS.Focus()
                Exit Sub
            End If

            If DlEdit.EditValue = "" Then
                MsgBox("(地类)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                DlEdit.Focus()
                Exit Sub
            End If
            If LzEdit.EditValue = "" Then
                MsgBox("(亚林种)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                LzEdit.Focus()
                Exit Sub
            End If

            ' Reached only with a non-zero area; for example -3 passes the zero test above and is
            ' rejected here.
            If CType(Me.XbmjEdit.EditValue, Double) < 0 Then
                MsgBox("(小班面积)不能为负数！", MsgBoxStyle.Information, "提示")
                Me.XbmjEdit.Focus()
                Exit Sub
            End If

            ' Optional measurements are range-checked only when filled in. Slope must lie in 0 to
            ' 90 inclusive: 90 passes, while 90.5 and -1 are rejected.
            If Me.PdEdit.EditValue <> "" Then
                If CType(Me.PdEdit.EditValue, Double) < 0 Then
                    MsgBox("(坡度)不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.PdEdit.Focus()
                    Exit Sub
                ElseIf CType(Me.PdEdit.EditValue, Double) > 90 Then
                    MsgBox("(坡度)不能大于90！", MsgBoxStyle.Information, "提示")
                    Me.PdEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.PjsgEdit.EditValue <> "" Then
                If CType(Me.PjsgEdit.EditValue, Double) < 0 Then
                    MsgBox("(平均树高)不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.PjsgEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.PjxjEdit.EditValue <> "" Then
                If CType(Me.PjxjEdit.EditValue, Double) < 0 Then
                    MsgBox("(平均胸径)不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.PjxjEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.MmxjEdit.EditValue <> "" Then
                If CType(Me.MmxjEdit.EditValue, Double) < 0 Then
                    MsgBox("(每亩蓄积)不能为负数！", MsgBoxStyle.Information, "提示")
                    Me.MmxjEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.GYLXBMX_BCQSND.EditValue <> "" Then
                ' The year converts to Integer and must be at least 2000, so 1999 is rejected and
                ' 2000 accepted; no upper bound is applied.
                If CType(Me.GYLXBMX_BCQSND.EditValue, Integer) < 2000 Then
                    MsgBox("(补偿起始年度)不正确！", MsgBoxStyle.Information, "提示")
                    Me.GYLXBMX_BCQSND.Focus()
                    Exit Sub
                End If
            End If
            ' Unlike the ecological-zone code field checked later, which is optional, this name
            ' field is mandatory.
            If Me.GYLXBMX_STQWMC.EditValue = "" Then
                MsgBox("(生态区位、所属区位和具体区位名称)为必填字段，不能为空！", MsgBoxStyle.Information, "提示")
                Me.GYLXBMX_STQWMC.Focus()
                Exit Sub
            End If
            '通过对照字段中文名对照表将公益林小班做此表代码转化
            CharatersToCode()

            '验证输入代码的正确性
            If Not YZDaima("11,12,20,30,40", CStr(BhdjEdit.EditValue)) Then
                ' From here on the values have been through CharatersToCode, and each code-list
                ' failure calls CodeToCharaters before leaving, pairing that earlier call. The
                ' first argument to YZDaima is the comma-separated list of codes accepted for the
                ' field.
                CodeToCharaters()
                MsgBox("管理级别代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                Me.BhdjEdit.Focus()
                Exit Sub
            End If
            ' Optional code fields are validated only when non-empty; the management level, land
            ' ownership, tree ownership, land class and sub-forest type are checked
            ' unconditionally.
            If Me.DwxzEdit.EditValue <> "" Then
                If Not YZDaima("11,12,13,21,22,23,31,32,33,41,42,43,51,52,53,61,62,63,70,80", CStr(DwxzEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("单位性质代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.DwxzEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.GYLXBMX_BAOHUDJ.EditValue <> "" Then
                If Not YZDaima("1,2,3", CStr(GYLXBMX_BAOHUDJ.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("保护等级代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.GYLXBMX_BAOHUDJ.Focus()
                    Exit Sub
                End If
            End If
            ' No emptiness guard is needed for land and tree ownership because the required-field
            ' tests above already rejected blanks.
            If Not YZDaima("1,2", CStr(TdqsEdit.EditValue)) Then
                CodeToCharaters()
                MsgBox("林地权属代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                Me.TdqsEdit.Focus()
                Exit Sub
            End If
            If Me.GYLXBMX_TDSYQS.EditValue <> "" Then
                If Not YZDaima("1,2,3,9,", CStr(GYLXBMX_TDSYQS.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("林地使用权属代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.GYLXBMX_TDSYQS.Focus()
                    Exit Sub
                End If
            End If
            If Not YZDaima("1,2,3,9", CStr(LmqsEdit.EditValue)) Then
                CodeToCharaters()
                MsgBox("林木权属代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                Me.LmqsEdit.Focus()
                Exit Sub
            End If
            If Me.GYLXBMX_LMSYQS.EditValue <> "" Then
                If Not YZDaima("1,2,3,9", CStr(GYLXBMX_LMSYQS.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("林木使用权属代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.GYLXBMX_LMSYQS.Focus()
                    Exit Sub
                End If
            End If
            If Not YZDaima("110,120,131,132,180,140,171,172,174,150,161,162,163,210", CStr(DlEdit.EditValue)) Then
                CodeToCharaters()
                MsgBox("地类代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                Me.DlEdit.Focus()
                Exit Sub
            End If
            If Not YZDaima("111,112,113,114,115,116,117,120,130,140", CStr(LzEdit.EditValue)) Then
                CodeToCharaters()
                MsgBox("亚林种代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                Me.LzEdit.Focus()
                Exit Sub
            End If
            If Me.QyEdit.EditValue <> "" Then
                If Not YZDaima("1,2", CStr(QyEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("起源代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.QyEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.LzuEdit.EditValue <> "" Then
                If Not YZDaima("1,2,3,4,5", CStr(LzuEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("龄组代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.LzuEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.SljkdjEdit.EditValue <> "" Then
                If Not YZDaima("1,2,3,4", CStr(SljkdjEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("森林健康等级代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.SljkdjEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.GYLXBMX_QLJG.EditValue <> "" Then
                If Not YZDaima("1,2,3", CStr(GYLXBMX_QLJG.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("群落结构代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.GYLXBMX_QLJG.Focus()
                    Exit Sub
                End If
            End If
            If Me.FirstCodeEdit.EditValue <> "" Then
                If Not YZDaima("111,112,113,114,115,116,117,118,119,120,121,122,123,124,125", CStr(FirstCodeEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("优势树种代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.FirstCodeEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.StqwEdit.EditValue <> "" Then
                If Not YZDaima("110,210,310,410,420,510,520,610,710,720,730,800,900", CStr(StqwEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("生态区位代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.StqwEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.SecondCodeEdit.EditValue <> "" Then
                ' The accepted codes for this field are written with a leading zero.
                If Not YZDaima("01,02", CStr(SecondCodeEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("工程区代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.SecondCodeEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.HmhcdEdit.EditValue <> "" Then
                If Not YZDaima("1,2,3,4,5", CStr(HmhcdEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("荒漠化和沙化程度代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.HmhcdEdit.Focus()
                    Exit Sub
                End If
            End If

            If Me.FourthCodeEdit.EditValue <> "" Then
                If Not YZDaima("1,2,3,4,5,6", CStr(FourthCodeEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("石漠化程度代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.FourthCodeEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.FifthCodeEdit.EditValue <> "" Then
                If Not YZDaima("1,2,3", CStr(FifthCodeEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("生态功能等级代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.FifthCodeEdit.Focus()
                    Exit Sub
                End If
            End If
            If Me.SixthCodeEdit.EditValue <> "" Then
                If Not YZDaima("10,20,30,40", CStr(SixthCodeEdit.EditValue)) Then
                    CodeToCharaters()
                    MsgBox("管护形式代码输入有误，请核对！", MsgBoxStyle.Information, "提示")
                    Me.SixthCodeEdit.Focus()
                    Exit Sub
                End If
            End If
            ' XBDataLogicCheck failure shows no message in this method; only CodeToCharaters is
            ' called before the save stops.
            If Not XBDataLogicCheck() Then CodeToCharaters() : Exit Sub

            ' An empty compartment number becomes 0000, so the duplicate query below never
            ' compares against a blank LB.
            If Trim(LbEdit.Text) = "" Then
                LbEdit.Text = "0000"
            End If


            Dim strsql As String
            ' A record counts as a duplicate when village, LB, XB and year all match. String
            ' values have single quotes doubled; the year goes through CInt, so a non-numeric year
            ' throws, and a year such as 2015 is written unquoted as nf=2015.
            strsql = "select * from GYLXBMX where cun='" & Replace(CStr(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue), "'", "''") & "' and lb='" & Replace(CStr(LbEdit.EditValue), "'", "''") & "' and xb='" & Replace(CStr(XbEdit.EditValue), "'", "''") & "' and nf=" & CStr(CInt(CType(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue, String))) & ""
            m_DBHelperTemp = gDataOperator.GetDS(strsql)
            ' Any matching row blocks the save.
            If m_DBHelperTemp.Tables(0).Rows.Count > 0 Then
                MsgBox(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Text & "已存在年份为" & CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Text & "年，林班为" & CType(LbEdit.EditValue, String) & "，小班为" & CType(XbEdit.EditValue, String) & "的信息！", MsgBoxStyle.Information, "提示")
                XbEdit.Focus()
                Exit Sub
            End If
            Dim tmpstr As String
            ' Looks for compensation-fund allocation rows for the same village, year, owner name
            ' and management level; the owner name passes through S2D rather than Replace.
            tmpstr = "select * from NHBCZJ where cun='" & Replace(CStr(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue), "'", "''") & "' and nf=" & CStr(CInt(CType(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue, String))) & " and nhxm='" & S2D(CType(GYLXBMX_QSZMC.EditValue, String)) & "' and gljb='" & Replace(CStr(BhdjEdit.EditValue), "'", "''") & "'"
            m_DBHelperTemp = gDataOperator.GetDS(tmpstr)
            If m_DBHelperTemp.Tables(0).Rows.Count > 0 Then
                ' Answering No stops the save. Answering Yes deletes those rows at once and
                ' continues to the insert, so the deletion already stands if a later step throws.
                If MsgBox("权属者" & CType(GYLXBMX_QSZMC.EditValue, String) & "已作了管理级别为" & CType(BhdjEdit.EditValue, String) & "小班的补偿资金分配，如果录入此条小班数据，已录入的权属者" & CType(GYLXBMX_QSZMC.EditValue, String) & "的相关补偿资金分配数据将被删除，是否继续录入？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
                    CodeToCharaters()
                    Exit Sub
                Else
                    Dim delsql12 As String = "delete * from NHBCZJ where nhxm='" & S2D(CType(GYLXBMX_QSZMC.EditValue, String)) & "' and cun='" & S2D(CType(CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue, String)) & "' and nf=" & CStr(CInt(CType(CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue, String))) & " and gljb='" & Replace(CStr(BhdjEdit.EditValue), "'", "''") & "'"
                    m_dbclass.exeole(delsql12)
                End If
            End If

            '------数据入库---------
            Dim strsql1 As String = ""
            ' Field rules for GYLXBMX are read from the data dictionary and returned by the parent
            ' form as text, which then drives how the insert is built.
            strsql1 = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
            Dim strfieldruleinfo As String
            strfieldruleinfo = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(strsql1)
            ' A single table entry. KeyFieldNames and KeyControlValues are parallel three-element
            ' arrays, indexes 0 to 2, pairing each key column with the name of the control that
            ' supplies it, for example CUN with GYLXBMX_CUN.
            Dim tabInfo(0) As tTableInfo
            tabInfo(0).TableName = "GYLXBMX"
            tabInfo(0).KeyFieldNames = New String(2) {}
            tabInfo(0).KeyFieldNames(0) = "CUN"
            tabInfo(0).KeyFieldNames(1) = "LB"
            tabInfo(0).KeyFieldNames(2) = "XB"

            tabInfo(0).KeyControlValues = New String(2) {}
            tabInfo(0).KeyControlValues(0) = "GYLXBMX_CUN"
            tabInfo(0).KeyControlValues(1) = "GYLXBMX_LB"
            tabInfo(0).KeyControlValues(2) = "GYLXBMX_XB"
            ' The parent form builds the insert from the rules and the named controls; enumInsert
            ' selects insert rather than another build type.
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(strfieldruleinfo, tabInfo, enumBuildType.enumInsert)

            ' The image upload comes after the insert step, so if it throws, the insert has
            ' already run but the success message is skipped.
            Me.UploadXBImgFile()

            MsgBox("数据保存成功！", MsgBoxStyle.Information, "提示 ")

            ' Clearing and CodeToCharaters happen only after a successful save; the flag is set
            ' before FontToRed is called.
            TextToNull()
            CodeToCharaters()

            IfOderRedDM = True
            FontToRed()
        Catch ex As Exception
            ' Shows only the exception text; the controls are left in whatever state the failing
            ' step reached, whether or not CharatersToCode had run.
            MsgBox(ex.Message)
        End Try
    End Sub


End Class
