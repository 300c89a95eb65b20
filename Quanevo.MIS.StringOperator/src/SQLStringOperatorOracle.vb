''' <summary>
''' Builds Oracle WHERE-clause fragments that filter a distcode column by an administrative district
''' hierarchy encoded in the code itself: six-character codes ending in "0000" are provinces, those
''' ending in "00" are cities and the rest are counties, while nine-character codes are townships
''' and twelve-character codes are villages. GetLevelbyDistCode classifies a code, and
''' JudgeDistRangeRelation uses those levels to compare a set of codes with one code. The clause
''' builders turn codes into IN lists or LIKE patterns, where "_" matches one character and "%"
''' matches any run of characters. Values placed inside quotes pass through EscapeQuotes, while
''' table names, order-by fields and the list given to GetDistWhereClause are inserted as given.
''' getSqlValueFromType separately formats one value, with a trailing comma, by its Oracle column
''' type.
''' </summary>
Public Enum enumQueryRange
    enumNone = 0
    enumThisLevelOnly
    enumThisAndNext
    enumThisAndAll
End Enum
''' <summary>
''' Values fall by one from province (9) down to village (5), so a larger value is a higher level
''' and a difference of 1 means a direct parent and child; JudgeDistRangeRelation relies on this.
''' </summary>
Public Enum enumDistLevel
    LevelProvince = 9
    LevelCity = 8
    LevelCounty = 7
    LevelTownship = 6
    LevelVillege = 5
    LevelUnknown = -1
End Enum

Public Enum enumSQSStateFlag
    enumNone
    enumTurnDown
    enumTempSave
    enumWaitAudit
    enumPassAudit
End Enum

Public Enum enumDCSJStateFlag
    enumNone
    enumTurnDown
    enumTempSave
    enumWait
    enumPass
End Enum

Public Enum enumCFZStateFlag
    enumNone
    enumPrintNo
    enumPrintYes
    enumBlankOut
End Enum


