Partial Class ClaimItemEditForm
    Inherits FormDataEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    Friend WithEvents VillageLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TownLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents UnitLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl

    Friend WithEvents GYLBCJJ_Checkyx_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkyx_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BasicOtherRemark As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrimaryUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkyj_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkyj_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkchcl_dw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_CheckJCqita_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkchcl_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkchcl_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuxiliaryOtherUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_CheckJCqita_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BasicOtherUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuxiliaryOtherQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainItemQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AuxiliaryOtherAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainItemAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkfhld_dw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkfhld_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkfhld_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FhgldUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkfhgld_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkfhgld_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MainItemUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhqcUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkphqc_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhqcQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SlfhOtherUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_CheckSLFHqita_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GYLBCJJ_CheckSLFHqita_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SlfhOtherCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnList As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FhgldGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ZlfCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RgfCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ZydasbCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents JcOtherCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents YjCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GYLBCJJ_Checkyx As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GYLBCJJ_Checkchcl As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FzOtherCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FhgldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FhldCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PhqcCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RgfGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ZlfGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ZydasbGroup As System.Windows.Forms.GroupBox
    Friend WithEvents JcOtherGroup As System.Windows.Forms.GroupBox
    Friend WithEvents YxGroup As System.Windows.Forms.GroupBox
    Friend WithEvents YjGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ChclGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FzOtherGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FhldGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PhqcGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SlfhOtherGroup As System.Windows.Forms.GroupBox
    Friend WithEvents GYLBCJJ_Checkzlf_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ManufactureQuantity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ManufactureUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkrgf_je As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkrgf_sl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabourUnit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLBCJJ_Checkyx_dw As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
End Class
