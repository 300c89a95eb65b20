' Edits one DDJCSJ record, keyed by CUN, NF and BIANHAO, through DevExpress editors on a
' FormDataEdit base. Load fills the dictionary dropdowns and the unit lookup and runs the select
' build for the key values. It then splits the two stored decimal coordinates into degree, minute
' and second text boxes and locks the key and district editors. Save joins those boxes back into
' decimals before running the update build with the same table description. District lookups
' cascade from unit to XIANG to village, the eco-location choice refills the zone-name list, and
' Enter moves focus through the fields in a fixed order, ending in a save.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Public Class FixedPointMonitorEditForm
    Inherits FormDataEdit

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Joins degree, minute and second text into one decimal value: seconds/60 is added to minutes,
    ''' and that sum/60 is added to degrees. Example: "120","30","36" gives 36/60 + 30 = 30.6, then
    ''' 120 + 30.6/60 = 120.51, which reverses JWDFromNumber2Str. CInt rounds each part to a whole
    ''' number and throws on empty or non-numeric text. The result is a Single, so only about seven
    ''' significant digits survive.
    ''' </summary>
    Private Function JWDFromStr2Number(ByVal strDu As String, ByVal strFen As String, ByVal strMiao As String) As Single
        Dim JWD As Single
        JWD = CInt(strMiao) / 60 + CInt(strFen)
        Return CInt(strDu) + JWD / 60
    End Function
    ''' <summary>
    ''' Splits a decimal value into "degrees,minutes,seconds". The total seconds are rounded by
    ''' CInt first, so minutes and degrees carry and the seconds part never reads 60. Example:
    ''' 120.51 gives 433836 seconds, which is "120,30,36". The caller takes the text of an editor,
    ''' so empty text fails the conversion to Single.
    ''' </summary>
    Private Function JWDFromNumber2Str(ByVal JWD As Single) As String
        Dim JWDStr As String
        Dim iMiao As Integer = CInt(CDbl(JWD) * 3600)
        ' Int floors before CInt, so a negative value rounds down. Example: -0.5 is -1800 seconds,
        ' iDu becomes -1 and 1800 seconds remain, giving "-1,30,0".
        Dim iDu As Integer = CInt(Int(iMiao / 3600))
        iMiao = iMiao - iDu * 3600
        JWDStr = iDu & "," & iMiao \ 60 & "," & iMiao Mod 60
        Return JWDStr
    End Function

    Private Sub FillQWMC()
        Dim sql As String
        Dim ds As DataSet
        ' BIANHAO is quoted with its apostrophes doubled, but NF is appended unquoted, so YearEdit
        ' must hold a number for the SQL to parse.
        sql = "select STQWMC from DDJCSJ where BIANHAO='" & Replace(Me.CodeEdit.EditValue & "", "'", "''") & "' and NF=" & Me.YearEdit.EditValue & ""
        ds = New DataSet
        ds = gDataOperator.GetDS(sql)
        ' Only the first row is used; with no rows the combo keeps its current selection.
        If ds.Tables(0).Rows.Count > 0 Then
            Me.EcoZoneNameCombo.SelectedItem = ds.Tables(0).Rows(0).Item(0)
        End If
    End Sub

    Private Sub FormGYLDDjc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Const SqlCode As String = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
        ' The six underscores in LIKE match codes of exactly six characters, so only those
        ' districts are offered in UnitNameLookUp.
        Const sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        Dim ds As DataSet
        Dim TableInfo(0) As tTableInfo
        Dim jwd As String()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim TableCode() As String = {"DDJCSJ"}
        ds = New DataSet

        ds = CType(gDataOperator.GetCodeDict(TableCode), DataSet)
        InitPageDropdownList(ds)

        ds = gDataOperator.GetDS(sql)
        Me.InitLookUpList(Me.UnitNameLookUp, ds, True)
        ' The two key arrays follow the same order, CUN, NF, BIANHAO, and the same description is
        ' built again in BTNSAVE_Click.
        mXmlInfo = GetFiledsRuleInfoXML(SqlCode)
        TableInfo(0).TableName = "DDJCSJ"
        TableInfo(0).KeyFieldNames = New String() {"CUN", "NF", "BIANHAO"}
        TableInfo(0).KeyControlValues = New String() {"DDJCSJ_CUN", "DDJCSJ_NF", "DDJCSJ_BIANHAO"}
        ' The key editors get iCUN, iNF and iLB before the select build runs. FillQWMC and the
        ' coordinate split come after it, so they read whatever values that build left in the
        ' controls.
        Me.VillageLookUp.EditValue = iCUN
        Me.YearEdit.EditValue = iNF
        Me.CodeEdit.EditValue = iLB
        Me.CreateSQLBuilderBycontrols(mXmlInfo, TableInfo, enumBuildType.enumSelect)
        FillQWMC()
        ReDim jwd(3)

        ' AuxLatLongEdit2 feeds the Dong boxes and AuxLatLongEdit feeds the Bei boxes;
        ' BTNSAVE_Click uses the same pairing in reverse. Splitting on the comma gives exactly
        ' three parts, at indexes 0 to 2.
        jwd = Split(JWDFromNumber2Str(AuxLatLongEdit2.Text), ",")
        Me.TextEditDongDu.Text = jwd(0)
        Me.TextEditDongFen.Text = jwd(1)
        Me.TextEditDongMiao.Text = jwd(2)

        jwd = Split(JWDFromNumber2Str(AuxLatLongEdit.Text), ",")
        Me.TextEditBeiDu.Text = jwd(0)
        Me.TextEditBeiFen.Text = jwd(1)
        Me.TextEditBeiMiao.Text = jwd(2)

        ' The key and district editors are locked, so the update in BTNSAVE_Click is built from
        ' the same key values that were loaded.
        Me.UnitNameLookUp.Enabled = False
        Me.VillageLookUp.Enabled = False
        Me.DDJCSJ_XIANG.Enabled = False
        Me.YearEdit.Enabled = False
        Me.CodeEdit.Enabled = False

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Refills DDJCSJ_XIANG with the districts that GetDistAndNextWhereClause selects for the
    ''' chosen unit code. DISTNAME is shown and DISTCODE becomes the value. The columns are cleared
    ''' first, so repeated changes don't stack duplicate columns, and the code column is given width
    ''' 0.
    ''' </summary>
    Private Sub DDJCSJ_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitNameLookUp.EditValueChanged
        Dim ds As New DataSet
        Dim aDots As New Microsoft.VisualBasic.Collection
        aDots.Add(Me.UnitNameLookUp.EditValue)
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(aDots)

        ds = gDataOperator.GetDS(sql)

        Me.DDJCSJ_XIANG.Properties.DataSource = ds.Tables(0)
        Me.DDJCSJ_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.DDJCSJ_XIANG.Properties.ValueMember = "DISTCODE"
        Me.DDJCSJ_XIANG.Properties.Columns.Clear()
        With Me.DDJCSJ_XIANG.Properties.Columns
            .Add(New LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub
    ''' <summary>
    ''' Follows the same pattern one level down: the chosen XIANG code refills VillageLookUp, so a
    ''' unit change followed by a XIANG change carries through to the village list.
    ''' </summary>
    Private Sub DDJCSJ_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DDJCSJ_XIANG.EditValueChanged
        Dim ds As New DataSet
        Dim aDots As New Microsoft.VisualBasic.Collection
        aDots.Add(Me.DDJCSJ_XIANG.EditValue)
        Dim sql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(aDots)

        ds = gDataOperator.GetDS(sql)

        Me.VillageLookUp.Properties.DataSource = ds.Tables(0)
        Me.VillageLookUp.Properties.DisplayMember = "DISTNAME"
        Me.VillageLookUp.Properties.ValueMember = "DISTCODE"
        Me.VillageLookUp.Properties.Columns.Clear()
        With Me.VillageLookUp.Properties.Columns
            .Add(New LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click
        Dim TableInfo(0) As tTableInfo
        Const SqlCode As String = "select * from ts_datadictionary where tablecode in ('DDJCSJ')"
        ' mXmlInfo is fetched again on every save rather than reused from Load.
        mXmlInfo = GetFiledsRuleInfoXML(SqlCode)
        TableInfo(0).TableName = "DDJCSJ"
        TableInfo(0).KeyFieldNames = New String() {"CUN", "NF", "BIANHAO"}
        TableInfo(0).KeyControlValues = New String() {"DDJCSJ_CUN", "DDJCSJ_NF", "DDJCSJ_BIANHAO"}
        ' The coordinate boxes are folded back into the two coordinate editors before the update
        ' build, so the update reads the new decimals. A blank or non-numeric box throws in CInt
        ' here, before the update call.
        Me.AuxLatLongEdit2.EditValue = JWDFromStr2Number(Me.TextEditDongDu.Text, Me.TextEditDongFen.Text, Me.TextEditDongMiao.Text)
        Me.AuxLatLongEdit.EditValue = JWDFromStr2Number(Me.TextEditBeiDu.Text, Me.TextEditBeiFen.Text, Me.TextEditBeiMiao.Text)
        Me.CreateSQLBuilderBycontrols(mXmlInfo, TableInfo, enumBuildType.enumUpdate)

        ' Reached only when the update call returns without an exception.
        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Choosing an eco-location clears the zone-name items and value, then lists the qwmc values
    ''' from STQW whose lb equals the lookup's displayed Text rather than its EditValue, in query
    ''' order. If this runs after FillQWMC, the zone name that FillQWMC selected is cleared.
    ''' </summary>
    Private Sub DDJCSJ_STQW_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcoLocationLookUp.EditValueChanged
        Dim sql As String
        Dim ds As DataSet
        Dim i As Integer
        Me.EcoZoneNameCombo.Properties.Items.Clear()
        Me.EcoZoneNameCombo.EditValue = ""
        sql = "select qwmc from STQW where lb='" & Replace(Me.EcoLocationLookUp.Text, "'", "''") & "'"
        ds = New DataSet
        ds = gDataOperator.GetDS(sql)
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Me.EcoZoneNameCombo.Properties.Items.Add(ds.Tables(0).Rows(i).Item(0))
        Next

    End Sub
    ''' <summary>
    ''' Enter is detected by comparing Asc of the key character with Keys.Enter, whose value is 13;
    ''' any other key is left alone. Each handler below moves focus one step along a fixed chain.
    ''' </summary>
    Private Sub DDJCSJ_BIANHAO_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CodeEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.AuxLatLongEdit2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The chain runs from the code field through the two coordinate editors and on to the boundary
    ''' document number.
    ''' </summary>
    Private Sub DDJCSJ_DJ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AuxLatLongEdit2.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.AuxLatLongEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_BW_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AuxLatLongEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.BoundaryDocNumberEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_JDSH_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BoundaryDocNumberEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.UnitNatureLookUp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' From here the chain continues through the area, slope, ownership, land and forest type,
    ''' stand and stock fields, in that order.
    ''' </summary>
    Private Sub DDJCSJ_XBLX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UnitNatureLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SubCompartmentAreaEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_XBMJ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubCompartmentAreaEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SlopeAspectLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SlopeAspectLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SlopePositionLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PW_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SlopePositionLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SlopeDegreeEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PD_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SlopeDegreeEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.LandOwnershipLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_TDQS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LandOwnershipLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.ForestOwnershipLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_LMQS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ForestOwnershipLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.LandTypeLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_DL_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LandTypeLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.ForestTypeLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_LZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ForestTypeLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.ForestRightNumberEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_LQZH_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ForestRightNumberEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.OriginLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_QY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OriginLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.StandStructureEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_SZJG_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StandStructureEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.StandAgeGroupLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_LZU_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StandAgeGroupLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.AverageDbhEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PJXJ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AverageDbhEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.AverageHeightEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_PJSG_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AverageHeightEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.DominantSpeciesLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_YSSZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DominantSpeciesLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.VegCoverEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_ZBGD_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles VegCoverEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.CanopyDensityEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_YBD_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CanopyDensityEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.PerAreaStemCountEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_MMZS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PerAreaStemCountEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.PerAreaVolumeEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_MMXJ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PerAreaVolumeEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.StemCountEdit.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_ZLZS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StemCountEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.ManagementFormLookUp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' From here focus passes to the sub-zone, the eco-location and the zone name, and finally to
    ''' the description.
    ''' </summary>
    Private Sub DDJCSJ_GHXS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ManagementFormLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.SubZoneCombo.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_SSFQ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SubZoneCombo.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.EcoLocationLookUp.Focus()
        End If
    End Sub

    Private Sub DDJCSJ_STQW_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EcoLocationLookUp.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.EcoZoneNameCombo.Focus()
        End If
    End Sub
    Private Sub DDJCSJ_STQWMC_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EcoZoneNameCombo.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.EcoLocationDescEdit.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the last field saves directly. BTNSAVE_Click ignores sender and e, so passing
    ''' Nothing works, and the same conversion errors and message apply as with the button.
    ''' </summary>
    Private Sub DDJCSJ_STQWMS_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EcoLocationDescEdit.KeyPress
        If Asc(e.KeyChar) = Keys.Enter Then
            Me.BTNSAVE_Click(Nothing, Nothing)
        End If
    End Sub


End Class
