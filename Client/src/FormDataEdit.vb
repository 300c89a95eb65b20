' Binds a DevExpress data-entry form to database tables through its control names: each editor is
' named table_field, or table_field_N for row N, so the form can fill dropdowns, build SQL from
' the entered values and write query results back. FindControl is the shared lookup that turns
' such a name into a control for every other routine. For a save or load,
' CreateSQLBuilderBycontrols collects the control names and lets SetSQLBuilderByControls turn the
' matching ones into single-row and multi-row field lists on a cSQLBuilder. It then fills in the
' key values and either executes the generated statements or runs the select and pushes each
' column back through setControlValue. Dropdown choices come from the code dictionary table, and
' field rules read by a query can be serialized to XML.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports Utilities
Imports Quanevo.MIS.StringOperator

Public Class FormDataEdit

#Region "变量"
    '*************自动列表单前窗体所用字体风格********************
    Protected mLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
    '*****************XmlInfo用于串行窗体上的所需属性等****
    Protected mXmlInfo As String
#End Region

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    ''' <summary>
    ''' For each dictionary row, looks up the control named tablecode_fieldcode. When that control
    ''' is a ComboBoxEdit or LookUpEdit, its choices are loaded from ts_codedictionary for the row's
    ''' includeitem class, ordered by codeid. Rows without a matching control, or with another
    ''' editor type, are skipped. Single quotes in the class id are doubled, and a DBNull
    ''' includeitem becomes an empty class id through the &amp; "" concatenation.
    ''' </summary>
    Public Function InitPageDropdownList(ByVal oDS As DataSet) 'ds ts_datadictionarlist字典表
        '用于设置所有控件是否可用等问题
        Dim i As Integer
        Dim oCtrl As Control
        Dim sSql As String
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            oCtrl = FindControl(oDS.Tables(0).Rows(i)("tablecode") & "_" & oDS.Tables(0).Rows(i)("fieldcode"), Me.Controls)
            If Not oCtrl Is Nothing Then
                sSql = "select codename, codeid from ts_codedictionary where classid = '" & Replace(oDS.Tables(0).Rows(i)("includeitem") & "", "'", "''") & "' order by codeid"
                '根据从数据字典表取到的includeitem到ts_codedictionary采数据显示
                If TypeOf (oCtrl) Is DevExpress.XtraEditors.ComboBoxEdit Then
                    Dim oDSControl As DataSet = New DataSet
                    Dim oDBClass As dbClass = New dbClass
                    oDSControl = oDBClass.getds(sSql)
                    ' Column 0 of this query is codename, so the combo lists names only, while the
                    ' lookup shows codename and stores codeid as its value.
                    InitDropDownList(oCtrl, oDSControl)
                ElseIf TypeOf (oCtrl) Is DevExpress.XtraEditors.LookUpEdit Then
                    Dim oDSControl As DataSet = New DataSet
                    Dim oDBClass As dbClass = New dbClass
                    oDSControl = oDBClass.getds(sSql)
                    InitLookUpList(oCtrl, oDSControl)
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Rebuilds the combo items from column 0 of the first table, showing DBNull as an empty
    ''' string. By default an empty first item is added so that no value can be picked. The function
    ''' returns no value.
    ''' </summary>
    Public Function InitDropDownList(ByRef ListInfo As DevExpress.XtraEditors.ComboBoxEdit, ByVal oDS As DataSet, Optional ByVal bFirstIsSpace As Boolean = True) As Object
        Dim i As Integer
        Dim iStart As Integer

        ListInfo.Properties.Items.Clear()
        If bFirstIsSpace = True Then
            iStart = 1
            ListInfo.Properties.Items.Add("")
        Else
            iStart = 0
        End If
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            ListInfo.Properties.Items.Add(JudgeDBNull(oDS.Tables(0).Rows(i)(0)))
        Next
    End Function

    ''' <summary>
    ''' Binds the lookup to the first table, displaying column 0 and storing column 1, so the table
    ''' needs at least two columns. With bFirstIsSpace, a blank row is inserted at index 0 of the
    ''' caller's own table, and only when the table already has rows, so an empty result gets no
    ''' blank entry. The two lookup columns, 450 and 150 wide, are appended to whatever Columns
    ''' already holds.
    ''' </summary>
    Public Function InitLookUpList(ByRef ListInfo As DevExpress.XtraEditors.LookUpEdit, ByVal oDS As DataSet, Optional ByVal bFirstIsSpace As Boolean = True)
        If bFirstIsSpace = True Then
            If oDS.Tables(0).Rows.Count > 0 Then
                Dim oDR As DataRow = oDS.Tables(0).NewRow
                oDR(0) = ""
                oDR(1) = ""
                oDS.Tables(0).Rows.InsertAt(oDR, 0)
            End If
        End If
        ListInfo.Properties.DataSource = oDS.Tables(0)
        ListInfo.Properties.DisplayMember = oDS.Tables(0).Columns(0).ColumnName
        ListInfo.Properties.ValueMember = oDS.Tables(0).Columns(1).ColumnName
        Dim Cols As DevExpress.XtraEditors.Controls.LookUpColumnInfoCollection
        Cols = ListInfo.Properties.Columns
        Cols.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(oDS.Tables(0).Columns(0).ColumnName, "", 450))
        Cols.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo(oDS.Tables(0).Columns(1).ColumnName, "", 150))
    End Function

    ''' <summary>
    ''' Searches by Name depth-first. A control with no children is a leaf and matches on its name.
    ''' A TextEdit, ComboBoxEdit or LookUpEdit with exactly one child also counts as a leaf, so its
    ''' inner child is not searched. Any other control is a container: its own name is never
    ''' compared and its children are searched recursively. The first match in collection order
    ''' wins, and Nothing is returned when no leaf matches.
    ''' </summary>
    Public Overridable Function FindControl(ByVal Name As String, ByVal oControls As Control.ControlCollection) As Control
        Dim oCtrl As Control, oTmpCtrl As Control
        For Each oCtrl In oControls
            If oCtrl.Controls.Count = 0 Then
                If oCtrl.Name = Name Then
                    Return oCtrl
                End If
            ElseIf oCtrl.Controls.Count = 1 And _
                (TypeOf (oCtrl) Is DevExpress.XtraEditors.TextEdit Or TypeOf (oCtrl) Is DevExpress.XtraEditors.ComboBoxEdit Or TypeOf (oCtrl) Is DevExpress.XtraEditors.LookUpEdit) Then
                If oCtrl.Name = Name Then
                    Return oCtrl
                End If
            Else
                ' A Nothing result from a branch just moves the search on to the next sibling.
                oTmpCtrl = FindControl(Name, oCtrl.Controls)
                If Not oTmpCtrl Is Nothing Then
                    Return oTmpCtrl
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' The value of the named control on this form for SQL: an editor's EditValue ("" for none, a
    ''' date as yyyy-MM-dd), another control's Text; "" when no control has that name.
    ''' </summary>
    Public Function getControlValue(ByVal sControlName As String) As String
        Dim oCtrl As Control = FindControl(sControlName, Me.Controls)
        If oCtrl Is Nothing Then Return ""
        If Not TypeOf oCtrl Is DevExpress.XtraEditors.BaseEdit Then Return oCtrl.Text
        Dim oValue As Object = CType(oCtrl, DevExpress.XtraEditors.BaseEdit).EditValue
        If oValue Is Nothing OrElse IsDBNull(oValue) Then Return ""
        If TypeOf oValue Is Date Then Return Format(oValue, "yyyy-MM-dd")
        Return CStr(oValue)
    End Function

    ''' <summary>
    ''' Shows a value read from the database in the named control: an editor's EditValue as text (so
    ''' lookups fire EditValueChanged and the modules' checks such as EditValue = "" hold for numbers
    ''' too), another control's Text. Unknown names are skipped.
    ''' </summary>
    Public Sub setControlValue(ByVal sControlName As String, ByVal oValue As Object, ByVal tTableInfoColl() As tTableInfo, ByVal iTable As Integer)
        Dim oCtrl As Control = FindControl(sControlName, Me.Controls)
        If oCtrl Is Nothing Then Exit Sub
        If TypeOf oCtrl Is DevExpress.XtraEditors.BaseEdit Then
            CType(oCtrl, DevExpress.XtraEditors.BaseEdit).EditValue = oValue & ""
        Else
            oCtrl.Text = oValue & ""
        End If
    End Sub

    ''' <summary>
    ''' Maps DBNull to an empty string and passes every other value, Nothing included, through
    ''' unchanged. It is used for dropdown items, select results and rule rows.
    ''' </summary>
    Public Function JudgeDBNull(ByVal obj As Object) As Object
        If IsDBNull(obj) Then
            Return ""
        Else
            Return obj
        End If
    End Function
    ''' <summary>
    ''' Each form gets its own DefaultLookAndFeel copying the style, skin and XP-theme flag of the
    ''' global gLookAndFeel. When the global is Nothing, the new component keeps its defaults.
    ''' </summary>
    Private Sub FormDataEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        mLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel
        If Not gLookAndFeel Is Nothing Then
            With mLookAndFeel
                .LookAndFeel.Style = gLookAndFeel.LookAndFeel.Style
                .LookAndFeel.SkinName = gLookAndFeel.LookAndFeel.SkinName
                .LookAndFeel.UseWindowsXPTheme = gLookAndFeel.LookAndFeel.UseWindowsXPTheme
            End With
        End If


    End Sub

#Region "操作"
    '2007-03-15：新起一个记录日志的函数，为了能够不破坏现有的体系，所以只能重新起一个函数
    Public Sub WriteLogFile(ByVal User As String, ByVal XBBM As String, ByVal Operate As String, ByVal sDate As String)
        ' The relative path resolves against the process's current directory.
        Const cstFileName As String = "..\data\Log.txt"
        Dim wLog As StreamWriter
        ' Appends to the file, creating it if absent, in the system default ANSI code page. Each
        ' call opens and closes the file, so entries appear in call order, with fixed space
        ' padding around the four values.
        wLog = New StreamWriter(cstFileName, True, Encoding.Default)
        wLog.WriteLine("    " & User & "          " & XBBM & "            " & Operate & "            " & sDate & "    ")
        wLog.Flush()
        wLog.Close()
    End Sub

    ''根据控件来设置SQLBuilder中的单值字段与多值字段名称和值
    '说明：
    '1、单值控件（控件Name中没有出现"_数字"的格式）与主表一一对应
    '2、多值控件（控件Name中没有出现"_数字"的格式）与主表一一对应，保存时全部当作插入处理，
    '   在设置时全部插入到数组中，然后根据打开方式取相应值设置
    '3、多值控件（控件Name中出现"_数字"的格式）与非主表一一对应，保存时分别当作插入处理，
    '   在设置时全部插入到数组中，然后根据打开方式取相应值设置
    Public Sub SetSQLBuilderByControls(ByVal sTableName As String, ByVal sControlsID() As String, ByVal oTableField As cSQLBuilder, ByVal XMLInfo As String)
        ' Walks the given control names and, for those belonging to sTableName, appends field
        ' names and SQL-formatted values to the builder. The builder's single and multi arrays
        ' must already be allocated, possibly empty, because their Length is read before they
        ' grow. Names are split on every underscore, so the table part must equal sTableName
        ' case-insensitively, and a code containing an underscore would shift the parts.
        Dim i As Integer
        Dim oCtrl As Object
        Dim oDoc As XmlDocument = New XmlDocument
        Dim oCol As Collection
        Dim sFieldName As String
        Dim sValue As String
        ' XMLInfo is parsed on every call. getFieldTypeFromXml reads each field's type from it,
        ' and getSqlValueFromType uses that type to format the control value for SQL.
        oDoc.LoadXml(XMLInfo)
        For i = 0 To sControlsID.Length - 1
            oCtrl = FindControl(sControlsID(i), Me.Controls)
            ' Names with no control are skipped. If the empty first entry from getControlsID
            ' matches an unnamed control, the table-name check below drops it.
            If oCtrl Is Nothing Then
                Continue For
            End If
            If sControlsID(i).Split("_")(0).ToUpper <> sTableName.ToUpper Then
                Continue For
            End If
            If sControlsID(i).Split("_").Length = 2 Then '为单值控件
                ' ReDim Preserve to the current Length grows the array by exactly one, keeping
                ' names and values index-aligned. Example: with two single fields already present,
                ' the new name lands at index 2.
                ReDim Preserve oTableField.SingleFieldNames(oTableField.SingleFieldNames.Length)
                sFieldName = sControlsID(i).Split("_")(1)
                oTableField.SingleFieldNames(oTableField.SingleFieldNames.Length - 1) = sFieldName
                ReDim Preserve oTableField.SingleFieldValues(oTableField.SingleFieldValues.Length)
                sValue = StringOperator.getSqlValueFromType(getControlValue(sControlsID(i)), CType(getFieldTypeFromXml(sFieldName, sTableName, oDoc), String))
                oTableField.SingleFieldValues(oTableField.SingleFieldValues.Length - 1) = sValue
            ElseIf sControlsID(i).Split("_").Length > 2 Then
                ' A third part that is not numeric leaves the control out entirely. For a numeric
                ' N, the control is a field of row N and is kept in slot N-1.
                If IsNumeric(sControlsID(i).Split("_")(2)) Then '多值控件
                    ' The arrays grow only when N exceeds the current length, and then to upper
                    ' bound N. Example: empty arrays and T_NAME_2 give length 3 with slot 1 used;
                    ' a later T_AGE_3 needs no growth, since 3 is not greater than 3.
                    If CType(sControlsID(i).Split("_")(2), Integer) > oTableField.MultiFieldNames.Length Then
                        ReDim Preserve oTableField.MultiFieldNames(CType(sControlsID(i).Split("_")(2), Integer))
                        ReDim Preserve oTableField.MultiFieldValues(CType(sControlsID(i).Split("_")(2), Integer))
                    End If
                    sFieldName = sControlsID(i).Split("_")(1)
                    ' Each slot holds a Collection created on first use, so several fields of one
                    ' row accumulate in control order, parallel to the value collection below.
                    If oTableField.MultiFieldNames(CType(sControlsID(i).Split("_")(2), Integer) - 1) Is Nothing Then
                        oCol = New Collection
                        oTableField.MultiFieldNames(CType(sControlsID(i).Split("_")(2), Integer) - 1) = oCol
                    End If
                    oTableField.MultiFieldNames(CType(sControlsID(i).Split("_")(2), Integer) - 1).Add(sFieldName)
                    sValue = StringOperator.getSqlValueFromType(getControlValue(sControlsID(i)), CType(getFieldTypeFromXml(sFieldName, sTableName, oDoc), String))
                    If oTableField.MultiFieldValues(CType(sControlsID(i).Split("_")(2), Integer) - 1) Is Nothing Then
                        oCol = New Collection
                        oTableField.MultiFieldValues(CType(sControlsID(i).Split("_")(2), Integer) - 1) = oCol
                    End If
                    oTableField.MultiFieldValues(CType(sControlsID(i).Split("_")(2), Integer) - 1).Add(sValue)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs one build per entry of tTableInfoColl. Each table gets a fresh cSQLBuilder, whose
    ''' fields come from the controls (except on delete) and whose keys come from the key controls.
    ''' Insert, update and delete execute every non-empty generated statement. Select runs only the
    ''' first statement, writes the result into the controls, then loads the dictionary rows of all
    ''' listed tables for SetClientEvents. The function returns no value.
    ''' </summary>
    Public Function CreateSQLBuilderBycontrols(ByVal XMLInfo As String, ByVal tTableInfoColl() As tTableInfo, _
    ByVal iType As enumBuildType)
        Dim oDB As dbClass = New dbClass

        Dim strSQL() As String
        Dim i, j, k As Integer
        Dim sValue As String
        Dim oColBufName As Collection
        Dim oColBufValue As Collection
        Dim oResultDS As DataSet
        Dim oBuilder As cSQLBuilder
        Dim arrControlID() As String = Nothing
        Dim strTableName As String
        Dim sSQLStr As String

        Dim sFieldName As String
        Dim sFieldType As String
        Dim Values() As String
        Dim XMLOpr As New XmlDocument

        XMLOpr.LoadXml(XMLInfo)
        ' Names are collected once for all tables. The string starts with a comma, so the first
        ' array element is empty.
        Dim strPageID As String = getControlsID(Me.Controls)
        arrControlID = strPageID.Split(",")

        For j = 0 To tTableInfoColl.Length - 1

            oBuilder = New cSQLBuilder
            Dim sTableName As String = tTableInfoColl(j).TableName
            oBuilder.TableName = sTableName
            If Not iType = enumBuildType.enumDelete Then
                SetSQLBuilderByControls(sTableName, arrControlID, oBuilder, XMLInfo)
            End If

            oBuilder.OrderByFields = tTableInfoColl(j).OrderByFields
            oBuilder.OrderByType = tTableInfoColl(j).OrderByType
            oBuilder.KeyFieldNames = tTableInfoColl(j).KeyFieldNames
            ' The array is cloned so the table info keeps its control names. The loop then
            ' replaces each control name with that control's value, formatted for the type of the
            ' key field at the same index.
            oBuilder.KeyControlValues = tTableInfoColl(j).KeyControlValues.Clone()
            For k = 0 To oBuilder.KeyControlValues.Length - 1
                oBuilder.KeyControlValues(k) = StringOperator.getSqlValueFromType(getControlValue(tTableInfoColl(j).KeyControlValues(k)), _
                CType(getFieldTypeFromXml(oBuilder.KeyFieldNames(k), sTableName, XMLOpr), String))
            Next
            ' Multi-row keys get one name collection and one value collection per multi-field
            ' slot, so MultiFieldNames must be allocated. Slot k reads each key from control
            ' Table_Key_(k+1); for example, slot 0 reads T_ID_1. These values skip
            ' getSqlValueFromType, and a missing control yields an empty string.
            If Not tTableInfoColl(j).MultiKeyFieldNames Is Nothing Then
                ReDim Preserve oBuilder.MultiKeyFieldNames(oBuilder.MultiFieldNames.Length - 1)
                ReDim Preserve oBuilder.MultiKeyFieldValues(oBuilder.MultiFieldNames.Length - 1)
                Dim oTmpColName As Collection
                Dim oTmpColValues As Collection
                For k = 0 To oBuilder.MultiKeyFieldNames.Length - 1
                    oTmpColName = New Collection
                    oTmpColValues = New Collection
                    oBuilder.MultiKeyFieldNames(k) = oTmpColName
                    oBuilder.MultiKeyFieldValues(k) = oTmpColValues

                    Dim kk As Integer
                    For kk = 0 To tTableInfoColl(j).MultiKeyFieldNames.Length - 1
                        oBuilder.MultiKeyFieldNames(k).Add(tTableInfoColl(j).MultiKeyFieldNames(kk))
                        oBuilder.MultiKeyFieldValues(k).Add(getControlValue(sTableName + "_" + tTableInfoColl(j).MultiKeyFieldNames(kk) + "_" + (k + 1).ToString))
                    Next

                Next 'Next k

            End If

            Select Case iType
                Case enumBuildType.enumSelect
                    strSQL = oBuilder.CreateSelectSQL
                Case enumBuildType.enumInsert
                    strSQL = oBuilder.CreateInsertSQL
                Case enumBuildType.enumUpdate
                    strSQL = oBuilder.CreateUpdateSQL
                Case enumBuildType.enumDelete
                    strSQL = oBuilder.CreateDeleteSQL
            End Select


            ' Empty statements are skipped, and select statements are never executed here; the
            ' select runs through getds below.
            For k = 0 To strSQL.Length - 1
                sSQLStr = strSQL(k)
                If sSQLStr.Length > 0 Then
                    If Not iType = enumBuildType.enumSelect Then
                        oDB.exeole(sSQLStr)
                    End If
                End If
            Next
            If iType = enumBuildType.enumSelect And strSQL(0).Length > 0 Then

                Dim iSingle, iMulti, i1 As Integer
                ' ReDim without Preserve clears the single values. Every multi slot is reset to
                ' one empty string per field name, so fields absent from the result still show as
                ' empty.
                ReDim oBuilder.SingleFieldValues(oBuilder.SingleFieldNames.Length - 1)
                For k = 0 To oBuilder.MultiFieldNames.Length - 1
                    oColBufValue = New Collection
                    oBuilder.MultiFieldValues(k) = oColBufValue
                Next
                For k = 0 To oBuilder.MultiFieldNames.Length - 1
                    If Not oBuilder.MultiFieldNames(k) Is Nothing Then
                        For i = 1 To oBuilder.MultiFieldNames(k).Count
                            oBuilder.MultiFieldValues(k).Add("")
                        Next
                    End If
                Next
                Dim oDS As DataSet = New DataSet
                oDS = oDB.getds(strSQL(0))

                ' A Nothing result leaves the function at once, skipping later tables and the
                ' dictionary load.
                If oDS Is Nothing Then Exit Function
                ' The column mapping treats index 0 of SingleFieldNames as no selected field:
                ' column c fills SingleFieldValues(c+1), and the columns after the single fields
                ' become that row's multi values. Example: with SingleFieldNames of length 3 and 4
                ' columns, columns 0 and 1 fill single indexes 1 and 2, and columns 2 and 3 go
                ' into MultiFieldValues(row). Single values are overwritten on each row, so the
                ' last row's values remain.
                For iSingle = 0 To oDS.Tables(0).Rows.Count - 1
                    With oBuilder
                        For i = 1 To .SingleFieldNames.Length - 1
                            .SingleFieldValues(i) = JudgeDBNull(oDS.Tables(0).Rows(iSingle)(i - 1))
                        Next

                        oColBufValue = New Collection
                        ' ReDim Preserve sizes the multi array to one slot per row read so far,
                        ' replacing the empty-string collections prepared above. With no rows, the
                        ' prepared collections remain.
                        ReDim Preserve .MultiFieldValues(iSingle)
                        .MultiFieldValues(iSingle) = oColBufValue

                        For i = .SingleFieldNames.Length To oDS.Tables(0).Columns.Count
                            .MultiFieldValues(iSingle).Add(JudgeDBNull(oDS.Tables(0).Rows(iSingle)(i - 1)))
                        Next
                    End With

                Next
                With oBuilder
                    ' Single fields go back to controls named Table_Field, again skipping index 0.
                    For iSingle = 1 To .SingleFieldNames.Length - 1 'Get single value fields
                        Call setControlValue(sTableName + "_" + .SingleFieldNames(iSingle), oBuilder.SingleFieldValues(iSingle), tTableInfoColl, j)
                    Next
                    ' Multi values are written back only when more than one slot exists. Row r
                    ' goes to controls suffixed _(r+1), using the field names stored in
                    ' MultiFieldNames(r); Collection indexes here start at 1.
                    If .MultiFieldValues.Length > 1 Then  'Get multi fields

                        Dim iRow As Integer
                        For iMulti = 0 To .MultiFieldValues.Length - 1
                            For iRow = 1 To .MultiFieldValues(iMulti).Count
                                Call setControlValue(sTableName + "_" & .MultiFieldNames(iMulti)(iRow) & "_" & (iMulti + 1).ToString, oBuilder.MultiFieldValues(iMulti)(iRow), tTableInfoColl, j)
                            Next
                        Next
                    End If
                End With
            End If

            ' Builds a comma-separated list of quoted table names with embedded quotes doubled.
            ' Starting from Nothing, the first concatenation gives just the first entry.
            strTableName += "'" + Replace(tTableInfoColl(j).TableName, "'", "''") + "',"
        Next j
        If iType = enumBuildType.enumSelect Then
            Dim oDS As DataSet = New DataSet
            If strTableName.Length > 0 Then
                ' Drops the trailing comma, so 'A','B', becomes 'A','B'.
                strTableName = strTableName.Substring(0, strTableName.Length - 1)
            End If
            ' Ordering by tablecode, then itemNo, keeps each table's rows together for
            ' SetClientEvents.
            sSQLStr = "select ItemNo,tablecode,fieldcode from ts_datadictionary where tablecode in(" + strTableName + ") Order by tablecode,itemNo"
            Dim oDBDIC As dbClass = New dbClass
            oDS = oDBDIC.getds(sSQLStr)
            SetClientEvents(Me, oDS, XMLInfo)
        End If
    End Function
    ''' <summary>
    ''' Collects the names of named controls depth-first, each prefixed by a comma. Controls without
    ''' children, and every TextEdit whatever its child count, count as fields; other containers
    ''' contribute only their children. Example: a panel holding T_A and T_B yields ",T_A,T_B". With
    ''' no named controls, the result is Nothing.
    ''' </summary>
    Private Overloads Function getControlsID(ByVal obj As System.Windows.Forms.Control.ControlCollection) As String
        Dim i As Integer, str As String
        For i = 0 To obj.Count - 1
            If Not obj.Item(i).Name Is Nothing Then
                If obj.Item(i).Controls.Count = 0 Or TypeOf obj.Item(i) Is DevExpress.XtraEditors.TextEdit Then
                    str += "," + obj.Item(i).Name
                Else
                    str += getControlsID(obj.Item(i).Controls)
                End If
            End If
        Next
        Return str
    End Function
    ''' <summary>
    ''' Walks the dictionary rows (ItemNo, tablecode, fieldcode) and finds each field's control on
    ''' this form. At each change of table, iSeqOld adds the previous row's ItemNo, counting DBNull
    ''' as 0; with the query's ordering, that is the previous table's highest ItemNo. Example: table
    ''' A with ItemNo 1 to 5, followed by B, gives iSeqOld 5 while B's rows are visited.
    ''' </summary>
    Private Sub SetClientEvents(ByVal oPage As FormDataEdit, ByVal oDS As DataSet, ByVal sXmlInfo As String)
        Dim i As Integer
        Dim iSeq As Integer = 0
        Dim oCtrl As Control
        Dim strTableName As String = ""
        Dim iSeqOld As Integer = 0
        With oDS.Tables(0)
            For i = 0 To .Rows.Count - 1
                oCtrl = oPage.FindControl(.Rows(i)(1) & "_" & .Rows(i)(2), Me.Controls)
                If strTableName <> .Rows(i)(1) Then iSeqOld = iSeqOld + iSeq
                If Not oCtrl Is Nothing Then
                    If TypeOf oCtrl Is DevExpress.XtraEditors.TextEdit Then

                    End If
                End If
                iSeq = IIf(IsDBNull(.Rows(i)(0)), 0, .Rows(i)(0))
                strTableName = .Rows(i)(1)
            Next
        End With
    End Sub
    Public Function SetControlPropertyByXML(ByRef oCtrl As Object, ByVal sXmlInfo As String)

    End Function
    ''' <summary>
    ''' Runs sSQL through gDataOperator.GetDS and turns each row of the first table into a
    ''' cFieldsRuleInfo. Columns are read by name, so the query must return every column used below;
    ''' DBNull becomes an empty string. The array grows by one per row, is attached to a
    ''' FiledsRuleCollection and serialized by Serializer. A Nothing dataset returns Nothing, and
    ''' zero rows leave FiledsRuleNode as Nothing.
    ''' </summary>
    Public Function GetFiledsRuleInfoXML(ByVal sSQL As String) As String
        Dim oDS As DataSet = New DataSet
        oDS = gDataOperator.GetDS(sSQL)
        If oDS Is Nothing Then Return Nothing
        '目前代码只生成到TableName，没有生成TableDescription
        Dim i As Integer
        Dim oNode As FiledsRuleCollection = New FiledsRuleCollection
        Dim oInfo As cFieldsRuleInfo
        Dim oRow As DataRow
        Dim oClass() As cFieldsRuleInfo
        For i = 0 To oDS.Tables(0).Rows.Count - 1
            oInfo = New cFieldsRuleInfo
            oRow = oDS.Tables(0).Rows(i)
            oInfo.DataType = JudgeDBNull(oRow("DataType"))
            oInfo.DataWidth = JudgeDBNull(oRow("DataWidth"))
            oInfo.Description = JudgeDBNull(oRow("Description"))
            oInfo.EmptyAllow = JudgeDBNull(oRow("EmptyAllow"))
            oInfo.FieldCode = JudgeDBNull(oRow("FieldCode"))
            oInfo.FieldName = JudgeDBNull(oRow("FieldName"))
            oInfo.FunctionInfo = JudgeDBNull(oRow("FunctionInfo"))
            oInfo.RegExpression = JudgeDBNull(oRow("RegExpression"))
            oInfo.IncludeItem = JudgeDBNull(oRow("IncludeItem"))
            oInfo.IncludeItem2 = JudgeDBNull(oRow("IncludeItem2"))
            oInfo.ItemNO = JudgeDBNull(oRow("ItemNO"))
            oInfo.KeyField = JudgeDBNull(oRow("KeyField"))
            oInfo.MultiSelect = JudgeDBNull(oRow("MultiSelect"))
            oInfo.Precision = JudgeDBNull(oRow("Precision"))
            oInfo.TableCode = JudgeDBNull(oRow("TableCode"))
            oInfo.TableName = JudgeDBNull(oRow("TableName"))
            oInfo.Unit = JudgeDBNull(oRow("Unit"))
            oInfo.ValueRange = JudgeDBNull(oRow("ValueRange"))
            oRow = Nothing
            ReDim Preserve oClass(i)
            oClass(i) = oInfo
        Next
        oNode.FiledsRuleNode = oClass
        Return Serializer(oNode)
    End Function
#End Region

End Class
