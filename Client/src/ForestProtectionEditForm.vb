''' <summary>
''' Edits one BHGLQK record, keyed by ID and year. On load, it fills the dropdowns from the code
''' dictionary and a district lookup. It then reads the table's field rules from ts_datadictionary
''' and builds a select that fills the controls. Saving reads the same rules and key mapping again
''' and builds an update instead. The unit and year controls are disabled after loading.
''' </summary>
Public Class ForestProtectionEditForm

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

#End Region

    Private Sub FormGYLBHGLqk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strTablecode(0) As String
        Dim strSql As String
        Dim ds As DataSet
        strTablecode(0) = "BHGLQK"
        ds = New DataSet
        ds = gDataOperator.GetCodeDict(strTablecode)
        '初始化Dropdownlist
        Me.InitPageDropdownList(ds)

        '2.2初始化部分Dropdownlist
        '添加行政区划县以下code
        strSql = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ' The LIKE pattern has six underscores, so it only matches district codes exactly six
        ' characters long.
        ds = gDataOperator.GetDS(strSql)
        Me.InitLookUpList(Me.UnitName, ds, True)

        '3.解析数据字典信息
        strSql = "select * from ts_datadictionary where tablecode in ('BHGLQK')"
        mXmlInfo = Me.GetFiledsRuleInfoXML(strSql)

        '4.创建查询语句,从BHGLQK表中根据ID查询属性信息,并将查询到的属性值赋值给控件
        Dim TableField(0) As tTableInfo
        TableField(0).TableName = "BHGLQK"
        ' Key field names and key control names pair by index: ID goes with BHGLQK_ID, and NF goes
        ' with BHGLQK_NF.
        TableField(0).KeyFieldNames = New String(1) {"ID", "NF"}
        TableField(0).KeyControlValues = New String(1) {"BHGLQK_ID", "BHGLQK_NF"}
        RecordId.Text = iID
        Year.EditValue = iNF
        Me.CreateSQLBuilderBycontrols(mXmlInfo, TableField, enumBuildType.enumSelect)

        Me.UnitName.Enabled = False
        Year.Enabled = False

    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click
        '描述：6.4.13 保护管理情况

        Dim strSql As String = ""
        Dim TableField(0) As tTableInfo
        ' This local variable hides the form-level mXmlInfo, so saving queries the rules again
        ' instead of reusing the loaded ones.
        Dim mXmlInfo As String


        strSql = "select * from ts_datadictionary where tablecode in ('BHGLQK')"
        mXmlInfo = Me.GetFiledsRuleInfoXML(strSql)

        TableField(0).TableName = "BHGLQK"
        TableField(0).KeyFieldNames = New String(1) {"ID", "NF"}
        TableField(0).KeyControlValues = New String(1) {"BHGLQK_ID", "BHGLQK_NF"}

        Me.CreateSQLBuilderBycontrols(mXmlInfo, TableField, enumBuildType.enumUpdate)

        ' The success message is shown after the update builder returns, with no check of its
        ' result.
        MsgBox("数据修改成功！", MsgBoxStyle.Information, "提示 ")
    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub

End Class
