Imports System.Xml.Serialization

''' <summary>
''' Serialized with XmlSerializer, the root element is FiledsRuleInfos and must not be null. Its
''' single array element is named FiledsRuleCollection and holds one child element per
''' cFieldsRuleInfo entry.
''' </summary>
<XmlRootAttribute("FiledsRuleInfos", IsNullable:=False)> _
Public Class FiledsRuleCollection
    <XmlArray("FiledsRuleCollection")> _
    Public FiledsRuleNode() As cFieldsRuleInfo
End Class
''' <summary>
''' Holds one rule record as plain public string fields. XmlSerializer writes and reads each field
''' as a child element of the same name, so renaming a field changes the XML it accepts.
''' </summary>
Public Class cFieldsRuleInfo
    Public Description As String
    Public Unit As String
    Public FunctionInfo As String
    Public ValueRange As String
    Public EmptyAllow As String
    Public MultiSelect As String
    Public IncludeItem As String
    Public IncludeItem2 As String
    Public DataWidth As String
    Public DataType As String
    Public FieldCode As String
    Public KeyField As String
    Public ItemNO As String
    Public TableName As String
    Public TableCode As String
    Public Precision As String
    Public FieldName As String
    Public RegExpression As String
End Class
''' <summary>
''' Callers fill the public arrays and then call one Create method, which returns each statement as
''' one string of a String array. Values are pasted into the SQL text exactly as given, so any
''' quoting and separators must already be part of each value string.
''' </summary>
Public Class cSQLBuilder
    Public TableName As String
    ''' <summary>
    ''' Each array starts with one slot. The single-field loops read only from index 1 up, so index
    ''' 0 is never part of a statement.
    ''' </summary>
    Public SingleFieldNames(0) As String
    Public SingleFieldValues(0) As String
    ''' <summary>
    ''' Each array slot holds a VB Collection of names or values, read with 1-based Item indexes.
    ''' Slot i of the names array pairs with slot i of the values array.
    ''' </summary>
    Public MultiFieldNames(0) As Collection
    Public MultiFieldValues(0) As Collection
    ''' <summary>
    ''' KeyFieldNames(j) pairs with KeyControlValues(j). Each key value is expected to end with one
    ''' separator character, which the Create methods strip.
    ''' </summary>
    Public KeyFieldNames(0) As String
    Public KeyControlValues(0) As String
    Public MultiKeyFieldNames(0) As Collection
    Public MultiKeyFieldValues(0) As Collection
    ''' <summary>
    ''' OrderByFields(j) pairs with OrderByType(j). A Nothing entry is skipped, so the default
    ''' single empty slot produces no order by clause.
    ''' </summary>
    Public OrderByFields(0) As String
    Public OrderByType(0) As String

    ''' <summary>
    ''' Builds one delete statement keyed on every key field. For example, TableName Emp, keys ID
    ''' and Dept, and values "5," and "'A'," give delete from Emp where Emp.ID=5 and Emp.Dept='A'.
    ''' </summary>
    Public Function CreateDeleteSQL() As String()
        Dim i As Integer
        Dim strSQL As String
        Dim strInstruction() As String = Nothing
        Dim strCriteria As String
        Dim strCriteriaRow() As String
        Dim strSingleFieldAssignment As String

        'Get Where condition
        strCriteria = " where "
        strSingleFieldAssignment = ""
        For i = 0 To KeyFieldNames.Length - 1
            ' The value's trailing separator is cut off, and the cut is written back to
            ' KeyControlValues, so later calls on this instance see the shortened value. A
            ' one-character value is left as it is.
            If KeyControlValues(i).Length > 1 Then
                KeyControlValues(i) = KeyControlValues(i).Substring(0, KeyControlValues(i).Length - 1)
            End If
            ' Every key except the last gets " and " after it, so the conditions chain with no
            ' dangling conjunction.
            If i < KeyFieldNames.Length - 1 Then
                strCriteriaRow = New String() {strCriteria, Me.TableName, ".", KeyFieldNames(i), "=", KeyControlValues(i), " and "}
                strCriteria = String.Concat(strCriteriaRow)
            Else
                strCriteriaRow = New String() {strCriteria, Me.TableName, ".", KeyFieldNames(i), "=", KeyControlValues(i)}
                strCriteria = String.Concat(strCriteriaRow)
            End If
        Next i
        strSQL = "delete from " & Me.TableName & strCriteria
        strInstruction = New String(0) {}
        strInstruction(0) = strSQL
        Return strInstruction
    End Function

    ''' <summary>
    ''' Returns a single select statement whose where clause is built from the keys exactly as in
    ''' CreateDeleteSQL, with an optional order by clause.
    ''' </summary>
    Public Function CreateSelectSQL() As String()
        Dim i, j, k As Integer
        Dim strSQL As String
        Dim strInstruction() As String = Nothing
        Dim strFields As String
        Dim strCriteria As String
        Dim strCriteriaRow() As String
        Dim strOrderby As String

        strCriteria = " where "
        strOrderby = " order by "
        strSQL = ""
        strFields = ""
        'get out all fields need to be fechted.
        For i = 1 To Me.SingleFieldNames.Length - 1
            strFields = strFields & SingleFieldNames(i) & ","
        Next
        ' Only the first multi-field collection adds columns to the select list, and only when the
        ' array has more than one slot.
        If (Me.MultiFieldNames.Length > 1) Then
            For i = 1 To MultiFieldNames(0).Count
                strFields += MultiFieldNames(0).Item(i) + ","
            Next
        End If
        ' Each name was added with a trailing comma, so the last character is removed here. For
        ' example, "Name,Age," becomes "Name,Age".
        If strFields.Length > 1 Then strFields = strFields.Substring(0, strFields.Length - 1)
        'Get Where condition
        For j = 0 To Me.KeyFieldNames.Length - 1
            If KeyControlValues(j).Length > 1 Then
                KeyControlValues(j) = KeyControlValues(j).Substring(0, KeyControlValues(j).Length - 1)
            End If
            If j < Me.KeyFieldNames.Length - 1 Then
                strCriteriaRow = New String() {strCriteria, Me.TableName, ".", Me.KeyFieldNames(j), "=", KeyControlValues(j), " and "}
                strCriteria = String.Concat(strCriteriaRow)
            Else
                strCriteriaRow = New String() {strCriteria, Me.TableName, ".", Me.KeyFieldNames(j), "=", KeyControlValues(j)}
                strCriteria = String.Concat(strCriteriaRow)
            End If
        Next j
        'Get Order
        If Not (Me.OrderByFields Is Nothing) Then
            For j = 0 To Me.OrderByFields.Length - 1
                ' Every field listed before the last one gets a trailing comma, and each field is
                ' followed by two spaces and its sort type, giving for example " order by Emp.Name
                ' asc".
                If Not (Me.OrderByFields(j) Is Nothing) Then
                    If j < Me.OrderByFields.Length - 1 Then
                        strCriteriaRow = New String() {strOrderby, Me.TableName, ".", Me.OrderByFields(j), "  ", Me.OrderByType(j), ","}
                        strOrderby = String.Concat(strCriteriaRow)
                    Else
                        strCriteriaRow = New String() {strOrderby, Me.TableName, ".", Me.OrderByFields(j), "  ", Me.OrderByType(j)}
                        strOrderby = String.Concat(strCriteriaRow)
                    End If
                End If
            Next
        End If
        ' When no order field was added, strOrderby still reads " order by ". Its trimmed text is
        ' then exactly "order by", and the clause is left out.
        If Trim(strOrderby) = "order by" Then
            strCriteriaRow = New String() {"select ", strFields, " from ", TableName, strCriteria}
            strSQL = String.Concat(strCriteriaRow)
        Else
            strCriteriaRow = New String() {"select ", strFields, " from ", TableName, strCriteria, strOrderby}
            strSQL = String.Concat(strCriteriaRow)
        End If
        strInstruction = New String(0) {}
        strInstruction(0) = strSQL
        Return strInstruction
    End Function

    ''' <summary>
    ''' Returns one insert statement per multi-field slot when more than one slot exists, otherwise
    ''' a single insert statement. Key fields are added to the column list only when the field list
    ''' does not already contain their name.
    ''' </summary>
    Public Function CreateInsertSQL() As String()
        Dim i, j As Integer
        Dim strInstruction1() As String
        Dim strInstruction() As String = Nothing
        Dim strInstructionRow() As String
        Dim strSQL As String
        Dim strFields As String
        Dim strInstruction2() As String = Nothing
        Dim strValues As String
        Dim strInstruction3() As String = Nothing
        Dim strKeyFields, strKeyValues As String

        strInstruction1 = Nothing
        'Get field definitions.
        strSQL = "insert into " & Me.TableName & "("
        strFields = ""
        strValues = ""
        ' Field names get a comma here, but values are joined as given, so each SingleFieldValues
        ' entry must carry its own trailing comma.
        For i = 1 To Me.SingleFieldNames.Length - 1
            strFields = strFields & Me.SingleFieldNames(i) & ","
            strValues = strValues & Me.SingleFieldValues(i)
        Next
        ' For each multi-field slot, this builds that slot's name list and value list. Each
        ' Collection must hold at least one item, because a slot with no items stays Nothing and
        ' its Length is read below.
        If (Me.MultiFieldNames.Length > 1) Then
            ReDim strInstruction2(Me.MultiFieldNames.Length - 1)
            ReDim strInstruction3(Me.MultiFieldNames.Length - 1)
            ReDim strInstruction1(Me.MultiFieldNames.Length - 1)
            For i = 0 To Me.MultiFieldNames.Length - 1
                For j = 1 To Me.MultiFieldNames(i).Count
                    strInstruction2(i) += Me.MultiFieldNames(i).Item(j) + ","
                    strInstruction3(i) += Me.MultiFieldValues(i).Item(j)
                Next
            Next
        End If
        If Me.MultiFieldNames.Length > 1 Then
            For i = 0 To Me.MultiFieldNames.Length - 1
                ' The single-field lists keep their trailing commas, which separate them from this
                ' slot's lists. Only this slot's last comma and last value character are removed.
                If strInstruction2(i).Length > 1 Then strInstruction2(i) = strInstruction2(i).Substring(0, strInstruction2(i).Length - 1)
                If strInstruction3(i).Length > 1 Then strInstruction3(i) = strInstruction3(i).Substring(0, strInstruction3(i).Length - 1)
                strKeyFields = ""
                strKeyValues = ""
                For j = 0 To Me.KeyFieldNames.Length - 1
                    ' A key whose name getNumberOfStr finds in the combined field list is not
                    ' added again. The statement is rebuilt on every key pass, so the text left
                    ' after the last key is the one returned.
                    If Quanevo.MIS.StringOperator.StringOperator.getNumberOfStr((strFields & strInstruction2(i)), KeyFieldNames(j)) > 0 Then
                        strInstruction1(i) = strSQL & strFields & strInstruction2(i) & strKeyFields & ") values (" & strValues & strInstruction3(i) & strKeyValues & ")"
                    Else
                        ' A key value here loses its final character only if that character is a
                        ' comma. Each appended key name and value then gets a leading comma, so
                        ' the joined lists stay comma-separated.
                        If KeyControlValues(j).LastIndexOf(",") = KeyControlValues(j).Length - 1 Then KeyControlValues(j) = KeyControlValues(j).Substring(0, KeyControlValues(j).Length - 1)
                        strKeyFields = strKeyFields & "," & Me.KeyFieldNames(j)
                        strKeyValues = strKeyValues & "," & Me.KeyControlValues(j)
                        strInstruction1(i) = strSQL & strFields & strInstruction2(i) & strKeyFields & ") values (" & strValues & strInstruction3(i) & strKeyValues & ")"
                    End If
                Next j
            Next
            Return strInstruction1
        Else
            'combine all keys(except the key come from single controls, into fields and values.
            For j = 0 To Me.KeyFieldNames.Length - 1
                ' This is the single-row path. A key is appended, with its value still carrying
                ' its trailing separator, only when its name is not already among the single
                ' fields.
                If Not (Quanevo.MIS.StringOperator.StringOperator.getNumberOfStr(strFields, KeyFieldNames(j)) > 0) Then
                    strFields = strFields & Me.KeyFieldNames(j) & ","
                    strValues = strValues & KeyControlValues(j)
                End If
            Next j
            ' The final trims remove the last field comma and the separator ending the last value.
            ' For example, "Name,ID," and "'Bob',5," become "Name,ID" and "'Bob',5".
            If strFields.Length > 1 Then strFields = strFields.Substring(0, strFields.Length - 1)
            If strValues.Length > 1 Then strValues = strValues.Substring(0, strValues.Length - 1)
            strInstructionRow = New String() {strSQL, strFields, ") values (", strValues, ")"}
            strSQL = String.Concat(strInstructionRow)
            strInstruction1 = New String(0) {}
            strInstruction1(0) = strSQL
            Return strInstruction1
        End If

    End Function

    ''' <summary>
    ''' Returns one update statement per multi-field slot when more than one slot exists, otherwise
    ''' one statement. The where clause is built from the keys the same way as in CreateDeleteSQL.
    ''' </summary>
    Public Function CreateUpdateSQL() As String()
        Dim i, k As Integer
        Dim strSQL As String
        Dim strInstruction1() As String = Nothing
        Dim strFields As String
        Dim strInstruction() As String
        Dim strInstruction2() As String = Nothing
        Dim strValues As String
        Dim strInstruction3() As String = Nothing
        Dim strInstruction4() As String = Nothing
        Dim strCriteria As String
        Dim singleInstruction As String

        strInstruction = Nothing
        'To analysis the Object control and get every field's value and key's value.
        strSQL = "update " & TableName & " set "
        strFields = ""
        strValues = ""
        strCriteria = " where "
        singleInstruction = ""
        ' Assignments are joined without separators, so each SingleFieldValues entry must end with
        ' a comma, for example Emp.Name='Bob',Emp.Age=30,.
        For i = 1 To Me.SingleFieldNames.Length - 1
            singleInstruction = singleInstruction & Me.TableName & "." & Me.SingleFieldNames(i) & "=" & Me.SingleFieldValues(i)
        Next
        If Me.MultiFieldNames.Length > 1 Then
            ReDim strInstruction2(Me.MultiFieldNames.Length - 1)
            ReDim strInstruction3(Me.MultiFieldNames.Length - 1)
            ReDim strInstruction4(Me.MultiFieldNames.Length - 1)
            ReDim strInstruction1(Me.MultiFieldNames.Length - 1)
            For i = 0 To Me.MultiFieldNames.Length - 1
                For k = 1 To Me.MultiFieldNames(i).Count
                    strInstruction4(i) += Me.TableName + "." + Me.MultiFieldNames(i).Item(k) + "=" + Me.MultiFieldValues(i).Item(k)
                Next
            Next
        End If
        'Locate lastest field.
        For i = 0 To Me.KeyFieldNames.Length - 1
            ' The trim is written back to KeyControlValues, just as in the other Create methods.
            If KeyControlValues(i).Length > 1 Then KeyControlValues(i) = KeyControlValues(i).Substring(0, KeyControlValues(i).Length - 1)
            If i < Me.KeyFieldNames.Length - 1 Then
                strInstruction = New String() {strCriteria, Me.TableName, ".", Me.KeyFieldNames(i), "=", KeyControlValues(i), " and "}
                strCriteria = String.Concat(strInstruction)
            Else
                strInstruction = New String() {strCriteria, Me.TableName, ".", Me.KeyFieldNames(i), "=", KeyControlValues(i)}
                strCriteria = String.Concat(strInstruction)
            End If
        Next i
        If Me.MultiFieldNames.Length > 1 Then
            For i = 0 To Me.MultiFieldNames.Length - 1
                If strInstruction4(i).Length > 1 Then strInstruction4(i) = strInstruction4(i).Substring(0, strInstruction4(i).Length - 1)
                ' singleInstruction is not trimmed on this path. The trailing comma of its last
                ' value is what separates it from the slot's own assignments, which lose their
                ' final character above.
                strInstruction1(i) = strSQL & singleInstruction & strInstruction4(i) & strCriteria
                ' Extra key conditions for slot i are appended as " and T.name=value" using
                ' MultiKeyFieldValues exactly as given, with no trimming.
                If Me.MultiKeyFieldNames.Length > 1 Then
                    For k = 1 To Me.MultiKeyFieldNames(i).Count
                        If k < Me.MultiKeyFieldNames(i).Count Then
                            strInstruction1(i) = strInstruction1(i) + " and " & Me.TableName & "." & Me.MultiKeyFieldNames(i).Item(k) & "=" & Me.MultiKeyFieldValues(i).Item(k)
                        Else
                            strInstruction1(i) = strInstruction1(i) + " and " & Me.TableName & "." & Me.MultiKeyFieldNames(i).Item(k) & "=" & Me.MultiKeyFieldValues(i).Item(k)
                        End If
                    Next
                End If
            Next i
            Return strInstruction1
        Else
            ' On the single-statement path, the comma ending the last assignment is removed before
            ' the where clause is attached.
            If singleInstruction.Length > 1 Then singleInstruction = singleInstruction.Substring(0, singleInstruction.Length - 1)
            strSQL = strSQL + singleInstruction + strCriteria
            strInstruction1 = New String(0) {}
            strInstruction1(0) = strSQL
            Return strInstruction1
        End If

    End Function
    ''' <summary>
    ''' Reports whether slot n of MultiFieldValues holds any value that is a non-zero number or a
    ''' non-empty string. It returns False only when no value meets either test.
    ''' </summary>
    Private Function CheckMultiField(ByVal n As Integer) As Boolean
        Dim i As Integer
        For i = 0 To Me.MultiFieldValues(n).Count - 1
            If IsNumeric(Me.MultiFieldValues(n).Item(i)) Then
                If Me.MultiFieldValues(n).Item(i) <> 0 Then Return True
            Else
                If Me.MultiFieldValues(n).Item(i) <> "" Then Return True
            End If
        Next
        Return False
    End Function
End Class
