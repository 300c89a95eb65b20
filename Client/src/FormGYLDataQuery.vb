' Declares the designer-side half of a data query form derived from FormDataEdit. The constructor
' builds the controls through InitializeComponent, and the Dispose override releases the
' components container before handing off to the base class. The WithEvents fields cover lookup
' editors, text boxes, group boxes, six tab pages and four buttons. A few form-level fields hold
' state.
Option Strict Off
Option Explicit On

Partial Public Class FormGYLDataQuery
    Inherits FormDataEdit

    ''' <summary>
    ''' Form-level reference to a UCInputBase input control; it is Nothing until something assigns
    ''' it.
    ''' </summary>
    Dim oUCModule As UCInputBase
#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' MyBase.New must be the first statement, so the FormDataEdit setup runs before
    ''' InitializeComponent creates this form's controls.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()

    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; on the finalizer path
        ' they may already have been collected.
        If disposing Then
            ' components stays Nothing when no container was created, so this check avoids a null
            ' reference during disposal.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is disposed on both paths so FormDataEdit can release its own resources.
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses; each field is
    ''' Nothing until a control is assigned to it.
    ''' </summary>
    Friend WithEvents GYLXBMX_CUN As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GYLXBMX_XIANG As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_DWMC As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxEdit1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_xbcx As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_hlycx As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_ggglzccx As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_nhbczjcx As System.Windows.Forms.GroupBox
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_fybzjf As System.Windows.Forms.GroupBox
    Friend WithEvents GYLXBMX_XB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NHBCZJ_nhxm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HLYJF_hlyxm As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_LB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_NF As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GGGLZCXM_xmlb As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GGGLZCXM_gcdm As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DDJCSJ_BIANHAO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BTNCOLSE As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNQUERY As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNDEL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNUPDATA As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FYBZJF_lx As DevExpress.XtraEditors.LookUpEdit

#End Region



#Region "控制窗体大小"
    ''' <summary>
    ''' Each new form instance starts with all three flags set to False.
    ''' </summary>
    Dim IfXBOpened As Boolean = False
    Dim IfGgOpened As Boolean = False
    Dim IfFyOpened As Boolean = False
#End Region


#Region "窗体级变量定义"


    ''' <summary>
    ''' Shared, so a single slot is held by the class and seen by every instance, starting as
    ''' Nothing.
    ''' </summary>
    Private Shared frm As FormGYLDataQuery


#End Region

End Class
