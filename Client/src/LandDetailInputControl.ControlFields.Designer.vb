Partial Class LandDetailInputControl
#Region " Component Designer generated code "

    Inherits UCInputBase

    Friend WithEvents UseYearLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ProtectionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents AreaComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents StqwmcComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelDanWei As System.Windows.Forms.Label
    Friend WithEvents XEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents YEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents SzjgComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XdmEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ZuComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents LabelHLY As System.Windows.Forms.Label
    Friend WithEvents HlyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CmzAddButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BtnAzzcAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents QljgLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BcqsndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_EDITFLAG As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label

#End Region
End Class
