' Fills a chain of three district lookups from TS_DISTRICT. On load the first lookup is filled
' with rows whose code is exactly six characters long. Picking a value there reloads the second
' lookup, and picking one in the second reloads the third. Each reload wraps the chosen code in a
' Collection, appends the where clause built from it to the same select, and rebinds the target so
' it shows the name and uses the code as its value. Closing the form sets a flag kept outside this
' class.
Imports Quanevo.MIS.StringOperator.StringOperator
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports Quanevo.SmartClient

Public Class FormGYLChangeMain

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    Private Sub FormGYLEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tds As New DataSet
        Dim sql As String
        Dim tdbc As dbClass

        Me.Cursor = Cursors.WaitCursor
        ' In SQL LIKE each underscore matches exactly one character, so six underscores keep only
        ' codes that are exactly six characters long; a longer code does not match.
        sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        tdbc = New dbClass
        tds = tdbc.getds(sql)
        Call InitLookUpList(GYLXBMX_DWMC, tds, True)

        Me.Cursor = Cursors.Default    ' 设置为正常指针
    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Dim Tds As New DataSet
        Dim Tc As New Collection
        Dim Sql As String
        Dim tdbc As dbClass

        ' The chosen code is the only item in the Collection, and GetDistAndNextWhereClause turns
        ' it into the text that follows where.
        Tc.Add(GYLXBMX_DWMC.EditValue)
        Sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & _
                     GetDistAndNextWhereClause(Tc)
        tdbc = New dbClass
        Tds = tdbc.getds(Sql)
        With GYLXBMX_XIANG
            .Properties.DataSource = Tds.Tables(0)
            .Properties.DisplayMember = "DISTNAME"
            .Properties.ValueMember = "DISTCODE"
            ' The columns are cleared before they are added so that repeated selections do not
            ' pile up duplicate columns.
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                ' The name column is 300 wide and the code column has width 0, while ValueMember
                ' stays DISTCODE, so EditValue returns the code.
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With
    End Sub

    ''' <summary>
    ''' Same steps as the handler above, one level down: the code chosen in GYLXBMX_XIANG fills
    ''' GYLXBMX_CUN.
    ''' </summary>
    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim Tds As New DataSet
        Dim Tc As New Collection
        Dim Sql As String
        Dim tdbc As dbClass

        Tc.Add(GYLXBMX_XIANG.EditValue)
        Sql = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & _
                     GetDistAndNextWhereClause(Tc)
        tdbc = New dbClass
        Tds = tdbc.getds(Sql)
        With GYLXBMX_CUN
            .Properties.DataSource = Tds.Tables(0)
            .Properties.DisplayMember = "DISTNAME"
            .Properties.ValueMember = "DISTCODE"
            .Properties.Columns.Clear()
            With .Properties.Columns
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
                .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
            End With
        End With
    End Sub
    Private Sub FormGYLChangeMain_Closing(ByVal sender As Object, _
   ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing fires before the form closes, and the close is not cancelled here.
        IfGetFouce = True
    End Sub

End Class