''' <summary>
''' Every member shown is Shared, so callers use the class without creating an instance.
''' </summary>
Public Class SQLStringOperatorOracle
    Inherits Quanevo.MIS.StringOperator.SQLStringOperator


    ''' <summary>
    ''' Returns a LIKE pattern for the codes one level below sDist: province "110000" gives "11__00"
    ''' (its cities, and itself), city "110100" gives "1101__" (its counties, and itself), county
    ''' "110101" gives the nine-character townships "110101___", and a township gives its
    ''' twelve-character villages. A village returns itself, LevelUnknown returns "error", and a
    ''' value outside the enum leaves the Select and returns Nothing.
    ''' </summary>
    Public Shared Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String
        Try
            Select Case l
                Case enumDistLevel.LevelProvince
                    Return Left(sDist, 2) + "__00"
                Case enumDistLevel.LevelCity
                    Return Left(sDist, 4) + "__"
                Case enumDistLevel.LevelCounty
                    Return sDist + "___"
                Case enumDistLevel.LevelTownship
                    Return sDist + "___"
                Case enumDistLevel.LevelVillege
                    Return sDist
                Case enumDistLevel.LevelUnknown
                    Return "error"
            End Select
        Catch es As Exception
            Return "error"
        End Try
    End Function

    ''' <summary>
    ''' The length decides the level, and a six-character code is tested for "0000" before "00"
    ''' because a province code also ends in "00"; for example "110000" is a province, "110100" a
    ''' city and "110101" a county. Any other length gives LevelUnknown, and Nothing throws on
    ''' .Length.
    ''' </summary>
    Public Shared Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel
        If sDistCode.Length = 12 Then
            Return enumDistLevel.LevelVillege
        ElseIf sDistCode.Length = 9 Then
            Return enumDistLevel.LevelTownship
        ElseIf sDistCode.Length = 6 Then
            If Right(sDistCode, 4) = "0000" Then
                Return enumDistLevel.LevelProvince
            ElseIf Right(sDistCode, 2) = "00" Then
                Return enumDistLevel.LevelCity
            Else
                Return enumDistLevel.LevelCounty
            End If
        Else
            Return enumDistLevel.LevelUnknown
        End If
    End Function

    ''' <summary>
    ''' The level of distHigh is taken from its first item only, so every item is assumed to share
    ''' that level; an empty collection throws when item 1 is read. The result is enumThisLevelOnly
    ''' when distLow is one of the items, enumThisAndNext when distLow is a direct child of one of
    ''' them, and enumNone otherwise, including when the levels are two or more apart.
    ''' </summary>
    Public Shared Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange
        Dim j As Integer
        Dim HighDistLevel As enumDistLevel, LowDistLevel As enumDistLevel
        Dim n As Integer
        HighDistLevel = GetLevelbyDistCode(distHigh(1))
        LowDistLevel = GetLevelbyDistCode(distLow)
        n = distHigh.Count

        If HighDistLevel < LowDistLevel Then
            Return enumQueryRange.enumNone
        End If
        If HighDistLevel = LowDistLevel Then
            For j = 1 To n
                If distHigh(j) = distLow Then
                    Return enumQueryRange.enumThisLevelOnly
                End If
            Next
        ElseIf HighDistLevel > LowDistLevel Then
            ' Only a direct child qualifies: for example city (8) over county (7) passes, but
            ' province (9) over county (7) falls through to enumNone.
            If (HighDistLevel - 1) = LowDistLevel Then
                Select Case HighDistLevel
                    Case enumDistLevel.LevelProvince
                        For j = 1 To n
                            ' The prefix length is the parent's significant part: 2 for a
                            ' province, 4 for a city, 6 for a county and 9 for a township. For
                            ' example, city "110100" against county "110101" compares "1101" with
                            ' "1101" and gives enumThisAndNext.
                            If distHigh(j).Substring(0, 2) = distLow.Substring(0, 2) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCity
                        For j = 1 To n
                            If distHigh(j).Substring(0, 4) = distLow.Substring(0, 4) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCounty
                        For j = 1 To n
                            If distHigh(j).Substring(0, 6) = distLow.Substring(0, 6) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelTownship
                        For j = 1 To n
                            If distHigh(j).Substring(0, 9) = distLow.Substring(0, 9) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                End Select
            End If
        End If
        Return enumQueryRange.enumNone
    End Function

    ''' <summary>
    ''' sDistCode goes in verbatim, so the caller supplies the quoted, comma-separated list, for
    ''' example "'110101','110102'". The appended ORDER BY means this fragment must end the
    ''' statement.
    ''' </summary>
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String) As String
        Return " distcode In (" + sDistCode + ") order by distcode"
    End Function


    ''' <summary>
    ''' The filter is qualified by TableName, but the ORDER BY column is not.
    ''' </summary>
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String
        Return " " & TableName & ".distcode In (" + sDistCode + ") order by distcode"
    End Function

    ''' <summary>
    ''' A Nothing OrderbyField equals "" in VB comparison, so Nothing also gives a clause without
    ''' ORDER BY.
    ''' </summary>
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, ByVal OrderbyField As String) As String

        If OrderbyField <> "" Then
            Return " " & TableName & ".distcode In (" + sDistCode + ") order by " & OrderbyField
        Else
            Return " " & TableName & ".distcode In (" + sDistCode + ")"
        End If
    End Function

    ''' <summary>
    ''' Each six- or nine-character code matches itself plus its direct children: for example
    ''' "110000" adds " Or distcode = '110000' or distcode like '11__00' ". Codes of any other
    ''' length add nothing.
    ''' </summary>
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim distAndNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            ' Substring(2) of a six-character code is its last four characters, and Substring(4)
            ' is its last two.
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    distAndNext += " Or distcode = '" + EscapeQuotes(tmp) + "' or distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "__00' "
                ElseIf tmp.Substring(4) = "00" Then
                    distAndNext += " Or distcode = '" + EscapeQuotes(tmp) + "' or distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "__' "
                Else
                    distAndNext += " Or distcode = '" + EscapeQuotes(tmp) + "' or distcode like '" + EscapeQuotes(tmp) + "___' "
                End If
            ElseIf tmp.Length = 9 Then
                distAndNext += " Or distcode = '" + EscapeQuotes(tmp) + "' or distcode like '" + EscapeQuotes(tmp) + "___' "
            End If
        Next
        ' Substring(3) drops the " Or" before the first term. If no code had length 6 or 9,
        ' distAndNext is still Nothing and this line throws.
        distAndNext = "(" + distAndNext.Substring(3) + ") order by distcode"
        Return distAndNext
    End Function

    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
        Dim distAndNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    ' No equality term is needed here, because "11__00" already matches "110000"
                    ' itself and "1101__" matches "110100" itself. A county code still needs "=",
                    ' because "110101___" only matches nine-character codes.
                    distAndNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "__00' "
                ElseIf tmp.Substring(4) = "00" Then
                    distAndNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "__' "
                Else
                    distAndNext += " Or " & TableName & ".distcode = '" + EscapeQuotes(tmp) + "' or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "___' "
                End If
            ElseIf tmp.Length = 9 Then
                distAndNext += " Or " & TableName & ".distcode = '" + EscapeQuotes(tmp) + "' or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "___' "
            End If
        Next
        distAndNext = "(" + distAndNext.Substring(3) + ") order by " & TableName & ".distcode"
        Return distAndNext
    End Function

    ''' <summary>
    ''' With a non-empty OrderbyField, ordering is by TableName.OrderbyField. An empty or Nothing
    ''' value leaves the ORDER BY out.
    ''' </summary>
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
        Dim distAndNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    distAndNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "__00' "
                ElseIf tmp.Substring(4) = "00" Then
                    distAndNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "__' "
                Else
                    distAndNext += " Or " & TableName & ".distcode = '" + EscapeQuotes(tmp) + "' or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "___' "
                End If
            ElseIf tmp.Length = 9 Then
                distAndNext += " Or " & TableName & ".distcode = '" + EscapeQuotes(tmp) + "' or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "___' "
            End If
        Next
        If OrderbyField <> "" Then
            distAndNext = "(" + distAndNext.Substring(3) + ") order by " & TableName & "." & OrderbyField
        Else
            distAndNext = "(" + distAndNext.Substring(3) + ")"
        End If

        Return distAndNext
    End Function

    ''' <summary>
    ''' "%" reaches every descendant at any depth plus the code itself: for example "110000" becomes
    ''' distcode like '11%', and "110101" matches itself, its townships and its villages. No ORDER
    ''' BY is added.
    ''' </summary>
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim distAndAllNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    distAndAllNext += " Or distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "%'"
                ElseIf tmp.Substring(4) = "00" Then
                    distAndAllNext += " Or distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "%'"
                Else
                    distAndAllNext += " Or distcode like '" + EscapeQuotes(tmp) + "%'"
                End If
            ElseIf tmp.Length = 9 Then
                distAndAllNext += " Or distcode like '" + EscapeQuotes(tmp) + "%'"
            End If
        Next
        ' As in the other builders, the leading " Or" is stripped, and this throws if no code had
        ' length 6 or 9.
        distAndAllNext = "(" + distAndAllNext.Substring(3) + ")"
        Return distAndAllNext
    End Function
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
        Dim distAndAllNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "%'"
                ElseIf tmp.Substring(4) = "00" Then
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "%'"
                Else
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "%'"
                End If
            ElseIf tmp.Length = 9 Then
                distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "%'"
            End If
        Next
        distAndAllNext = "(" + distAndAllNext.Substring(3) + ")"
        Return distAndAllNext
    End Function

    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
        Dim distAndAllNext As String
        Dim i As Integer
        Dim tmp As String
        For i = 1 To DistCodeCollection.Count
            tmp = DistCodeCollection.Item(i)
            If tmp.Length = 6 Then
                If tmp.Substring(2) = "0000" Then
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 2)) + "%'"
                ElseIf tmp.Substring(4) = "00" Then
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp.Substring(0, 4)) + "%'"
                Else
                    distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "%'"
                End If
            ElseIf tmp.Length = 9 Then
                distAndAllNext += " Or " & TableName & ".distcode like '" + EscapeQuotes(tmp) + "%'"
            End If
        Next
        If OrderbyField <> "" Then
            distAndAllNext = "(" + distAndAllNext.Substring(3) + ") order by " & TableName & "." & OrderbyField
        Else
            distAndAllNext = "(" + distAndAllNext.Substring(3) + ")"
        End If

        Return distAndAllNext
    End Function

    ''' <summary>
    ''' Selects six-character county codes only, because each six-character pattern rejects longer
    ''' codes. Province "110000" gives like '11____' minus like '11__00', which removes the province
    ''' and its cities. City "110100" gives like '1101__' minus '110100' itself. A county returns
    ''' itself, a township returns its parent county (its first six characters), and other lengths
    ''' return Nothing.
    ''' </summary>
    Public Shared Function GetCountyDistWhereClause(ByVal sDistCode As String) As String
        If sDistCode.Length = 6 Then
            If sDistCode.Substring(2) = "0000" Then
                Return " distcode like '" + EscapeQuotes(sDistCode.Substring(0, 2)) + "____' and distcode not like '" + EscapeQuotes(sDistCode.Substring(0, 2)) + "__00'"
            ElseIf sDistCode.Substring(4) = "00" Then
                Return " distcode like '" + EscapeQuotes(sDistCode.Substring(0, 4)) + "__' and distcode not like '" + EscapeQuotes(sDistCode.Substring(0, 4)) + "00'"
            Else
                Return " distcode like '" + EscapeQuotes(sDistCode) + "'"
            End If
        ElseIf sDistCode.Length = 9 Then
            Return " distcode like '" + EscapeQuotes(sDistCode.Substring(0, 6)) + "'"
        End If
    End Function

    ''' <summary>
    ''' The level is judged from item 1 only. A province or city returns "". A county list returns
    ''' an OR of "code___" patterns, which match nine-character townships. A township list becomes
    ''' an IN list. Other lengths return Nothing.
    ''' </summary>
    Public Shared Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim i As Integer, tmp As String = DistCodeCollection.Item(1), tmp2 As String
        If tmp.Length = 6 Then
            If tmp.Substring(2) = "0000" Then
                GetTownshipDistWhereClause = ""
            ElseIf tmp.Substring(4) = "00" Then
                GetTownshipDistWhereClause = ""
            Else
                For i = 1 To DistCodeCollection.Count
                    tmp2 += " Or distcode like '" + EscapeQuotes(DistCodeCollection(i)) + "___'"
                Next
                ' Substring(3) strips the first " Or". The list is non-empty here because item 1
                ' was already read.
                GetTownshipDistWhereClause = tmp2.Substring(3)
            End If
        ElseIf tmp.Length = 9 Then
            For i = 1 To DistCodeCollection.Count
                tmp2 += ",'" + EscapeQuotes(DistCodeCollection(i)) + "'"
            Next
            ' Substring(1) strips the comma before the first quoted code.
            tmp2 = tmp2.Substring(1)
            GetTownshipDistWhereClause = " distcode In (" + tmp2 + ")"
        End If
    End Function

    ''' <summary>
    ''' A nine-character township list becomes an OR of "code___" patterns, which match that
    ''' township's twelve-character villages. Six-character codes return "", and any other length
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim i As Integer, tmp As String = DistCodeCollection.Item(1)
        If tmp.Length = 6 Then
            GetVillegeDistWhereClause = ""
        ElseIf tmp.Length = 9 Then
            For i = 1 To DistCodeCollection.Count
                GetVillegeDistWhereClause += " Or distcode like '" + EscapeQuotes(DistCodeCollection(i)) + "___'"
            Next
            ' The function's own return variable starts as Nothing, which += concatenates as "".
            ' Substring(3) then removes the leading " Or".
            GetVillegeDistWhereClause = GetVillegeDistWhereClause.Substring(3)
        End If
    End Function

    ''' <summary>
    ''' Formats one value followed by a comma, ready to append to a VALUES list. For example,
    ''' ("2020-01-05", "DATE") gives "to_Date('2020-01-05','YYYY-MM-DD'),".
    ''' </summary>
    Public Shared Function getSqlValueFromType(sSqlValue As String, sType As String) As String
        Dim sValue As String

        ' A type other than the three cased below returns Nothing, and a Nothing sType throws on
        ' ToUpper.
        Select Case sType.ToUpper
            Case "VARCHAR2"
                sValue = "'" & EscapeQuotes(sSqlValue) & "'" & ","

            ' NUMBER values are also quoted, leaving Oracle to convert them implicitly. An empty
            ' value becomes "''", which Oracle reads as NULL.
            Case "NUMBER"
                If sSqlValue = "" Then
                    sValue = "'" & sSqlValue & "'" & ","
                Else
                    sValue = "'" & EscapeQuotes(sSqlValue) & "'" & ","
                End If
            Case "DATE"
                sValue = "to_Date('" & EscapeQuotes(sSqlValue) & "','YYYY-MM-DD')" & ","
        End Select

        Return sValue
    End Function

    ''' <summary>
    ''' Doubles each single quote so the text stays one SQL literal: for example "a'b" becomes
    ''' "a''b". Nothing is returned unchanged.
    ''' </summary>
    Private Shared Function EscapeQuotes(ByVal sText As String) As String
        If sText Is Nothing Then
            Return sText
        End If
        Return sText.Replace("'", "''")
    End Function

End Class
