' Keyboard and focus handlers for the land detail input control. Pressing Enter on BTNimg runs the
' same code as clicking it, and each of the listed editors turns its text black whenever it
' receives focus. The handlers share no state beyond the editors' own Appearance settings. Each
' one acts only on the editor named in its body.
Imports System.Resources
Imports DevExpress.XtraEditors

Partial Public Class LandDetailInputControl
    Inherits Client.UCInputBase

    ''' <summary>
    ''' Lets keyboard users trigger the image button: when the key pressed is Enter, the click
    ''' handler is called directly.
    ''' </summary>
    Private Sub BTNimg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BTNimg.KeyPress
        ' Asc gives the character code of the typed key. Enter arrives as a carriage return, code
        ' 13, which equals the numeric value of Keys.Enter, so the Char code and the enum member
        ' compare equal. Any other key falls through with no effect.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Both arguments are passed as Nothing, so any click logic that reads sender or e gets
            ' Nothing on this path instead of the button and its event data.
            Call Me.BTNimg_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, decides which control a handler serves; this one
    ''' fires for ProtectionGradeLookup. Setting ForeColor through Properties.Appearance changes the
    ''' editor's text color, so whatever color it had before is replaced by black as soon as the
    ''' user enters the field.
    ''' </summary>
    Private Sub GYLXBMX_BHDJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProtectionGradeLookup.GotFocus
        Me.ProtectionGradeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_DWXZ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnitTypeLookup.GotFocus
        Me.UnitTypeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Here the method name and the handled control match, unlike most handlers in this group; the
    ''' behaviour is the same either way.
    ''' </summary>
    Private Sub GYLXBMX_JDSH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_JDSH.GotFocus
        Me.GYLXBMX_JDSH.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_HB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContractNumberEdit.GotFocus
        Me.ContractNumberEdit.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_TDQS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles LandOwnershipLookup.GotFocus
        Me.LandOwnershipLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_LMQS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestOwnershipLookup.GotFocus
        Me.ForestOwnershipLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_DL_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoadLookup.GotFocus
        Me.RoadLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_LZ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BuildingLookup.GotFocus
        Me.BuildingLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' GotFocus fires on every focus gain, not only the first, so the color is reset each time the
    ''' user comes back to this field.
    ''' </summary>
    Private Sub GYLXBMX_SLJKDJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuantityGradeLookup.GotFocus
        Me.QuantityGradeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_QLJG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles QljgLookUp.GotFocus
        Me.QljgLookUp.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_STQW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestTypeLookup.GotFocus
        Me.ForestTypeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Combo box editors follow the same pattern as the lookups: gaining focus only changes the
    ''' text color and leaves the selected value alone.
    ''' </summary>
    Private Sub GYLXBMX_SSQW_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AreaComboBox.GotFocus
        Me.AreaComboBox.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_STQWMC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles StqwmcComboBox.GotFocus
        Me.StqwmcComboBox.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_STQWMS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestTypeDescriptionEdit.GotFocus
        Me.ForestTypeDescriptionEdit.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_SSFQ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubdivisionLookup.GotFocus
        Me.SubdivisionLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_HMHCD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HouseholdCodeLookup.GotFocus
        Me.HouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_SMHCD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubHouseholdCodeLookup.GotFocus
        Me.SubHouseholdCodeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_STGNDJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ForestGradeLookup.GotFocus
        Me.ForestGradeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_GHXS_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlanningTypeLookup.GotFocus
        Me.PlanningTypeLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Only the appearance changes; the editor's value and any binding behind it are untouched by
    ''' this handler.
    ''' </summary>
    Private Sub GYLXBMX_LB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_LB.GotFocus
        Me.GYLXBMX_LB.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_XB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XB.GotFocus
        Me.GYLXBMX_XB.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_ZU_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZuComboBox.GotFocus
        Me.ZuComboBox.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Plain text editors are reset the same way, and the text typed so far stays as it is.
    ''' </summary>
    Private Sub GYLXBMX_XDM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles XdmEdit.GotFocus
        Me.XdmEdit.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_QY_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DistrictLookup.GotFocus
        Me.DistrictLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_SZJG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SzjgComboBox.Properties.Appearance.ForeColor = Color.Black
    End Sub

    Private Sub GYLXBMX_LZU_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles HouseholdUnitLookup.GotFocus
        Me.HouseholdUnitLookup.Properties.Appearance.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Like every handler above that has a Handles clause, it is bound to exactly one editor, and
    ''' it refers to that editor through Me rather than through the sender argument.
    ''' </summary>
    Private Sub GYLXBMX_BCQSND_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BcqsndEdit.GotFocus
        Me.BcqsndEdit.Properties.Appearance.ForeColor = Color.Black
    End Sub
End Class
