Imports DevExpress.XtraEditors

Partial Public Class FormSysMange
    Inherits Client.FormDataEdit

    ''' <summary>
    ''' Every control is held in a WithEvents field. Assigning a new instance to one detaches its
    ''' Handles-clause handlers from the old control and attaches them to the new one. Replacing a
    ''' control at runtime keeps the handlers wired but loses the old control's state.
    ''' </summary>
    Friend WithEvents SimpleButtonUrl As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' GroupBox fields such as this one are plain System.Windows.Forms containers, while the
    ''' buttons and editors come from DevExpress. Both kinds share one field list, so the form needs
    ''' both assemblies referenced at build and run time.
    ''' </summary>
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents SimpleButtonOpenLog As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The tab page fields are numbered 1 to 6 but declared out of order. Their order here has no
    ''' effect on the order the tabs appear in, which follows the order of the pages in
    ''' TabControlCnfg's TabPages collection.
    ''' </summary>
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BtnADD As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButtonCompressSet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ComboBoxEditCompress As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Labels are declared WithEvents too, so each of these fields compiles to a property whose
    ''' setter rewires any Handles clause. This happens whether or not a handler in the class names
    ''' the label.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' A dialog is a component, not a control, so it is never a child of the form. It is disposed
    ''' only if something holds it, such as the components container, and releases it.
    ''' </summary>
    Friend WithEvents OpenFileDialogImp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TxtTJ As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBoxYY As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CobWH As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The TextEditQT_ editors carry seven suffixes that repeat exactly in the TextEditJT_ and
    ''' TextEditGY_ sets, giving three parallel groups of seven. Renaming or removing one editor
    ''' breaks that one-to-one match across the groups.
    ''' </summary>
    Friend WithEvents TextEditQT_MIAOPU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextEditQT_YI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents BtnDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TextEditQT_WEICHENG As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' ImageList, like the dialog, is a component. Three are declared, and each lives apart from
    ''' any control that points at it, so disposing a control that uses one does not dispose the
    ''' list.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TextEditUpdateUrl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextEditQT_GUANCONG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextEditQT_GUANMU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ColumnHeaderName and ColumnHeaderNote fields belong to this list view only once they are
    ''' in its Columns collection. The column order comes from that collection, not from the order
    ''' of the fields here.
    ''' </summary>
    Friend WithEvents ListViewUser As System.Windows.Forms.ListView
    Friend WithEvents TextEditQT_SHU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextEditQT_YOU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderNote As System.Windows.Forms.ColumnHeader
    Friend WithEvents twOrg As System.Windows.Forms.TreeView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextEditJT_MIAOPU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents TextEditJT_YI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextEditJT_WEICHENG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextEditJT_GUANCONG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditJT_GUANMU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextEditJT_SHU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextEditJT_YOU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditGY_MIAOPU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditGY_YI As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonModify As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextEditGY_WEICHENG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' The XtraTabPage fields appear as tabs only after they are added to this control's TabPages
    ''' collection. A page field that is never added stays off screen, even though it is declared.
    ''' </summary>
    Friend WithEvents TabControlCnfg As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TreeViewQW As System.Windows.Forms.TreeView
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents BTNdelQW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNaddQW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BTNupdataQW As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditGY_GUANCONG As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonIpt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditYear As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButtonYear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextBoxHidden As System.Windows.Forms.TextBox
    Friend WithEvents LabelLDZMJ As System.Windows.Forms.Label
    Friend WithEvents SimpleButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEditGY_YOU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditGY_SHU As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEditGY_GUANMU As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' A String field starts as Nothing, not an empty string, until code in some part of this
    ''' partial class assigns it. Code that reads it must expect Nothing before that first
    ''' assignment.
    ''' </summary>
    Private strCurrentYear As String
    ''' <summary>
    ''' A Boolean field starts as False. Only code inside this class can change it, because it is
    ''' Private across all parts of the partial class.
    ''' </summary>
    Private IfUpdate As Boolean

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field stays Nothing until it is assigned, and handlers only connect on
    ''' assignment. No control should be touched before InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, where disposing is
        ' True. On the finalizer path other objects may already be collected and must not be
        ' touched.
        If disposing Then
            ' components can be Nothing here, so it is checked before use.
            If Not (components Is Nothing) Then
                ' This disposes whatever was added to the container, which may include components
                ' such as the image lists or the dialog if they were placed there. Controls on the
                ' form are not released here; the base Form disposes them through its Controls
                ' collection.
                components.Dispose()
            End If
        End If
        ' This runs on both paths and after the container is disposed, so FormDataEdit and Form
        ' still release their own resources when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
