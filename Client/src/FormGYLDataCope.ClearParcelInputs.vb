' Empties a fixed set of the form's GYLXBMX_ input editors by assigning an empty string to each
' editor's EditValue.
Partial Public Class FormGYLDataCope
    Inherits FormDataEdit

    ''' <summary>
    ''' Assigns an empty string rather than Nothing to each EditValue, and only the editors named
    ''' below are reset; any other field on the form keeps its current value.
    ''' </summary>
    Private Sub XbLrToNull()
        ' No assignment depends on another, so editors can be added, removed or reordered in this
        ' list without changing the others.
        Me.GYLXBMX_AJCS.EditValue = ""
        Me.GYLXBMX_BGYY.EditValue = ""
        Me.GYLXBMX_EJLZ.EditValue = ""
        Me.GYLXBMX_GHXS.EditValue = ""
        Me.GYLXBMX_GYLDL.EditValue = ""
        Me.GYLXBMX_GYLLX.EditValue = ""
        Me.GYLXBMX_GYLQS.EditValue = ""
        Me.GYLXBMX_JYXS.EditValue = ""
        Me.GYLXBMX_LCJG.EditValue = ""
        Me.GYLXBMX_LMQS.EditValue = ""
        Me.GYLXBMX_LQZH.EditValue = ""
        Me.GYLXBMX_LZ.EditValue = ""
        Me.GYLXBMX_MMXJ.EditValue = ""
        Me.GYLXBMX_MMZS.EditValue = ""
        Me.GYLXBMX_PD.EditValue = ""
        Me.GYLXBMX_PJSG.EditValue = ""
        Me.GYLXBMX_PW.EditValue = ""
        Me.GYLXBMX_PX.EditValue = ""
        Me.GYLXBMX_QY.EditValue = ""
        Me.GYLXBMX_SSFQ.EditValue = ""
        Me.GYLXBMX_STQWFL.EditValue = ""
        Me.GYLXBMX_SZJG.EditValue = ""
        Me.GYLXBMX_XBMJ.EditValue = ""
        Me.GYLXBMX_YBD.EditValue = ""
        Me.GYLXBMX_YSSZ.EditValue = ""
        Me.GYLXBMX_ZBGD.EditValue = ""
        Me.GYLXBMX_ZH.EditValue = ""
        Me.GYLXBMX_ZLZS.EditValue = ""
        Me.GYLXBMX_DJXBH.EditValue = ""
        Me.GYLXBMX_PJXJ.EditValue = ""
    End Sub
End Class
