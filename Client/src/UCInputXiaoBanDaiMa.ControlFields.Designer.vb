Partial Class UCInputXiaoBanDaiMa
    Inherits UCInputBase
    Friend WithEvents FourthCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FifthCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SixthCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_QSZMC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_TDSYQS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_LMSYQS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_BAOHUDJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_SSQW As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelDanWei As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_X As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_Y As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_ZU As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GYLXBMX_SZJG As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_QLJG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_BCQSND As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
End Class
