' Whenever one of six code editors loses focus, its value is replaced by what GetCharactersByCode
' returns for that editor and its current value. The handlers are alike, share no state, and each
' touches only its own editor.
Partial Public Class UCInputXiaoBanDaiMa
    Inherits UCInputBase

    ''' <summary>
    ''' The Handles clause, not the method name, decides which editor this runs for; here it is
    ''' SecondCodeEdit.
    ''' </summary>
    Private Sub GYLXBMX_SSFQ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SecondCodeEdit.LostFocus
        Me.SecondCodeEdit.EditValue = GetCharactersByCode(Me.SecondCodeEdit, Me.SecondCodeEdit.EditValue)
    End Sub

    ''' <summary>
    ''' HmhcdEdit fills the third place in this set of editors.
    ''' </summary>
    Private Sub OnThirdCodeEditLostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HmhcdEdit.LostFocus
        Me.HmhcdEdit.EditValue = GetCharactersByCode(Me.HmhcdEdit, Me.HmhcdEdit.EditValue)
    End Sub

    Private Sub GYLXBMX_SMHCD_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FourthCodeEdit.LostFocus
        Me.FourthCodeEdit.EditValue = GetCharactersByCode(Me.FourthCodeEdit, Me.FourthCodeEdit.EditValue)
    End Sub

    Private Sub GYLXBMX_STGNDJ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FifthCodeEdit.LostFocus
        Me.FifthCodeEdit.EditValue = GetCharactersByCode(Me.FifthCodeEdit, Me.FifthCodeEdit.EditValue)
    End Sub

    Private Sub GYLXBMX_GHXS_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SixthCodeEdit.LostFocus
        Me.SixthCodeEdit.EditValue = GetCharactersByCode(Me.SixthCodeEdit, Me.SixthCodeEdit.EditValue)
    End Sub

    ''' <summary>
    ''' FirstCodeEdit's handler is declared last, but declaration order has no effect on when
    ''' handlers run.
    ''' </summary>
    Private Sub GYLXBMX_YSSZ_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstCodeEdit.LostFocus
        Me.FirstCodeEdit.EditValue = GetCharactersByCode(Me.FirstCodeEdit, Me.FirstCodeEdit.EditValue)
    End Sub

End Class
