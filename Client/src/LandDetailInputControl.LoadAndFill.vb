' Fills the land-detail editor's lists and record fields, in one of two modes chosen by the
' control's Tag. On load it loads the GYLXBMX code dictionary into the parent form and fills two
' combos from ZDWH. In "update" mode it binds one record by CUN, LB, XB and NF through the
' parent's CreateSQLBuilderBycontrols and locks the key fields; in any other mode it prepares the
' input form and calls FillListBox. FillEditControl splits a combined LB+XB id and binds that
' record the same way. Three handlers chain ForestTypeLookup, AreaComboBox, StqwmcComboBox and
' ForestTypeDescriptionEdit, each clearing the levels below it.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Quanevo.GIS.Windows
Imports Quanevo.SmartClient.Library
Imports Quanevo.SmartClient.Forms
Imports System.Windows.Forms
Partial Public Class LandDetailInputControl
    Inherits UCInputBase

    ''' <summary>
    ''' The parent form is cast to FormDataEdit in both modes, to FormGYLChangeMain in update mode
    ''' and to FormGYLInputMain otherwise, so a parent of another type makes these casts throw
    ''' InvalidCastException.
    ''' </summary>
    Private Sub UCInputxiaobanmx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim sTables(0) As String
        Dim gCode As DataSet
        sTables(0) = "GYLXBMX"
        gCode = New DataSet()
        ' The code dictionary for GYLXBMX is handed to the parent form, which fills the page's
        ' dropdowns from it.
        gCode = gDataOperator.GetCodeDict(sTables)
        CType(Me.ParentForm, FormDataEdit).InitPageDropdownList(gCode)
        '--------------------------------初始化下拉列表---------------------------
        Dim myRDset As DataSet
        myRDset = New DataSet()
        Dim cData As New dbClass
        Dim sSql1 As String

        sSql1 = "select jtlx from ZDWH where dlb='村民组'"
        myRDset = cData.getds(sSql1)
        ' Each row's first column becomes one combo item; an empty result leaves the combo with no
        ' items.
        If myRDset.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To myRDset.Tables(0).Rows.Count - 1
                ZuComboBox.Properties.Items.Add(myRDset.Tables(0).Rows(i).Item(0))
            Next
        End If
        sSql1 = "select jtlx from ZDWH where dlb='树种组成'"
        myRDset = cData.getds(sSql1)
        If myRDset.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To myRDset.Tables(0).Rows.Count - 1
                SzjgComboBox.Properties.Items.Add(myRDset.Tables(0).Rows(i).Item(0))
            Next
        End If

        ' Update mode: shows the HLY field and the parent's labels, hides the image and delete
        ' controls, and relabels btnAdd as "Close".
        If Me.Tag = "update" Then
            Me.Cursor = Cursors.WaitCursor
            LabelHLY.Visible = True
            HlyEdit.Visible = True
            SimpleButtonXBDMLR.Visible = False
            Me.SimpleButton1.Visible = True
            Me.OwnershipCertificateEdit.Enabled = True
            CType(Me.ParentForm, FormGYLChangeMain).Label6.Visible = True
            CType(Me.ParentForm, FormGYLChangeMain).Label7.Visible = True
            Me.Label3.Visible = False
            Me.BTNimg.Visible = False
            Me.XBimg.Visible = False
            Me.btnDelete.Visible = False
            Me.btnAdd.Text = "关闭"
            '初始化下拉列表
            Dim sSql As String
            Dim myDs As New DataSet
            sSql = "select qszmc from GYLXBMX where NF=" & iNF & " and CUN='" & SqlText(iCUN) & "' order by qszmc"
            myDs = gDataOperator.GetDS(sSql)
            ' With no certificate names for this year and village, the handler resets the cursor
            ' and returns before any binding or field locking.
            If myDs.Tables(0).Rows.Count < 1 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            For i As Integer = 0 To myDs.Tables(0).Rows.Count - 1
                Me.OwnershipCertificateEdit.Properties.Items.Add(myDs.Tables(0).Rows(i).Item(0))
            Next
            Dim sFiledsDescXML As String
            sSql = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
            sFiledsDescXML = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sSql)
            Dim myTable(0) As tTableInfo
            myTable(0).TableName = "GYLXBMX"
            ' ReDim to 3 gives four slots, indexes 0 to 3; each key field name pairs by index with
            ' the control that holds its value.
            ReDim myTable(0).KeyFieldNames(3)
            myTable(0).KeyFieldNames(0) = "CUN"
            myTable(0).KeyFieldNames(1) = "LB"
            myTable(0).KeyFieldNames(2) = "XB"
            myTable(0).KeyFieldNames(3) = "NF"
            ReDim myTable(0).KeyControlValues(3)
            myTable(0).KeyControlValues(0) = "GYLXBMX_CUN"
            myTable(0).KeyControlValues(1) = "GYLXBMX_LB"
            myTable(0).KeyControlValues(2) = "GYLXBMX_XB"
            myTable(0).KeyControlValues(3) = "GYLXBMX_NF"
            '--------------------------------绑定-----------------------------------
            GYLXBMX_XB.Text = iXB
            GYLXBMX_LB.Text = iLB

            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.EditValue = iCUN
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.EditValue = iNF
            CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(sFiledsDescXML, myTable, enumBuildType.enumSelect)
            FillQWMC()

            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Enabled = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_XIANG.Enabled = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_CUN.Enabled = False
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.Enabled = False
            Me.GYLXBMX_LB.Enabled = False
            Me.GYLXBMX_XB.Enabled = False
            ProtectionGradeLookup.Enabled = False
            IfDXBImg()
            ' The loaded certificate and GYLXBMX_XBMJ values are kept in the Tags of the parent's
            ' DWMC and NF controls.
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_DWMC.Tag = OwnershipCertificateEdit.EditValue
            CType(Me.ParentForm, FormGYLChangeMain).GYLXBMX_NF.Tag = GYLXBMX_XBMJ.EditValue

            Dim sSQL_HLY As String
            Dim mDset_HLY As DataSet
            ' ghxbh is read as 12 characters of village, then LB starting at position 13, then one
            ' skipped character, then XB to the end; for an LB of length 2, LB is at positions
            ' 13–14 and XB starts at 12+2+2 = 16.
            sSQL_HLY = "select a.hlyxm from HLYJF a ,HLYghXBH c where " & _
            "left(c.ghxbh,12)='" & SqlText(iCUN) & "' and " & _
            "mid(c.ghxbh,13," & Len(iLB) & ")='" & SqlText(iLB) & "' and " & _
            "mid(c.ghxbh,12+" & Len(iLB) & "+2)='" & SqlText(iXB) & "' and " & _
            "c.nf=" & iNF & " and a.hlyid=c.hlyid"
            Dim data_Hly As New dbClass
            mDset_HLY = data_Hly.getds(sSQL_HLY)
            ' No match clears the HLY field; with several matches only the first row's hlyxm is
            ' shown.
            If mDset_HLY.Tables(0).Rows.Count < 1 Then
                Me.HlyEdit.EditValue = ""
            Else
                Me.HlyEdit.EditValue = mDset_HLY.Tables(0).Rows(0)("hlyxm")
            End If
        Else
            ' Input mode: the unit, township and village lookups stay editable, the year does not,
            ' and the record keys can be typed.
            CType(Me.ParentForm, FormGYLInputMain).Label6.Visible = True
            CType(Me.ParentForm, FormGYLInputMain).Label7.Visible = True

            Me.Cursor = Cursors.WaitCursor
            Me.btnDelete.Enabled = False
            CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Enabled = True
            CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.Enabled = True
            CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Enabled = True
            CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Enabled = False
            Me.GYLXBMX_XB.Enabled = True
            Me.GYLXBMX_LB.Enabled = True
            btnSave.Text = "保存"

            ' FillListBox runs last in this branch, after the key fields are enabled.
            FillListBox()
        End If
        Me.Cursor = Cursors.Default
    End Sub


#Region "填充修改页面内容"

    ''' <summary>
    ''' sID is LB followed directly by XB; the stored LB length decides where to split it. ListBoxID
    ''' stays disabled and MyBJ stays false until the fill is done.
    ''' </summary>
    Public Overrides Sub FillEditControl(ByVal sID As String)
        ListBoxID.Enabled = False
        MyBJ = False
        IfOderRed = False
        FontToRed()
        Dim gcun As String
        ' When the village lookup is empty, gcun stays Nothing and the queries below get no
        ' village value.
        If CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue <> "" Then
            gcun = CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue
        End If
        Me.btnDelete.Enabled = True
        btnSave.Text = "修改"
        btnSave.Tag = "updata"
        CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Enabled = False
        CType(Me.ParentForm, FormGYLInputMain).TownshipLookUp.Enabled = False
        CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.Enabled = False
        CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Enabled = False
        Me.GYLXBMX_XB.Enabled = False
        Me.GYLXBMX_LB.Enabled = False
        ProtectionGradeLookup.Enabled = False
        '--------------------------------填充控建内容-----------------------------
        Dim sFiledsDescXML As String
        Dim sSql As String
        sSql = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
        sFiledsDescXML = CType(Me.ParentForm, FormDataEdit).GetFiledsRuleInfoXML(sSql)
        Dim myTable(0) As tTableInfo
        myTable(0).TableName = "GYLXBMX"
        ReDim myTable(0).KeyFieldNames(3)
        myTable(0).KeyFieldNames(0) = "CUN"
        myTable(0).KeyFieldNames(1) = "LB"
        myTable(0).KeyFieldNames(2) = "XB"
        myTable(0).KeyFieldNames(3) = "NF"
        ReDim myTable(0).KeyControlValues(3)
        myTable(0).KeyControlValues(0) = "GYLXBMX_CUN"
        myTable(0).KeyControlValues(1) = "GYLXBMX_LB"
        myTable(0).KeyControlValues(2) = "GYLXBMX_XB"
        myTable(0).KeyControlValues(3) = "GYLXBMX_NF"
        Dim mRDset As DataSet
        Dim strSQL As String
        Dim idLength As Integer
        Dim lbLength As Integer

        Dim data As New dbClass
        idLength = Len(sID)
        ' The row whose lb & xb equals sID gives the LB length. For sID "0123" with a stored lb
        ' "01", LB becomes "01" and XB "23". Rows(0) needs at least one match.
        strSQL = "SELECT lb FROM gylxbmx WHERE lb & xb = '" & SqlText(sID) & "' and cun = '" & SqlText(gcun) & "'"
        mRDset = data.getds(strSQL)
        lbLength = Len(mRDset.Tables(0).Rows(0).Item(0))
        GYLXBMX_LB.Text = sID.Substring(0, lbLength)
        GYLXBMX_XB.Text = sID.Substring(lbLength, idLength - lbLength)
        CType(Me.ParentForm, FormGYLInputMain).VillageLookUp.EditValue = gcun
        ' The year comes from GetConfigYear, not from the form.
        CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.EditValue = CInt(GetConfigYear())
        CType(Me.ParentForm, FormDataEdit).CreateSQLBuilderBycontrols(sFiledsDescXML, myTable, enumBuildType.enumSelect)
        Dim mDset As DataSet
        Dim sAreaSql As String
        mDset = New DataSet
        Dim cData As New dbClass
        ' Area and name are restored after the select builder because any change to
        ' ForestTypeLookup clears both combos. The area is set first because its own handler
        ' clears and reloads StqwmcComboBox.
        sAreaSql = "select ssqw,STQWMC from GYLXBMX where cun='" & SqlText(gcun) & "' and NF=" & CType(GetConfigYear(), Integer) & " and xb='" & SqlText(sID.Substring(lbLength, idLength - lbLength)) & "' and LB='" & SqlText(sID.Substring(0, lbLength)) & "'"
        mDset = cData.getds(sAreaSql)
        ' Without a matching row, both combos keep whatever the handlers left in them.
        If mDset.Tables(0).Rows.Count > 0 Then
            AreaComboBox.SelectedItem = mDset.Tables(0).Rows(0)(0)
            StqwmcComboBox.SelectedItem = mDset.Tables(0).Rows(0)(1)

        End If
        IfDXBImg()
        MyBJ = True
        ' The loaded certificate and XBMJ values go into the Tags of the input form's unit and
        ' year controls.
        CType(Me.ParentForm, FormGYLInputMain).UnitNameLookUp.Tag = OwnershipCertificateEdit.EditValue
        CType(Me.ParentForm, FormGYLInputMain).YearTextEdit.Tag = GYLXBMX_XBMJ.EditValue
        ListBoxID.Enabled = True
    End Sub


    ''' <summary>
    ''' Top of the cascade: a new forest type clears the area, name and description, then reloads
    ''' the area names for that type.
    ''' </summary>
    Private Sub GYLXBMX_STQW_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestTypeLookup.EditValueChanged
        Me.AreaComboBox.Properties.Items.Clear()
        Me.AreaComboBox.EditValue = ""
        Me.ForestTypeDescriptionEdit.EditValue = ""
        Me.StqwmcComboBox.EditValue = ""
        ' Grouping leaves one entry per qwmc and mcid pair, ordered by mcid.
        Dim sSQl As String = "select qwmc,mcid from STQW where lbdm='" & SqlText(ForestTypeLookup.EditValue) & "' group by qwmc,mcid order by mcid"
        Dim ds As New DataSet
        Dim cData As New dbClass
        ds = cData.getds(sSQl)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Me.AreaComboBox.Properties.Items.Add(ds.Tables(0).Rows(i).Item(0))
        Next
        ' Picks the unit label from the forest type code; a code outside these groups leaves the
        ' label's previous text in place.
        Select Case ForestTypeLookup.EditValue
            Case "110", "610", "410", "320", "310", "520", "800", "900"
                LabelDanWei.Text = "平方公里"
            Case "210", "730", "710", "510"
                LabelDanWei.Text = "公里"
            Case "720"
                LabelDanWei.Text = "亩"
            Case "420"
                LabelDanWei.Text = "亿立方米"
        End Select

    End Sub

    ''' <summary>
    ''' Second level: reloads the names for the chosen type and area. It reads AreaComboBox.Text, so
    ''' the text must already show the new selection.
    ''' </summary>
    Private Sub GYLXBMX_SSQW_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AreaComboBox.SelectedIndexChanged
        Me.StqwmcComboBox.Properties.Items.Clear()
        Me.StqwmcComboBox.Text = ""
        Me.ForestTypeDescriptionEdit.EditValue = ""
        Dim sSQL As String
        sSQL = "select stqwmc from STQW where lbdm='" & SqlText(ForestTypeLookup.EditValue) & "' and qwmc='" & SqlText(AreaComboBox.Text) & "'"
        Dim ds As New DataSet
        ds = gDataOperator.GetDS(sSQL)
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Me.StqwmcComboBox.Properties.Items.Add(ds.Tables(0).Rows(i).Item(0))
        Next

    End Sub

    ''' <summary>
    ''' Third level: shows the qwms description for the type, area and name. A missing row or a
    ''' DBNull value leaves the description empty.
    ''' </summary>
    Private Sub GYLXBMX_STQWMC_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StqwmcComboBox.SelectedIndexChanged
        Me.ForestTypeDescriptionEdit.EditValue = ""
        Dim sSQL As String
        sSQL = "select qwms from STQW where lbdm='" & SqlText(ForestTypeLookup.EditValue) & "' and qwmc='" & SqlText(AreaComboBox.Text) & "' and stqwmc='" & SqlText(StqwmcComboBox.Text) & "'"
        Dim ds As New DataSet
        ds = gDataOperator.GetDS(sSQL)
        If ds.Tables(0).Rows.Count > 0 Then
            If ds.Tables(0).Rows(0).Item(0) IsNot DBNull.Value Then
                Me.ForestTypeDescriptionEdit.EditValue = ds.Tables(0).Rows(0).Item(0)
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Does nothing; this control fills its lists in the Load handler and the cascade handlers.
    ''' </summary>
    Public Overrides Sub FillSelectList()

    End Sub
End Class
