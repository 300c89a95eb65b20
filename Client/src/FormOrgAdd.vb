' Adds or renames one row of ts_district from a small dialog. The caller sets Tag to
' "code,name,mode" before showing it, and Load splits that and prefills the name in mode "2". OK
' runs an INSERT with a generated child code in mode "1" and otherwise an UPDATE of the name. It
' then returns "code,name" through Tag with DialogResult OK.
Option Strict Off
Option Explicit On 
Imports DevExpress.XtraEditors
Public Class FormOrgAdd
    Inherits FormDataEdit

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Filled by Load; index 0 is the parent or edited code, index 2 the mode.
    ''' </summary>
    Dim TagArray As Array
    Private Sub SimpleButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
        If Trim(TextBoxOrgName.Text) = "" Then
            LabelErrMsg.Text = "请输入名称!"
            TextBoxOrgName.Focus()
            Return
        End If

        '保存该节点信息
        Dim sql As String
        Dim newcode As String
        If TagArray(2) = "1" Then
            sql = "SELECT MAX(distcode) AS maxcode FROM ts_district WHERE distcode LIKE '" & S2D(CStr(TagArray(0))) & "___'"
            Dim ds As DataSet = gDataOperator.GetDS(sql)
            If IsDBNull(ds.Tables(0).Rows(0).Item(0)) Then
                ' First child: parent "12" with no children gives "12001".
                newcode = TagArray(0) & "001"
            Else
                ' Next sibling by number: max "12007" becomes "12008".
                newcode = CStr(CLng(ds.Tables(0).Rows(0).Item(0)) + 1)
            End If
            sql = "INSERT INTO ts_district VALUES ('','" + S2D(TextBoxOrgName.Text) + "','" + S2D(newcode) + "','','')"
        Else
            newcode = CStr(TagArray(0))
            sql = "UPDATE ts_district SET distname = '" + S2D(TextBoxOrgName.Text) + "' WHERE distcode = '" & S2D(CStr(TagArray(0))) & "'"
        End If

        gDataOperator.ExecuteSQL(sql)

        Me.DialogResult = DialogResult.OK
        Me.Tag = newcode + "," + TextBoxOrgName.Text

        Me.Close()
    End Sub

    Private Sub FormOrgAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tag needs at least three comma fields, or reading index 2 fails.
        TagArray = CType(Me.Tag, String).Split(",")
        If TagArray(2) = "2" Then
            TextBoxOrgName.Text = TagArray(1)
            Me.Text = "单位名称修改"
        End If
    End Sub
End Class
