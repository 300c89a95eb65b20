Imports DevExpress.XtraEditors

Partial Public Class LandDetailInputControl
    Inherits UCInputBase

#Region " 小班数据处理 "
    '地类与植被总盖度逻辑检查
    Private Function XBDataLogicCheck() As Boolean
        ' Each check shows a message, focuses the editor at fault and returns False at the first
        ' broken rule, so the order of the checks decides which field the user is sent to first.
        Dim lbbh As String
        ' An empty forest-block number fails both IsNumeric tests below and is rejected. A
        ' non-numeric value passes only when its first three characters are numeric, so "012A" is
        ' accepted and "A12" is not.
        lbbh = GYLXBMX_LB.EditValue
        '验证林班号
        If IsNumeric(lbbh) = False Then
            '不是全数字
            If IsNumeric(Microsoft.VisualBasic.Left(lbbh, 3)) = False Then
                MsgBox("林班号不正确！", MsgBoxStyle.Information, "提示")
                GYLXBMX_LB.Focus()
                Return False
            End If
        Else
            '全是数字时 第一位必须是0
            If Microsoft.VisualBasic.Left(lbbh, 1) <> "0" Then
                ' An all-numeric block number must start with "0", so "0123" passes and "1234" is
                ' rejected.
                MsgBox("林班号不正确！", MsgBoxStyle.Information, "提示")
                GYLXBMX_LB.Focus()
                Return False
            End If
        End If

        '有林地、疏林地、灌木林地、未成林地必填管护形式
        If PlanningTypeLookup.EditValue = "" And (RoadLookup.EditValue > 0 And RoadLookup.EditValue <= 140) Then
            ' Land-class codes from 1 to 140 cover 110, 120, 131, 132 and 140. They need a
            ' management form, and codes such as 150, 180 or 210 skip this check.
            MsgBox("有林地、疏林地、灌木林地、未成林地等地类必填管护形式！", MsgBoxStyle.Information, "提示")
            PlanningTypeLookup.Focus()
            Return False
        End If

        '有林地、疏林地、灌木林地必填植被总盖度
        If GYLXBMX_ZBGD.EditValue = "" And ((RoadLookup.EditValue > 0 And RoadLookup.EditValue <= 140) Or RoadLookup.EditValue = 180) Then
            ' Class 180 is added to the 1 to 140 range here, so it needs a cover value even though
            ' it needs no management form.
            MsgBox("有林地、疏林地、灌木林地、未成林地、灌丛地等地类必填植被盖度！", MsgBoxStyle.Information, "提示")
            GYLXBMX_ZBGD.Focus()
            Return False
        End If

        '有林地、疏林地必填郁闭度
        If GYLXBMX_YBD.EditValue = "" And (RoadLookup.EditValue = 110 Or RoadLookup.EditValue = 120) Then
            ' Only classes 110 and 120 need a canopy density. The range check that follows still
            ' runs for any class once a density has been entered.
            MsgBox("有林地和疏林地必填郁闭度！", MsgBoxStyle.Information, "提示")
            GYLXBMX_YBD.Focus()
            Return False
        End If
        '有林地郁闭度与地类逻辑判断
        If GYLXBMX_YBD.EditValue <> "" Then
            ' The 0.2 boundary belongs to class 110: a density of exactly 0.2 is accepted for 110
            ' and rejected for 120.
            If (RoadLookup.EditValue = 110 And GYLXBMX_YBD.EditValue < 0.2) Or (RoadLookup.EditValue = 120 And GYLXBMX_YBD.EditValue >= 0.2) Then
                MsgBox("有林地的郁闭度>=0.2;疏林地的郁闭度<0.2！", MsgBoxStyle.Information, "提示")
                GYLXBMX_YBD.Focus()
                Return False
            End If
        End If

        '有林地、疏林地、灌木林地必填起源
        If DistrictLookup.EditValue = "" And (RoadLookup.EditValue > 0 And RoadLookup.EditValue < 140) Then
            ' This test uses < 140 where the management-form check used <= 140, so class 140 needs
            ' a management form and cover but no origin.
            MsgBox("有林地、疏林地、灌木林地必填起源！", MsgBoxStyle.Information, "提示")
            DistrictLookup.Focus()
            Return False
        End If

        '有林地必填树种组成、优势树种、龄组
        If SzjgComboBox.EditValue = "" And RoadLookup.EditValue = 110 Then
            ' The three class-110 checks run in this order. A record that lacks all three fields
            ' reports the species mix first, then the dominant species, then AreaEdit.
            MsgBox("有林地必填树种组成！", MsgBoxStyle.Information, "提示")
            SzjgComboBox.Focus()
            Return False
        End If
        If ItemCategoryLookup.EditValue = "" And RoadLookup.EditValue = 110 Then
            MsgBox("有林地必填优势树种！", MsgBoxStyle.Information, "提示")
            ItemCategoryLookup.Focus()
            Return False
        End If
        If AreaEdit.EditValue = "" And RoadLookup.EditValue = 110 Then
            MsgBox("有林地必填林龄！", MsgBoxStyle.Information, "提示")
            AreaEdit.Focus()
            Return False
        End If

        '乔木林中非灌木林地、非竹林,中龄林以上必填单位面积蓄积量
        '乔木林中非灌木林地、非竹林,必填群落结构
        If ItemCategoryLookup.EditValue <> "" Then
            ' Dominant-species codes up to 118, or from 126 to 129, count as tree species for the
            ' age group, height, diameter, volume and structure checks. Codes 119 to 125 and codes
            ' above 129 skip all five.
            If HouseholdUnitLookup.EditValue = "" And (ItemCategoryLookup.EditValue <= 118 Or (ItemCategoryLookup.EditValue >= 126 And ItemCategoryLookup.EditValue <= 129)) Then
                MsgBox("乔木林必填龄组！", MsgBoxStyle.Information, "提示")
                HouseholdUnitLookup.Focus()
                Return False
            End If
            If GYLXBMX_PJSG.EditValue = "" And (ItemCategoryLookup.EditValue <= 118 Or (ItemCategoryLookup.EditValue >= 126 And ItemCategoryLookup.EditValue <= 129)) Then
                MsgBox("乔木林必填平均树高！", MsgBoxStyle.Information, "提示")
                GYLXBMX_PJSG.Focus()
                Return False
            End If
            If GYLXBMX_PJXJ.EditValue = "" And (ItemCategoryLookup.EditValue <= 118 Or (ItemCategoryLookup.EditValue >= 126 And ItemCategoryLookup.EditValue <= 129)) Then
                MsgBox("乔木林必填平均胸径！", MsgBoxStyle.Information, "提示")
                GYLXBMX_PJXJ.Focus()
                Return False
            End If
            ' The volume check runs only when an age group has been chosen, because it compares
            ' the age group with 2 as a number.
            If Not ItemCategoryLookup.EditValue Is Nothing And Not HouseholdUnitLookup.EditValue = "" Then
                ' Volume per mu is required only for age group 2 or higher.
                If GYLXBMX_MMXJ.EditValue = "" And (ItemCategoryLookup.EditValue <= 118 Or (ItemCategoryLookup.EditValue >= 126 And ItemCategoryLookup.EditValue <= 129)) And HouseholdUnitLookup.EditValue >= 2 Then
                    ' With age group 1 the volume may stay empty. With age group 2 or higher and a
                    ' tree-species code, an empty GYLXBMX_MMXJ is rejected.
                    MsgBox("乔木林中龄林以上必填每亩蓄积！", MsgBoxStyle.Information, "提示")
                    GYLXBMX_MMXJ.Focus()
                    Return False
                End If
            End If
            ' This check comes after the volume check, so a record missing both is sent to the
            ' volume field first.
            If QljgLookUp.EditValue = "" And (ItemCategoryLookup.EditValue <= 118 Or (ItemCategoryLookup.EditValue >= 126 And ItemCategoryLookup.EditValue <= 129)) Then
                MsgBox("乔木林必填群落结构！", MsgBoxStyle.Information, "提示")
                QljgLookUp.Focus()
                Return False
            End If
        End If

        '除苗圃地、非林地外，其它地类生态功能区位必填
        If ForestTypeLookup.EditValue = "" And RoadLookup.EditValue <> 150 And RoadLookup.EditValue <> 210 Then
            ' Only classes 150 and 210 may leave this field empty. Every other class code must
            ' fill it.
            MsgBox("除苗圃地、非林地外，其它地类必填生态区位！", MsgBoxStyle.Information, "提示")
            ForestTypeLookup.Focus()
            Return False
        End If

        '所属分区必填
        If SubdivisionLookup.EditValue = "" Then
            ' No land class or species condition applies here, so every record needs this value.
            MsgBox("工程区不能空！", MsgBoxStyle.Information, "提示")
            SubdivisionLookup.Focus()
            Return False
        End If

        '国家级重点纳入补偿范围地类为有林地、疏林地、灌木林地、灌丛地等
        If ProtectionGradeLookup.EditValue = 11 And RoadLookup.EditValue >= 150 And RoadLookup.EditValue <> 180 Then
            ' With protection grade 11, classes 150 and above are rejected except 180. For
            ' example, 150 and 210 fail, while 140 and 180 pass. Focus goes to the land-class
            ' editor rather than the grade editor.
            MsgBox("国家级重点纳入补偿范围为有林地、疏林地、灌木林地、灌丛地等地类！", MsgBoxStyle.Information, "提示")
            RoadLookup.Focus()
            Return False
        End If

        '有林地、国家特别规定灌木林地必填森林健康等级
        If QuantityGradeLookup.EditValue = "" And (RoadLookup.EditValue = 110 Or RoadLookup.EditValue = 131) Then
            ' Class 132 is not included, so only 110 and 131 require the health grade.
            MsgBox("有林地、国家特别规定灌木林地必填森林健康等级！", MsgBoxStyle.Information, "提示")
            QuantityGradeLookup.Focus()
            Return False
        End If

        '有林地、国家特别规定灌木林地必填生态功能等级
        If ForestGradeLookup.EditValue = "" And (RoadLookup.EditValue = 110 Or RoadLookup.EditValue = 131) Then
            ' Same pair of classes as the health-grade check. The two are separate so each empty
            ' field gets its own message and focus.
            MsgBox("有林地、国家特别规定灌木林地必填生态功能等级！", MsgBoxStyle.Information, "提示")
            ForestGradeLookup.Focus()
            Return False
        End If

        '植被总盖度必须大于郁闭度
        If GYLXBMX_YBD.EditValue > GYLXBMX_ZBGD.EditValue Then
            ' Only a density strictly above the cover is rejected, for example density 0.6 with
            ' cover 0.5. Equal values pass this comparison.
            MsgBox("植被总盖度必须大于郁闭度！", MsgBoxStyle.Information, "提示")
            GYLXBMX_ZBGD.Focus()
            Return False
        End If
        '灌丛地不能填报龄组
        If RoadLookup.EditValue = 180 Then
            ' These three blocks reject any entered age group for classes 180, 132 and 131.
            ' Classes 110 and 120 never reach them with this effect.
            If HouseholdUnitLookup.EditValue <> "" Then
                MsgBox("地类为灌丛地,则不能填写龄组！", MsgBoxStyle.Information, "提示")
                HouseholdUnitLookup.Focus()
                Return False
            End If
        End If
        '灌木林地不能填报龄组
        If RoadLookup.EditValue = 132 Then
            ' Class 132 gets the same age-group rule as 180, with its own message so the user sees
            ' which class caused it.
            If HouseholdUnitLookup.EditValue <> "" Then
                MsgBox("地类为灌木林地,则不能填写龄组！", MsgBoxStyle.Information, "提示")
                HouseholdUnitLookup.Focus()
                Return False
            End If
        End If
        '国家规定灌木林地不能填报龄组
        If RoadLookup.EditValue = 131 Then
            ' Class 131 gets the same rule as the other two shrub classes.
            If HouseholdUnitLookup.EditValue <> "" Then
                MsgBox("地类为国家特别规定灌木林地,则不能填写龄组！", MsgBoxStyle.Information, "提示")
                HouseholdUnitLookup.Focus()
                Return False
            End If
        End If

        '灌丛地不能填报乔木树种和竹
        If RoadLookup.EditValue = 180 Then
            ' Any one of these characters anywhere in the species-mix text rejects it, so any name
            ' that merely contains one of them is rejected too.
            If InStr(SzjgComboBox.EditValue, "杉") <> 0 Or InStr(SzjgComboBox.EditValue, "松") <> 0 Or InStr(SzjgComboBox.EditValue, "乔") <> 0 Or InStr(SzjgComboBox.EditValue, "竹") <> 0 Or InStr(SzjgComboBox.EditValue, "针") <> 0 Or InStr(SzjgComboBox.EditValue, "桉") <> 0 Or InStr(SzjgComboBox.EditValue, "杨") <> 0 Or InStr(SzjgComboBox.EditValue, "阔") <> 0 Or InStr(SzjgComboBox.EditValue, "栎") <> 0 Or InStr(SzjgComboBox.EditValue, "柏") <> 0 Then
                MsgBox("地类为灌丛地,则树种组成不能为乔木树种和竹！", MsgBoxStyle.Information, "提示")
                SzjgComboBox.Focus()
                Return False
            End If
        End If
        '灌木林地不能填报乔木树种和竹
        If RoadLookup.EditValue = 132 Then
            ' This uses the same ten characters as the class-180 test. To keep the three classes
            ' treated alike, a change to the list has to be made in all three tests.
            If InStr(SzjgComboBox.EditValue, "杉") <> 0 Or InStr(SzjgComboBox.EditValue, "松") <> 0 Or InStr(SzjgComboBox.EditValue, "乔") <> 0 Or InStr(SzjgComboBox.EditValue, "竹") <> 0 Or InStr(SzjgComboBox.EditValue, "针") <> 0 Or InStr(SzjgComboBox.EditValue, "桉") <> 0 Or InStr(SzjgComboBox.EditValue, "杨") <> 0 Or InStr(SzjgComboBox.EditValue, "阔") <> 0 Or InStr(SzjgComboBox.EditValue, "栎") <> 0 Or InStr(SzjgComboBox.EditValue, "柏") <> 0 Then
                MsgBox("地类为灌木林地,则树种组成不能为乔木树种和竹！", MsgBoxStyle.Information, "提示")
                SzjgComboBox.Focus()
                Return False
            End If
        End If
        '国家灌木林地不能填报乔木树种和竹
        If RoadLookup.EditValue = 131 Then
            ' This is the third copy of the character list, applied to class 131.
            If InStr(SzjgComboBox.EditValue, "杉") <> 0 Or InStr(SzjgComboBox.EditValue, "松") <> 0 Or InStr(SzjgComboBox.EditValue, "乔") <> 0 Or InStr(SzjgComboBox.EditValue, "竹") <> 0 Or InStr(SzjgComboBox.EditValue, "针") <> 0 Or InStr(SzjgComboBox.EditValue, "桉") <> 0 Or InStr(SzjgComboBox.EditValue, "杨") <> 0 Or InStr(SzjgComboBox.EditValue, "阔") <> 0 Or InStr(SzjgComboBox.EditValue, "栎") <> 0 Or InStr(SzjgComboBox.EditValue, "柏") <> 0 Then
                MsgBox("地类为国家特别规定灌木林地,则树种组成不能为乔木树种和竹！", MsgBoxStyle.Information, "提示")
                SzjgComboBox.Focus()
                Return False
            End If
        End If
        '灌丛地不能填报群落结构为完整结构
        If RoadLookup.EditValue = 180 AndAlso QljgLookUp.EditValue = "1" Then
            ' The structure value is compared with the string "1". AndAlso means the structure
            ' field is looked at only when the class is 180.
            MsgBox("地类为灌丛地,则群落结构不能为完整结构！", MsgBoxStyle.Information, "提示")
            QljgLookUp.Focus()
            Return False
        End If
        '灌木林地不能填报群落结构为完整结构
        If RoadLookup.EditValue = 132 AndAlso QljgLookUp.EditValue = "1" Then
            ' The same full-structure rule applies to class 132.
            MsgBox("地类为灌木林地,则群落结构不能为完整结构！", MsgBoxStyle.Information, "提示")
            QljgLookUp.Focus()
            Return False
        End If
        '国家灌木林地不能填报群落结构为完整结构
        If RoadLookup.EditValue = 131 AndAlso QljgLookUp.EditValue = "1" Then
            ' The same full-structure rule applies to class 131.
            MsgBox("地类为国家特别规定灌木林地,则群落结构不能为完整结构！", MsgBoxStyle.Information, "提示")
            QljgLookUp.Focus()
            Return False
        End If

        '优势树种为乔木树种的小班，地类只能是有林地和未成造
        If ItemCategoryLookup.EditValue = "123" AndAlso RoadLookup.EditValue <> "110" AndAlso RoadLookup.EditValue <> "140" Then
            ' Dominant-species code 123 lies in the 119 to 125 band that the tree checks above
            ' skip. This rule separately limits it to land class 110 or 140, and focus goes to the
            ' land-class editor.
            MsgBox("优势树种为乔木树种的小班，地类只能是有林地和未成造！", MsgBoxStyle.Information, "提示")
            RoadLookup.Focus()
            Return False
        End If
        ' The function reaches this point only when every check has passed. No editor value is
        ' changed on either outcome; on failure the only side effects are the message and the
        ' focus change.
        Return True
    End Function
#End Region


End Class
