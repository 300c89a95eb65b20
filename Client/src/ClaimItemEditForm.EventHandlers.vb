Imports Quanevo.GIS.DevExpressFormControlsChineseLocalizer
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports Quanevo.MIS.StringOperator
Imports Utilities
Imports LoginService
Imports Quanevo.SmartClient.BaseModule
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinStatusBar
Partial Public Class ClaimItemEditForm
    Inherits FormDataEdit

    '添加：隐藏所有CheckBox的选择信息
    Private Sub GBoxNotSee()
        ' Hides all twelve option groups. After CheckBoxNotChecked, this also covers any group
        ' that was visible while its check box was already unchecked, because no CheckedChanged
        ' event fires for that box.
        Me.ChclGroup.Visible = False
        Me.FhldGroup.Visible = False
        Me.FzOtherGroup.Visible = False
        Me.FhgldGroup.Visible = False
        Me.JcOtherGroup.Visible = False
        Me.PhqcGroup.Visible = False
        Me.RgfGroup.Visible = False
        Me.SlfhOtherGroup.Visible = False
        Me.YjGroup.Visible = False
        Me.YxGroup.Visible = False
        Me.ZlfGroup.Visible = False
        Me.ZydasbGroup.Visible = False
    End Sub
    '添加：取消所有CheckBox的选择信息 
    Private Sub CheckBoxNotChecked()
        ' Returns to the first tab before the check boxes are cleared. Each box below that was
        ' checked raises its CheckedChanged handler, which hides its group and blanks its three
        ' fields through GBoxSeeOrNo. A box that was already unchecked raises nothing.
        Me.XtraTabControl1.SelectedTabPageIndex = 0
        Me.GYLBCJJ_Checkchcl.Checked = False
        Me.FhgldCheck.Checked = False
        Me.FhldCheck.Checked = False
        Me.FzOtherCheck.Checked = False
        Me.JcOtherCheck.Checked = False
        Me.PhqcCheck.Checked = False
        Me.RgfCheck.Checked = False
        Me.SlfhOtherCheck.Checked = False
        Me.YjCheck.Checked = False
        Me.GYLBCJJ_Checkyx.Checked = False
        Me.ZlfCheck.Checked = False
        Me.ZydasbCheck.Checked = False
    End Sub
    '显示作业方法：显示或隐藏Group
    Private Sub GBoxSeeOrNo(ByVal iCheckBox As CheckEdit, ByVal iGroupBox As GroupBox, _
                         ByVal iText1 As TextEdit, ByVal iText2 As TextEdit, ByVal iText3 As TextEdit)
        ' Each CheckedChanged handler calls this helper with one check box, its group and three
        ' editors. A checked box only shows the group. Unchecking hides it and blanks all three
        ' editors, so hidden fields never keep old values.
        Try
            If iCheckBox.Checked = True Then
                iGroupBox.Visible = True
            Else
                iGroupBox.Visible = False
                iText1.EditValue = ""
                iText2.EditValue = ""
                iText3.EditValue = ""
            End If
        Catch ex As Exception
            ' Any exception from the toggle is shown in a message box and not rethrown, so the
            ' event handler that called this returns normally.
            MsgBox(ex)
        End Try
    End Sub

    Private Sub OnFormLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing the boxes before hiding the groups lets the handlers blank the fields first.
        ' GBoxNotSee then hides every group, whatever its check state.
        CheckBoxNotChecked()
        GBoxNotSee()
        Dim mDataset As DataSet

        ' VB sizes arrays by upper bound, so this array holds exactly one code name.
        Dim mTableCode() As String = New String(0) {}

        mTableCode(0) = "GYLXBMX"

        mDataset = New DataSet

        mDataset = modConst.gDataOperator.GetCodeDict(mTableCode)
        ' The code dictionary for the single requested code name fills the page's drop-down lists.
        Me.InitPageDropdownList(mDataset)

        Dim mSQLClause As String

        ' Each underscore in LIKE matches exactly one character, so only districts whose DISTCODE
        ' is exactly six characters long reach the top-level list. For example, a six-character
        ' code matches and a nine-character code does not.
        mSQLClause = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"

        mDataset = modConst.gDataOperator.GetDS(mSQLClause)
        Me.InitLookUpList(Me.UnitLookUp, mDataset, True)

        ' A form opened with Tag "update" hides the list button. Other Tag values leave the button
        ' visible.
        If Me.Tag = "update" Then
            Me.btnList.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the township list each time the district changes. The village list is not rebound
    ''' here; that waits until a township is picked.
    ''' </summary>
    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnitLookUp.EditValueChanged
        Dim mSQL As String
        Dim mDataSet As New DataSet
        Dim mDistList As New Collection

        ' The selected district code is the only parent passed to the shared where-clause helper,
        ' so the township and village lists apply the same parent-to-child rule.
        mDistList.Add(UnitLookUp.EditValue)
        mSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(mDistList)
        mDataSet = modConst.gDataOperator.GetDS(mSQL)

        ' The query result is bound directly, so an empty result leaves the township list with no
        ' rows.
        Me.TownLookUp.Properties.DataSource = mDataSet.Tables(0)
        Me.TownLookUp.Properties.DisplayMember = "DISTNAME"
        Me.TownLookUp.Properties.ValueMember = "DISTCODE"

        Dim mcolumninfo As LookUpColumnInfoCollection

        ' Clearing first stops a second copy of the two columns from being added on every district
        ' change.
        Me.TownLookUp.Properties.Columns.Clear()
        mcolumninfo = Me.TownLookUp.Properties.Columns
        mcolumninfo.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        mcolumninfo.Add(New LookUpColumnInfo("DISTCODE", "", 0))


    End Sub

    ''' <summary>
    ''' Same cascade one level down: the chosen township code is the parent for the village list.
    ''' </summary>
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TownLookUp.EditValueChanged
        Dim mSQL As String
        Dim mDataSet As New DataSet
        Dim mDistList As New Collection

        mDistList.Add(TownLookUp.EditValue)
        mSQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & StringOperator.GetDistAndNextWhereClause(mDistList)
        mDataSet = modConst.gDataOperator.GetDS(mSQL)

        Me.VillageLookUp.Properties.DataSource = mDataSet.Tables(0)
        Me.VillageLookUp.Properties.DisplayMember = "DISTNAME"
        Me.VillageLookUp.Properties.ValueMember = "DISTCODE"

        Dim mcolumninfo As LookUpColumnInfoCollection

        ' Cleared for the same reason as the township columns, so repeated township changes do not
        ' stack columns.
        Me.VillageLookUp.Properties.Columns.Clear()
        mcolumninfo = Me.VillageLookUp.Properties.Columns
        mcolumninfo.Add(New LookUpColumnInfo("DISTNAME", "", 300))
        mcolumninfo.Add(New LookUpColumnInfo("DISTCODE", "", 0))
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' After the message, the form returns to its opening state: unchecking first lets each
        ' handler blank its fields, then every group is hidden.
        MsgBox("数据保存成功！", MsgBoxStyle.Information, "系统提示")
        CheckBoxNotChecked()
        GBoxNotSee()
    End Sub
    '添加事项 ：跳转确定
    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click
        ' Opens modally, so this form waits until the list window closes, and then that window is
        ' disposed.
        Dim frm As New FormGYLGGGLZCList
        frm.ShowDialog()
        frm.Dispose()
    End Sub
    '添加事项 ：CheckBoxClicked
    Private Sub GYLBCJJ_Checkfhgld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FhgldCheck.CheckedChanged
        ' Every handler below follows one pattern: it passes its check box, its group and that
        ' group's three editors to GBoxSeeOrNo. Adding a new option means adding a group, a
        ' handler and a line in both reset methods.
        GBoxSeeOrNo(Me.FhgldCheck, Me.FhgldGroup, Me.FhgldUnit, Me.GYLBCJJ_Checkfhgld_sl, Me.GYLBCJJ_Checkfhgld_je)
    End Sub
    Private Sub GYLBCJJ_Checkfhld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FhldCheck.CheckedChanged
        GBoxSeeOrNo(Me.FhldCheck, Me.FhldGroup, Me.GYLBCJJ_Checkfhld_dw, Me.GYLBCJJ_Checkfhld_sl, Me.GYLBCJJ_Checkfhld_je)
    End Sub
    Private Sub GYLBCJJ_Checkphqc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PhqcCheck.CheckedChanged
        GBoxSeeOrNo(Me.PhqcCheck, Me.PhqcGroup, Me.PhqcUnit, Me.PhqcQuantity, Me.GYLBCJJ_Checkphqc_je)
    End Sub
    Private Sub GYLBCJJ_CheckSLFHqita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SlfhOtherCheck.CheckedChanged
        GBoxSeeOrNo(Me.SlfhOtherCheck, Me.SlfhOtherGroup, Me.SlfhOtherUnit, Me.GYLBCJJ_CheckSLFHqita_sl, Me.GYLBCJJ_CheckSLFHqita_je)
    End Sub
    Private Sub GYLBCJJ_Checkyj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YjCheck.CheckedChanged
        GBoxSeeOrNo(Me.YjCheck, Me.YjGroup, Me.PrimaryUnit, Me.GYLBCJJ_Checkyj_sl, Me.GYLBCJJ_Checkyj_je)
    End Sub
    Private Sub GYLBCJJ_Checkyx_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLBCJJ_Checkyx.CheckedChanged
        GBoxSeeOrNo(Me.GYLBCJJ_Checkyx, Me.YxGroup, Me.GYLBCJJ_Checkyx_dw, Me.GYLBCJJ_Checkyx_sl, Me.GYLBCJJ_Checkyx_je)
    End Sub
    Private Sub GYLBCJJ_Checkchcl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLBCJJ_Checkchcl.CheckedChanged
        GBoxSeeOrNo(Me.GYLBCJJ_Checkchcl, Me.ChclGroup, Me.GYLBCJJ_Checkchcl_dw, Me.GYLBCJJ_Checkchcl_sl, Me.GYLBCJJ_Checkchcl_je)
    End Sub
    Private Sub GYLBCJJ_CheckFZqita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FzOtherCheck.CheckedChanged
        GBoxSeeOrNo(Me.FzOtherCheck, Me.FzOtherGroup, Me.AuxiliaryOtherUnit, Me.AuxiliaryOtherQuantity, Me.AuxiliaryOtherAmount)
    End Sub
    Private Sub GYLBCJJ_Checkzlf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZlfCheck.CheckedChanged
        GBoxSeeOrNo(Me.ZlfCheck, Me.ZlfGroup, Me.ManufactureUnit, Me.ManufactureQuantity, Me.GYLBCJJ_Checkzlf_je)
    End Sub
    Private Sub GYLBCJJ_Checkrgf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RgfCheck.CheckedChanged
        GBoxSeeOrNo(Me.RgfCheck, Me.RgfGroup, Me.LabourUnit, Me.GYLBCJJ_Checkrgf_sl, Me.GYLBCJJ_Checkrgf_je)
    End Sub
    Private Sub GYLBCJJ_Checkzydasb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZydasbCheck.CheckedChanged
        GBoxSeeOrNo(Me.ZydasbCheck, Me.ZydasbGroup, Me.MainItemUnit, Me.MainItemQuantity, Me.MainItemAmount)
    End Sub
    Private Sub GYLBCJJ_CheckJCqita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JcOtherCheck.CheckedChanged
        GBoxSeeOrNo(Me.JcOtherCheck, Me.JcOtherGroup, Me.BasicOtherUnit, Me.GYLBCJJ_CheckJCqita_sl, Me.GYLBCJJ_CheckJCqita_je)
        ' This option has a fourth editor that GBoxSeeOrNo does not touch, so the remark is
        ' blanked here whenever the box is unchecked.
        If Me.JcOtherCheck.Checked <> True Then
            Me.BasicOtherRemark.EditValue = ""
        End If
    End Sub

End Class
