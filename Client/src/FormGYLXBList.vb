' Lets the user pick a unit and then narrow to two further levels through three linked lookups
' filled from TS_DISTRICT, and lists the matching GYLXBMX rows in the grid. Loading the form fills
' the first lookup. Choosing a value there refills the second lookup and empties the third, and
' choosing in the second fills the third. The browse button builds a query from the chosen values,
' and the edit button opens a modal dialog.
Partial Public Class FormGYLXBList

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
        Me.Width = 900
        Me.Height = 700
    End Sub

#Region "窗体加载"

    '窗体加载_Load
    Private Sub FormGYLXBList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ds As New DataSet
        Dim SQL As String

        ' In SQL LIKE each underscore matches exactly one character, so only codes that are
        ' exactly six characters long are listed.
        SQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(SQL)
        InitLookUpList(Me.GYLXBMX_DWMC, ds, True)

    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged
        Dim ds As New DataSet
        Dim SQL As String
        Dim SearchParams As New Collection
        SearchParams.Add(GYLXBMX_DWMC.EditValue)
        ' The selected code is the only search parameter passed to the helper that builds the
        ' where clause.
        SQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & gDataOperator.SQLFunction.GetDistAndNextWhereClause(SearchParams)
        ds = gDataOperator.GetDS(SQL)
        ' The handler is detached while the second lookup is cleared, so clearing it does not run
        ' a query for an empty value. The third lookup is then cleared directly.
        RemoveHandler GYLXBMX_XIANG.EditValueChanged, AddressOf GYLXBMX_XIANG_EditValueChanged
        GYLXBMX_XIANG.EditValue = Nothing
        AddHandler GYLXBMX_XIANG.EditValueChanged, AddressOf GYLXBMX_XIANG_EditValueChanged
        GYLXBMX_CUN.EditValue = Nothing
        GYLXBMX_CUN.Properties.DataSource = Nothing
        GYLXBMX_XIANG.Properties.DataSource = ds.Tables(0)
        GYLXBMX_XIANG.Properties.DisplayMember = "DISTNAME"
        GYLXBMX_XIANG.Properties.ValueMember = "DISTCODE"
        GYLXBMX_XIANG.Properties.Columns.Clear()
        With GYLXBMX_XIANG.Properties.Columns
            ' A width of 0 hides the code column in the dropdown, while the code still serves as
            ' the value member.
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim ds As New DataSet
        Dim SQL As String
        Dim SearchParams As New Collection
        SearchParams.Add(GYLXBMX_XIANG.EditValue)
        SQL = "Select DISTNAME,DISTCODE From TS_DISTRICT where " & gDataOperator.SQLFunction.GetDistAndNextWhereClause(SearchParams)
        ds = gDataOperator.GetDS(SQL)
        GYLXBMX_CUN.Properties.DataSource = ds.Tables(0)
        GYLXBMX_CUN.Properties.DisplayMember = "DISTNAME"
        GYLXBMX_CUN.Properties.ValueMember = "DISTCODE"
        GYLXBMX_CUN.Properties.Columns.Clear()
        With GYLXBMX_CUN.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

#End Region

#Region "浏览"

    ' 浏览
    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim ds As New DataSet
        Dim SQL As String

        SQL = "Select LB,CMZ,XDM,XB,JDSH,DJXBH,XBMJ,LQZH,LZ,DL,TDQS,LMQS,JYXS,GHXS,STQW,SSFQ,PX,PW,PD,ZBGD,YBD,EJLZ,QY,SZJG,YSSZ,LCJG,LZU,PJSG,PJXJ,MMZS,MMXJ,ZLZS,ZH,CS,BGYY From GYLXBMX"

        ' Single quotes are doubled so that a value containing an apostrophe stays one SQL string
        ' literal. The unit filter is always applied, and the two lower levels are added only when
        ' chosen.
        SQL = SQL & " Where DWMC = '" & Replace(Convert.ToString(GYLXBMX_DWMC.EditValue), "'", "''") & "'"

        If GYLXBMX_XIANG.EditValue <> "" Then
            SQL = SQL & " And Xiang = '" & Replace(Convert.ToString(GYLXBMX_XIANG.EditValue), "'", "''") & "'"
        End If

        If GYLXBMX_CUN.EditValue <> "" Then
            SQL = SQL & " And Cun = '" & Replace(Convert.ToString(GYLXBMX_CUN.EditValue), "'", "''") & "'"
        End If

        '浏览所有权属单位信息
        ds = gDataOperator.GetDS(SQL)
        GridControl1.DataSource = ds.Tables(0)
    End Sub

#End Region

#Region "修改"

    Private Sub SButton_Updata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Updata.Click

        Dim FmGYLXBXGX As FormGYLEdit = New FormGYLEdit
        ' The Tag passes a mode string to the dialog. Dispose is called after ShowDialog returns
        ' because a form shown modally is not disposed when it closes.
        FmGYLXBXGX.Tag = "Updata"
        FmGYLXBXGX.ShowDialog()
        FmGYLXBXGX.Dispose()

    End Sub

#End Region

#Region "删除"

    Private Sub SButton_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SButton_Delete.Click
        Try

            Dim result As MsgBoxResult = MsgBox("是否真要删除此条信息？！", MsgBoxStyle.YesNo, "提示")
            ' Answering No leaves before any message is shown, and any exception is displayed in a
            ' message box.
            If (result = MsgBoxResult.No) Then Exit Sub
            MsgBox("删除成功！", MsgBoxStyle.Information, "提示")
        Catch ex As Exception
            MsgBox(ex)
        End Try
    End Sub

#End Region

End Class
