' Checks a data-entry form's field values against cross-field business rules before saving, and
' returns True only when no rule fails. The single function reads each editor's EditValue
' directly. Most rules depend on the land-type code in DlEdit or the species code in
' FirstCodeEdit, and cover required fields, value bounds and forbidden combinations, tested in a
' fixed order. At the first failing rule it shows an information box, moves focus to the editor to
' correct and returns False. The user therefore sees one problem per attempt, and the order of the
' checks decides which problem that is.
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

#Region "入库前逻辑检查"
    ''' <summary>
    ''' 入库前逻辑检查
    ''' </summary>
    Private Function XBDataLogicCheck() As Boolean

        '林班号的判断
        Dim strtemp As String
        ' A fully numeric value must start with "0"; otherwise its first three characters must be
        ' numeric. For example, "012" and "012A" pass, while "12" and "A12" fail. An empty value
        ' fails too, because IsNumeric rejects both the value and its empty Left prefix.
        strtemp = LbEdit.EditValue
        If Not IsNumeric(strtemp) Then
            If Not IsNumeric(Microsoft.VisualBasic.Left(strtemp, 3)) Then
                MsgBox("林班号不正确！", vbOKOnly + vbInformation, "提示")
                LbEdit.Focus()
                Return False
            End If
        Else
            If Microsoft.VisualBasic.Left(strtemp, 1) <> "0" Then
                MsgBox("林班号不正确！", vbOKOnly + vbInformation, "提示")
                LbEdit.Focus()
                Return False
            End If
        End If
        ' Required-field checks here and below compare EditValue with "", so an editor left empty
        ' is caught before any range test that depends on it.
        If GYLXBMX_BAOHUDJ.EditValue = "" Then
            MsgBox("(保护等级)为必填字段，不能为空！", vbOKOnly + vbInformation, "提示")
            GYLXBMX_BAOHUDJ.Focus()
            Return False
        End If

        ' Land-type codes 1 through 140 inclusive require a management form. For example, 140
        ' requires it and 150 does not.
        If SixthCodeEdit.EditValue = "" And (DlEdit.EditValue > 0 And DlEdit.EditValue <= 140) Then
            MsgBox("有林地、疏林地、灌木林地、未成林地等地类必填管护形式！", vbOKOnly + vbInformation, "提示")
            SixthCodeEdit.Focus()
            Return False
        End If
        ' The range is the same as above with code 180 added. For example, 180 needs a cover value
        ' while 170 does not.
        If ZbgdEdit.EditValue = "" And ((DlEdit.EditValue > 0 And DlEdit.EditValue <= 140) Or DlEdit.EditValue = 180) Then
            MsgBox("有林地、疏林地、灌木林地、未成林地、灌丛地等地类必填植被盖度！", vbOKOnly + vbInformation, "提示")
            ZbgdEdit.Focus()
            Return False
        End If
        If YbdEdit.EditValue = "" And (DlEdit.EditValue = 110 Or DlEdit.EditValue = 120) Then
            MsgBox("有林地和疏林地必填郁闭度！", vbOKOnly + vbInformation, "提示")
            YbdEdit.Focus()
            Return False
        End If
        If YbdEdit.EditValue <> "" Then
            ' When a canopy density is entered, code 110 needs at least 0.2 and code 120 needs
            ' less than 0.2. For example, 0.15 fails for 110 and exactly 0.2 fails for 120. Other
            ' land-type codes skip this bound.
            If (DlEdit.EditValue = 110 And YbdEdit.EditValue < 0.2) Or (DlEdit.EditValue = 120 And YbdEdit.EditValue >= 0.2) Then
                MsgBox("有林地的郁闭度>=0.2;疏林地的郁闭度<0.2！", vbOKOnly + vbInformation, "提示")
                YbdEdit.Focus()
                Return False
            End If
        End If
        ' Unlike the checks above, the upper bound here is exclusive, so code 139 requires an
        ' origin and 140 does not.
        If QyEdit.EditValue = "" And (DlEdit.EditValue > 0 And DlEdit.EditValue < 140) Then
            MsgBox("有林地、疏林地、灌木林地必填起源！", vbOKOnly + vbInformation, "提示")
            QyEdit.Focus()
            Return False
        End If
        If GYLXBMX_SZJG.EditValue = "" And DlEdit.EditValue = 110 Then
            MsgBox("有林地必填树种组成！", vbOKOnly + vbInformation, "提示")
            GYLXBMX_SZJG.Focus()
            Return False
        End If
        If FirstCodeEdit.EditValue = "" And DlEdit.EditValue = 110 Then
            MsgBox("有林地必填优势树种！", vbOKOnly + vbInformation, "提示")
            FirstCodeEdit.Focus()
            Return False
        End If
        If LlEdit.EditValue = "" And DlEdit.EditValue = 110 Then
            MsgBox("有林地必填林龄！", vbOKOnly + vbInformation, "提示")
            LlEdit.Focus()
            Return False
        End If
        ' The species-dependent checks run only when a species code is entered. Codes up to 118,
        ' or from 126 to 129, trigger them, so 127 requires age group, height, diameter and
        ' community structure, while 120 or 123 requires none of them.
        If FirstCodeEdit.EditValue <> "" Then
            If LzuEdit.EditValue = "" And (FirstCodeEdit.EditValue <= 118 Or (FirstCodeEdit.EditValue >= 126 And FirstCodeEdit.EditValue <= 129)) Then
                MsgBox("乔木林必填龄组！", vbOKOnly + vbInformation, "提示")
                LzuEdit.Focus()
                Return False
            End If
            If PjsgEdit.EditValue = "" And (FirstCodeEdit.EditValue <= 118 Or (FirstCodeEdit.EditValue >= 126 And FirstCodeEdit.EditValue <= 129)) Then
                MsgBox("乔木林必填平均树高！", vbOKOnly + vbInformation, "提示")
                PjsgEdit.Focus()
                Return False
            End If
            If PjxjEdit.EditValue = "" And (FirstCodeEdit.EditValue <= 118 Or (FirstCodeEdit.EditValue >= 126 And FirstCodeEdit.EditValue <= 129)) Then
                MsgBox("乔木林必填平均胸径！", vbOKOnly + vbInformation, "提示")
                PjxjEdit.Focus()
                Return False
            End If
            ' Per-mu volume is required from age group 2 upward, also when the editor holds Nothing.
            If MmxjEdit.EditValue = "" And ((FirstCodeEdit.EditValue <= 118 Or (FirstCodeEdit.EditValue >= 126 And FirstCodeEdit.EditValue <= 129)) And LzuEdit.EditValue >= 2) Then
                MsgBox("乔木林中龄林以上必填每亩蓄积！", vbOKOnly + vbInformation, "提示")
                MmxjEdit.Focus()
                Return False
            End If
            If GYLXBMX_QLJG.EditValue = "" And (FirstCodeEdit.EditValue <= 118 Or (FirstCodeEdit.EditValue >= 126 And FirstCodeEdit.EditValue <= 129)) Then
                MsgBox("乔木林必填群落结构！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_QLJG.Focus()
                Return False
            End If

        End If
        ' Every land-type code other than 150 and 210 requires the ecological location, including
        ' codes outside the ranges tested above.
        If StqwEdit.EditValue = "" And DlEdit.EditValue <> 150 And DlEdit.EditValue <> 210 Then
            MsgBox("除苗圃地、非林地外，其它地类必填生态区位！", vbOKOnly + vbInformation, "提示")
            StqwEdit.Focus()
            Return False
        End If
        ' This field is required for every record, whatever its land type.
        If SecondCodeEdit.EditValue = "" Then
            MsgBox("工程区不能空！", vbOKOnly + vbInformation, "提示")
            SecondCodeEdit.Focus()
            Return False
        End If
        ' This rule applies only when BhdjEdit holds 11. Codes above 139 are then rejected except
        ' 180, so 139 and 180 pass while 140 or 150 fail.
        If BhdjEdit.EditValue = 11 And DlEdit.EditValue > 139 And DlEdit.EditValue <> 180 Then
            MsgBox("国家级重点纳入补偿范围为有林地、疏林地、灌木林地、灌丛地等地类！", vbOKOnly + vbInformation, "提示")
            DlEdit.Focus()
            Return False
        End If
        ' Codes 110 and 131 share this health-grade requirement and the function-grade requirement
        ' that follows.
        If SljkdjEdit.EditValue = "" And (DlEdit.EditValue = 110 Or DlEdit.EditValue = 131) Then
            MsgBox("有林地、国家特别规定灌木林地必填森林健康等级！", vbOKOnly + vbInformation, "提示")
            SljkdjEdit.Focus()
            Return False
        End If
        If FifthCodeEdit.EditValue = "" And (DlEdit.EditValue = 110 Or DlEdit.EditValue = 131) Then
            MsgBox("有林地、国家特别规定灌木林地必填生态功能等级！", vbOKOnly + vbInformation, "提示")
            FifthCodeEdit.Focus()
            Return False
        End If
        ' This check runs for every land-type code, not only those that require either field. It
        ' fails only when the canopy density strictly exceeds the vegetation cover, for example
        ' 0.6 against 0.5, so equal values pass.
        If YbdEdit.EditValue > ZbgdEdit.EditValue Then
            MsgBox("植被总盖度必须大于郁闭度！", vbOKOnly + vbInformation, "提示")
            ZbgdEdit.Focus()
            Return False
        End If
        ' Codes 180, 132 and 131 each reject any entered age group. The three blocks differ only
        ' in their message text.
        If DlEdit.EditValue = 180 Then
            If LzuEdit.EditValue <> "" Then
                MsgBox("地类为灌丛地,则不能填写龄组！", vbOKOnly + vbInformation, "提示")
                LzuEdit.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 132 Then
            If LzuEdit.EditValue <> "" Then
                MsgBox("地类为灌木林地,则不能填写龄组！", vbOKOnly + vbInformation, "提示")
                LzuEdit.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 131 Then
            If LzuEdit.EditValue <> "" Then
                MsgBox("地类为国家特别规定灌木林地,则不能填写龄组！", vbOKOnly + vbInformation, "提示")
                LzuEdit.Focus()
                Return False
            End If
        End If
        ' For codes 180, 132 and 131, InStr scans the species composition text for the same nine
        ' characters. A single match anywhere in the string rejects the record, whatever else the
        ' text contains.
        If DlEdit.EditValue = 180 Then
            If InStr(GYLXBMX_SZJG.EditValue, "杉") <> 0 OrElse InStr(GYLXBMX_SZJG.EditValue, "松") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "乔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "竹") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "针") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "桉") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "杨") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "阔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "栎") <> 0 Then
                MsgBox("地类为灌丛地,则树种组成不能为乔木树种和竹！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_SZJG.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 132 Then
            If InStr(GYLXBMX_SZJG.EditValue, "杉") <> 0 OrElse InStr(GYLXBMX_SZJG.EditValue, "松") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "乔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "竹") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "针") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "桉") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "杨") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "阔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "栎") <> 0 Then
                MsgBox("地类为灌木林地,则树种组成不能为乔木树种和竹！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_SZJG.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 131 Then
            If InStr(GYLXBMX_SZJG.EditValue, "杉") <> 0 OrElse InStr(GYLXBMX_SZJG.EditValue, "松") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "乔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "竹") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "针") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "桉") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "杨") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "阔") <> 0 _
                OrElse InStr(GYLXBMX_SZJG.EditValue, "栎") <> 0 Then
                MsgBox("地类为国家特别规定灌木林地,则树种组成不能为乔木树种和竹！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_SZJG.Focus()
                Return False
            End If
        End If
        ' For the same three codes, a community structure value of 1 is rejected and any other
        ' value passes.
        If DlEdit.EditValue = 180 Then
            If GYLXBMX_QLJG.EditValue = 1 Then
                MsgBox("地类为灌丛地,则群落结构不能为完整结构！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_QLJG.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 132 Then
            If GYLXBMX_QLJG.EditValue = 1 Then
                MsgBox("地类为灌木林地,则群落结构不能为完整结构！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_QLJG.Focus()
                Return False
            End If
        End If
        If DlEdit.EditValue = 131 Then
            If GYLXBMX_QLJG.EditValue = 1 Then
                MsgBox("地类为国家特别规定灌木林地,则群落结构不能为完整结构！", vbOKOnly + vbInformation, "提示")
                GYLXBMX_QLJG.Focus()
                Return False
            End If
        End If
        ' Species code 123 is accepted only with land-type code 110 or 140. Any other land type
        ' fails here, even after every earlier rule has passed.
        If FirstCodeEdit.EditValue = 123 AndAlso DlEdit.EditValue <> 110 AndAlso DlEdit.EditValue <> 140 Then
            MsgBox("优势树种为乔木树种的小班，地类只能是有林地和未成造！", vbOKOnly + vbInformation, "提示")
            DlEdit.Focus()
            Return False
        End If
        ' Reaching this line means every rule above passed for the current editor values.
        Return True
    End Function
#End Region

End Class
