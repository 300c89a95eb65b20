''' <summary>
''' Dialog for choosing a district through three linked lookups. Load fills the first lookup with
''' six-character district codes, selects the first row and locks it. Setting that value fires its
''' EditValueChanged handler, which fills the second lookup. A change in the second lookup refills
''' or clears the third. OK and Cancel only set DialogResult and close, so the caller reads the
''' chosen values from the controls.
''' </summary>
Public Class FormCombinSelect

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        ' The caller's ShowDialog returns this value.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FormCombinSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim YearList As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection

        Dim ds_dw As New DataSet
        ' Each of the six underscores in LIKE matches one character, so only six-character codes
        ' are returned.
        Dim strSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds_dw = gDataOperator.GetDS(strSql)

        GYLXBMX_DWMC.Properties.DataSource = ds_dw.Tables(0)
        GYLXBMX_DWMC.Properties.DisplayMember = "DISTNAME"
        GYLXBMX_DWMC.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_DWMC.Properties.Columns.Clear()
        YearList = Me.GYLXBMX_DWMC.Properties.Columns
        YearList.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
        YearList.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        ' DataSource and members are set first so this code shows its name. An empty query result
        ' makes Rows(0) throw.
        GYLXBMX_DWMC.EditValue = ds_dw.Tables(0).Rows(0).Item("DISTCODE")
        GYLXBMX_DWMC.Properties.ReadOnly = True
    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        Dim ds_xiang As New DataSet
        Dim dist As New Collection
        ' The where clause is built from a one-item collection holding the selected first-level
        ' code.
        dist.Add(GYLXBMX_DWMC.EditValue)
        Dim strSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(dist)
        ds_xiang = gDataOperator.GetDS(strSql)
        Call InitLookUpList(GYLXBMX_XIANG, ds_xiang, True)
    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        ' Either branch empties the third lookup first, so a value chosen under the previous
        ' selection never stays; it is locked while nothing is selected here.
        If GYLXBMX_XIANG.EditValue = "" Then
            Me.GYLXBMX_CUN.EditValue = ""
            GYLXBMX_CUN.Properties.ReadOnly = True
        Else
            Me.GYLXBMX_CUN.EditValue = ""
            GYLXBMX_CUN.Properties.ReadOnly = False
            Me.GYLXBMX_CUN.Properties.Columns.Clear()
            Dim ds_cun As New DataSet
            Dim dist As New Collection
            dist.Add(GYLXBMX_XIANG.EditValue)
            Dim strSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & Quanevo.MIS.StringOperator.StringOperator.GetDistAndNextWhereClause(dist)
            ds_cun = gDataOperator.GetDS(strSql)
            Call InitLookUpList(GYLXBMX_CUN, ds_cun, True)
        End If
    End Sub
End Class
