' Declares the labels and DevExpress text editors of an input user control built on UCInputBase,
' along with a component container, three string fields and a Boolean flag. The constructor calls
' InitializeComponent first, so the controls exist before anything else touches them. Dispose
' releases the container's components only for an explicit disposal, then always defers to the
' base class.
Imports Quanevo.CYTARIA.ClientBase
Imports Quanevo.CYTARIA.CustomFunction
Imports Quanevo.CYTARIA.MIS
Imports utilities
Imports DevExpress.XtraEditors.Controls

Partial Public Class LandDetailInputControl
    Inherits UCInputBase

    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents on these TextEdit fields lets Handles clauses in this partial class bind to their
    ''' events.
    ''' </summary>
    Friend WithEvents GYLXBMX_PJXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_YBD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_XB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_ZBGD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_JDSH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_LB As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_MMXJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GYLXBMX_XBMJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents GYLXBMX_PJSG As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Dispose frees this container; the Nothing check there covers the case where nothing was ever
    ''' assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Dim strCun As String
    Dim strLb As String
    Dim strXb As String

    Private IfOderRed As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, not on the finalizer path,
        ' where they may already be finalized.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both paths, after the components are released.
        MyBase.Dispose(disposing)
    End Sub
End Class
