' Edits one GYLXBMX record identified by the CUN, LB, XB and NF key values held in iCUN, iLB, iXB
' and iNF. On load, the dropdowns are filled from the code dictionary and the district table.
' FillEditControl then locks the key controls, lists owner names, writes the key values and runs
' CreateSQLBuilderBycontrols in select mode, after which FillQWMC selects the stored STQWMC item.
' Choosing a unit reloads the XIANG list, and choosing a XIANG reloads the CUN list. Saving
' rebuilds the same key description and runs the builder in update mode.
Imports System.IO
Imports Utilities.MIS.Shared
Imports StringOperator = Quanevo.MIS.StringOperator.StringOperator
''' <summary>
''' 公益林小班
''' </summary>
''' <remarks></remarks>
Public Class FormGYLEdit
    Inherits FormDataEdit
    ''' <summary>
    ''' 填充所有的控件
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FillEditControl()
        ' The key and district controls are disabled so the record's identity cannot be edited,
        ' because the same controls name the key when saving.
        Me.GYLXBMX_DWMC.Enabled = False
        Me.GYLXBMX_XIANG.Enabled = False
        Me.GYLXBMX_CUN.Enabled = False
        Me.GYLXBMX_NF.Enabled = False
        Me.GYLXBMX_XB.Enabled = False
        Me.GYLXBMX_LB.Enabled = False

        Dim sDs As New DataSet
        ' Single quotes in the village value are doubled to keep the SQL literal valid, while iNF
        ' is concatenated unquoted and so must be numeric text.
        Dim ssql As String = "select qszmc from GYLXBMX where NF=" & iNF & " and CUN='" & Replace(iCUN, "'", "''") & "' order by qszmc"
        sDs = gDataOperator.GetDS(ssql)
        Dim index As Integer
        ' When no rows match this year and village, the method returns here, so the record fields
        ' and the STQWMC selection are never loaded.
        If sDs.Tables(0).Rows.Count < 1 Then
            Exit Sub
        End If
        For index = 0 To sDs.Tables(0).Rows.Count - 1
            Me.GYLXBMX_QSZMC.Properties.Items.Add(sDs.Tables(0).Rows(index).Item(0))

        Next

        ' The GYLXBMX field rules are read from the data dictionary as XML and handed to the
        ' builder.
        ssql = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
        Dim sXML As String = GetFiledsRuleInfoXML(ssql)
        Dim aTableInfo() As tTableInfo
        ' There is one table with four key fields, where KeyFieldNames(n) pairs with the control
        ' named in KeyControlValues(n), so the CUN column goes with GYLXBMX_CUN; ReDim (3) gives
        ' indices 0 to 3.
        ReDim aTableInfo(0)
        Dim i As Integer = 0
        aTableInfo(i).TableName = "GYLXBMX"
        ReDim aTableInfo(i).KeyFieldNames(3)
        ReDim aTableInfo(i).KeyControlValues(3)
        aTableInfo(i).KeyFieldNames(0) = "CUN"
        aTableInfo(i).KeyFieldNames(1) = "LB"
        aTableInfo(i).KeyFieldNames(2) = "XB"
        aTableInfo(i).KeyFieldNames(3) = "NF"
        aTableInfo(i).KeyControlValues(0) = "GYLXBMX_CUN"
        aTableInfo(i).KeyControlValues(1) = "GYLXBMX_LB"
        aTableInfo(i).KeyControlValues(2) = "GYLXBMX_XB"
        aTableInfo(i).KeyControlValues(3) = "GYLXBMX_NF"

        ' The key controls are filled before the builder runs, since the key description points at
        ' these controls.
        Me.GYLXBMX_XB.Text = iXB
        Me.GYLXBMX_LB.Text = iLB
        Me.GYLXBMX_CUN.EditValue = iCUN
        Me.GYLXBMX_NF.EditValue = iNF
        CreateSQLBuilderBycontrols(sXML, aTableInfo, enumBuildType.enumSelect)
        ' This runs after the builder, so the STQWMC selection is set last.
        Me.FillQWMC()

    End Sub
    Private Sub FillQWMC()
        ' Reads the stored STQWMC for the same four-part key; only the first row is used, and with
        ' no rows the selection is left unchanged.
        Dim sSql As String = "select STQWMC from GYLXBMX where cun='" & Replace(iCUN, "'", "''") & "' and NF=" & iNF & " and xb='" & Replace(iXB, "'", "''") & "' and LB='" & Replace(iLB, "'", "''") & "'"
        Dim dsGiven As New DataSet
        dsGiven = gDataOperator.GetDS(sSql)
        If dsGiven.Tables(0).Rows.Count > 0 Then
            Me.GYLXBMX_STQWMC.SelectedItem = dsGiven.Tables(0).Rows(0).Item(0)
        End If
    End Sub


    Private Sub FormGYLEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Dim sTables(0) As String
        sTables(0) = "GYLXBMX"
        Dim ds As New DataSet
        ds = gDataOperator.GetCodeDict(sTables)
        InitPageDropdownList(ds)

        ' LIKE with six underscores matches district codes exactly six characters long, and these
        ' fill the unit list.
        Dim sSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where Distcode like '______'"
        ds = gDataOperator.GetDS(sSql)
        InitLookUpList(Me.GYLXBMX_DWMC, ds, True)
        ' This runs after the dropdown lists are bound, so the values it writes have lists to
        ' match.
        FillEditControl()

        Dim strPath As String, strReportPath As String, strImagePath As String
        strPath = Directory.GetCurrentDirectory()
        ' InStrRev gives the 1-based position of the last backslash, so Substring keeps the text
        ' through it; for "C:\App\bin" the position is 7 and the result is "C:\App\".
        strReportPath = strPath.Substring(0, InStrRev(strPath, "\"))
        ' The file name joins the CUN, LB and XB values under a folder named after the current
        ' year, and SimpleButton1_Click builds the same name.
        strImagePath = strReportPath & "\data\image\" & Year(Now()) & "\" & _
            Me.GYLXBMX_CUN.EditValue & Me.GYLXBMX_LB.EditValue & Me.GYLXBMX_XB.EditValue & ".jpg"

        If Not System.IO.File.Exists(strImagePath) Then Me.SimpleButton1.Enabled = False


        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GYLXBMX_DWMC_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_DWMC.EditValueChanged

        Dim ds As New DataSet
        Dim WhereList As New Collection
        ' The selected unit code is the only item in the list passed to GetDistAndNextWhereClause,
        ' and the rows returned replace the XIANG list.
        WhereList.Add(Me.GYLXBMX_DWMC.EditValue)

        Dim sSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(WhereList)
        ds = gDataOperator.GetDS(sSql)
        Me.GYLXBMX_XIANG.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_XIANG.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_XIANG.Properties.ValueMember = "DISTCODE"
        ' Columns are cleared first so that repeated changes do not stack duplicate columns;
        ' DISTCODE gets width 0.
        Me.GYLXBMX_XIANG.Properties.Columns.Clear()
        With Me.GYLXBMX_XIANG.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub GYLXBMX_XIANG_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_XIANG.EditValueChanged
        Dim ds As New DataSet
        Dim WhereList As New Collection
        ' This works the same way one level down, with the selected XIANG code refilling the CUN
        ' list.
        WhereList.Add(Me.GYLXBMX_XIANG.EditValue)

        Dim sSql As String = "Select DISTNAME,DISTCODE From TS_DISTRICT where " + StringOperator.GetDistAndNextWhereClause(WhereList)
        ds = gDataOperator.GetDS(sSql)
        Me.GYLXBMX_CUN.Properties.DataSource = ds.Tables(0)
        Me.GYLXBMX_CUN.Properties.DisplayMember = "DISTNAME"
        Me.GYLXBMX_CUN.Properties.ValueMember = "DISTCODE"
        Me.GYLXBMX_CUN.Properties.Columns.Clear()
        With Me.GYLXBMX_CUN.Properties.Columns
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTNAME", "", 300))
            .Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISTCODE", "", 0))
        End With
    End Sub

    Private Sub BTNCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNCLOSE.Click
        Me.Close()
    End Sub

    Private Sub BTNSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNSAVE.Click
        Dim csql As String = ""
        Dim sxml As String
        csql = "select * from ts_datadictionary where tablecode in ('GYLXBMX')"
        sxml = GetFiledsRuleInfoXML(csql)

        Dim aTableInfo() As tTableInfo
        ReDim aTableInfo(0)
        Dim i As Integer = 0
        aTableInfo(i).TableName = "GYLXBMX"
        ReDim aTableInfo(i).KeyFieldNames(3)
        ReDim aTableInfo(i).KeyControlValues(3)
        aTableInfo(i).KeyFieldNames(0) = "CUN"
        aTableInfo(i).KeyFieldNames(1) = "LB"
        aTableInfo(i).KeyFieldNames(2) = "XB"
        aTableInfo(i).KeyFieldNames(3) = "NF"
        aTableInfo(i).KeyControlValues(0) = "GYLXBMX_CUN"
        aTableInfo(i).KeyControlValues(1) = "GYLXBMX_LB"
        aTableInfo(i).KeyControlValues(2) = "GYLXBMX_XB"
        aTableInfo(i).KeyControlValues(3) = "GYLXBMX_NF"
        ' This uses the same key description as FillEditControl but in update mode, and the
        ' message below appears whenever this call returns normally.
        CreateSQLBuilderBycontrols(sxml, aTableInfo, enumBuildType.enumUpdate)
        MsgBox("数据修改成功！", vbOKOnly + vbInformation, "提示 ")

    End Sub

    Private Sub GYLXBMX_STQW_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_STQW.EditValueChanged
        ' Old names and the current value are cleared so that names from the previous category do
        ' not remain.
        Me.GYLXBMX_STQWMC.Properties.Items.Clear()
        Me.GYLXBMX_STQWMC.EditValue = ""
        Dim sSql As String = "select qwmc from STQW where lb='" & Replace(Me.GYLXBMX_STQW.Text, "'", "''") & "'"
        Dim ds As New DataSet
        ds = gDataOperator.GetDS(sSql)
        Dim i As Integer
        For i = 0 To ds.Tables(0).Rows.Count - 1
            Me.GYLXBMX_STQWMC.Properties.Items.Add(ds.Tables(0).Rows(i).Item(0))
        Next
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim newFrm As New FormXBIMG
        ' Tag carries only the file name, built the same way as the existence check in the Load
        ' handler.
        newFrm.Tag = Me.GYLXBMX_CUN.EditValue & Me.GYLXBMX_LB.EditValue & Me.GYLXBMX_XB.EditValue & ".jpg"
        newFrm.ShowDialog()
        newFrm.Dispose()
    End Sub

    Private Sub GYLXBMX_QSZMC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GYLXBMX_QSZMC.GotFocus
        ' The hint text is cleared when the control gains focus, so the user types into an empty
        ' field.
        If Me.GYLXBMX_QSZMC.EditValue = "多个权属者时，请用""，""号隔开！" Then
            Me.GYLXBMX_QSZMC.EditValue = ""
        End If
    End Sub
End Class
