''' <summary>
''' Builds SQL condition fragments that filter a distcode column by a hierarchy of region codes. The
''' level of a code is read from its length and trailing zeros: 6-digit codes are province (xx0000),
''' city (xxxx00) or county codes, 9-digit codes are townships and 12-digit codes are villages.
''' GetLevelbyDistCode is the shared classifier, while the clause builders repeat the same length
''' and suffix tests inline. Each builder turns a code into an exact match, a LIKE pattern for the
''' next level down, or a prefix-% pattern for every descendant. Values placed inside quoted
''' literals go through QuoteLiteral, but table names, order-by fields and the IN-list text are
''' concatenated exactly as given.
''' </summary>
Public Class SQLStringOperatorAccess
    Inherits SQLStringOperator

    ''' <summary>
    ''' Returns a LIKE pattern for the level directly below the given code: province "330000" gives
    ''' "33__00", city "330100" gives "3301__", and county or township codes get "___" appended,
    ''' which matches the 9-digit townships or 12-digit villages beneath them.
    ''' </summary>
    Public Shared Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String

        Try

            ' A level not listed in the Select falls through, and the function then returns
            ' Nothing; LevelUnknown and any exception give the string "error".
            Select Case l
                Case enumDistLevel.LevelProvince
                    Return Left(sDist, 2) & "__00"
                Case enumDistLevel.LevelCity
                    Return Left(sDist, 4) & "__"
                Case enumDistLevel.LevelCounty
                    Return sDist & "___"
                Case enumDistLevel.LevelTownship
                    Return sDist & "___"
                Case enumDistLevel.LevelVillege
                    Return sDist
                Case enumDistLevel.LevelUnknown
                    Return "error"
            End Select
        Catch e As Exception
            Return "error"
        End Try

    End Function

    ''' <summary>
    ''' Classification uses length alone for 9- and 12-digit codes, so their digits are never
    ''' checked. For example, "330100" fails the "0000" test, passes the "00" test and is a city. A
    ''' Nothing argument throws on .Length.
    ''' </summary>
    Public Shared Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel
        If sDistCode.Length = 12 Then
            Return enumDistLevel.LevelVillege
        ElseIf sDistCode.Length = 9 Then
            Return enumDistLevel.LevelTownship
        ElseIf sDistCode.Length = 6 Then
            ' The four-zero test must run before the two-zero test, because every province code
            ' also ends in "00".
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
    ''' Only the first item of distHigh is classified, so every item is assumed to be at the same
    ''' level. The result is enumThisLevelOnly when the levels match and one item equals distLow
    ''' exactly. It is enumThisAndNext when distLow is one enum step below and shares the parent's
    ''' prefix. Everything else gives enumNone.
    ''' </summary>
    Public Shared Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange
        Dim i As Integer
        Dim nCount As Integer
        Dim levelHigh As enumDistLevel = GetLevelbyDistCode(CType(distHigh.Item(1), String))
        Dim levelLow As enumDistLevel = GetLevelbyDistCode(distLow)
        nCount = distHigh.Count
        ' Levels are compared by their numeric enum values, so the order of enumDistLevel decides
        ' what counts as higher or lower.
        If levelHigh < levelLow Then
            Return enumQueryRange.enumNone
        Else
            If levelHigh = levelLow Then
                For i = 1 To nCount
                    If distHigh(i) = distLow Then
                        Return enumQueryRange.enumThisLevelOnly
                    End If
                Next
            ElseIf levelHigh > levelLow Then
                ' Only an adjacent pair is matched; a code two or more levels below still ends at
                ' enumNone.
                If levelHigh - 1 = levelLow Then
                    Select Case levelHigh
                        Case enumDistLevel.LevelProvince
                            ' The prefix length is the part that identifies the higher code: 2
                            ' digits for a province, 4 for a city, 6 for a county and 9 for a
                            ' township. For example, {"330000"} against "330100" compares "33"
                            ' with "33" and returns enumThisAndNext.
                            For i = 1 To nCount
                                If distHigh(i).Substring(0, 2) = distLow.Substring(0, 2) Then
                                    Return enumQueryRange.enumThisAndNext
                                End If
                            Next
                        Case enumDistLevel.LevelCity
                            For i = 1 To nCount
                                If distHigh(i).Substring(0, 4) = distLow.Substring(0, 4) Then
                                    Return enumQueryRange.enumThisAndNext
                                End If
                            Next
                        Case enumDistLevel.LevelCounty
                            For i = 1 To nCount
                                If distHigh(i).Substring(0, 6) = distLow.Substring(0, 6) Then
                                    Return enumQueryRange.enumThisAndNext
                                End If
                            Next
                        Case enumDistLevel.LevelTownship
                            For i = 1 To nCount
                                If distHigh(i).Substring(0, 9) = distLow.Substring(0, 9) Then
                                    Return enumQueryRange.enumThisAndNext
                                End If
                            Next
                    End Select
                End If
            End If
            Return enumQueryRange.enumNone
        End If
    End Function

    ''' <summary>
    ''' sDistCode is placed unquoted inside IN (...), so the caller must pass a list already written
    ''' as SQL literals, such as "'330100','330200'".
    ''' </summary>
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String) As String
        Return " distcode In (" & sDistCode & ") order by distcode"
    End Function

    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String
        Return " " & TableName & ".distcode In (" & sDistCode & ") order by distcode"
    End Function


    ''' <summary>
    ''' An empty OrderbyField leaves out ORDER BY entirely. The field name is used without the table
    ''' prefix.
    ''' </summary>
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, ByVal OrderbyField As String) As String
        If OrderbyField <> "" Then
            Return " " & TableName & ".distcode In (" & sDistCode & ") order by " & OrderbyField
        Else
            Return " " & TableName & ".distcode In (" & sDistCode & ")"
        End If
    End Function


    ''' <summary>
    ''' Each code is expanded to itself plus its direct children and joined with Or. Province
    ''' "330000" gives distcode = '330000' or distcode like '33__00'. Codes that are not 6 or 9
    ''' characters long are skipped.
    ''' </summary>
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or distcode = '" & QuoteLiteral(sDistCode) & "' or distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "__00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or distcode = '" & QuoteLiteral(sDistCode) & "' or distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "__' "
                Else
                    sRet &= " Or distcode = '" & QuoteLiteral(sDistCode) & "' or distcode like '" & QuoteLiteral(sDistCode) & "___' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or distcode = '" & QuoteLiteral(sDistCode) & "' or distcode like '" & QuoteLiteral(sDistCode) & "___' "
            End If
        Next
        ' Each fragment starts with " Or ", and Substring(3) removes " Or" from the first one. At
        ' least one 6- or 9-digit code is required: otherwise sRet is still Nothing and Substring
        ' raises an exception.
        sRet = "(" & sRet.Substring(3) & ") order by distcode"
        Return sRet
    End Function


    ''' <summary>
    ''' Unlike the single-argument overload, province and city codes get no equality term. Their own
    ''' code already matches the pattern, since "330000" fits '33__00' and "330100" fits '3301__'.
    ''' County and township patterns do not match the code itself, so they keep the = term.
    ''' </summary>
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "__00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "__' "
                Else
                    sRet &= " Or " & TableName & ".distcode = '" & QuoteLiteral(sDistCode) & "' or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "___' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or " & TableName & ".distcode = '" & QuoteLiteral(sDistCode) & "' or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "___' "
            End If
        Next
        sRet = "(" & sRet.Substring(3) & ") order by " & TableName & ".distcode"
        Return sRet
    End Function

    ''' <summary>
    ''' This builds the same condition as the TableName overload. OrderbyField is qualified with
    ''' TableName, and an empty field leaves out ORDER BY.
    ''' </summary>
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "__00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "__' "
                Else
                    sRet &= " Or " & TableName & ".distcode = '" & QuoteLiteral(sDistCode) & "' or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "___' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or " & TableName & ".distcode = '" & QuoteLiteral(sDistCode) & "' or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "___' "
            End If
        Next

        If OrderbyField <> "" Then
            sRet = "(" & sRet.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sRet = "(" & sRet.Substring(3) & ")"
        End If

        Return sRet

    End Function


    ''' <summary>
    ''' A trailing % makes each pattern match every descendant at any depth, as well as the code
    ''' itself. For example, province "330000" becomes '33%', city "330100" becomes '3301%' and
    ''' township "330102001" becomes '330102001%'. This overload adds no ORDER BY.
    ''' </summary>
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "%'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "%'"
                Else
                    sRet &= " Or distcode like '" & QuoteLiteral(sDistCode) & "%'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or distcode like '" & QuoteLiteral(sDistCode) & "%'"
            End If
        Next
        ' As in the other builders, this needs at least one 6- or 9-digit code, or Substring is
        ' called on Nothing.
        sRet = "(" & sRet.Substring(3) & ")"
        Return sRet
    End Function

    ''' <summary>
    ''' This is the same as the single-argument version, but each pattern is qualified with
    ''' TableName, and there is still no ORDER BY.
    ''' </summary>
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "%'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "%'"
                Else
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "%'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "%'"
            End If
        Next
        sRet = "(" & sRet.Substring(3) & ")"
        Return sRet
    End Function


    ''' <summary>
    ''' An empty OrderbyField gives the bare parenthesised condition; otherwise the sort field is
    ''' qualified with TableName.
    ''' </summary>
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
        Dim sRet As String
        Dim i As Integer
        Dim nCount As Integer = DistCodeCollection.Count
        For i = 1 To nCount
            Dim sDistCode As String = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "%'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "%'"
                Else
                    sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "%'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sRet &= " Or " & TableName & ".distcode like '" & QuoteLiteral(sDistCode) & "%'"
            End If
        Next
        If OrderbyField <> "" Then
            sRet = "(" & sRet.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sRet = "(" & sRet.Substring(3) & ")"
        End If
        Return sRet
    End Function


    ''' <summary>
    ''' Selects county-level rows for the given code. For province "330000", '33____' keeps
    ''' 6-character codes under 33, and the NOT LIKE '33__00' removes the province and its cities.
    ''' For city "330100", '3301__' minus '330100' leaves its counties. A county selects itself, and
    ''' a township selects its parent county through its first 6 digits. Other lengths return
    ''' Nothing.
    ''' </summary>
    Public Shared Function GetCountyDistWhereClause(ByVal sDistCode As String) As String
        If sDistCode.Length = 6 Then
            If sDistCode.Substring(2) = "0000" Then
                Return " distcode like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "____' and distcode not like '" & QuoteLiteral(sDistCode.Substring(0, 2)) & "__00'"
            ElseIf sDistCode.Substring(4) = "00" Then
                Return " distcode like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "__' and distcode not like '" & QuoteLiteral(sDistCode.Substring(0, 4)) & "00'"
            Else
                Return " distcode like '" & QuoteLiteral(sDistCode) & "'"
            End If
        ElseIf sDistCode.Length = 9 Then
            Return " distcode like '" & QuoteLiteral(sDistCode.Substring(0, 6)) & "'"
        End If
    End Function


    ''' <summary>
    ''' The first code decides which branch runs, so every item is assumed to share its length.
    ''' Provinces and cities give an empty string and add no township filter.
    ''' </summary>
    Public Shared Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim i As Integer
        Dim sDistCode As String = DistCodeCollection(1)
        Dim sReturn As String
        If sDistCode.Length = 6 Then
            If sDistCode.Substring(2) = "0000" Then
                Return ""
            ElseIf sDistCode.Substring(4) = "00" Then
                Return ""
            Else
                Dim nCount As Integer = DistCodeCollection.Count
                For i = 1 To nCount
                    ' Each county code plus "___" matches the 9-digit townships under it, and the
                    ' Or-joined list has its leading " Or" trimmed.
                    sReturn += " Or distcode like '" + QuoteLiteral(CType(DistCodeCollection(i), String)) + "___'"
                Next
                Return sReturn.Substring(3)
            End If
        ElseIf sDistCode.Length = 9 Then
            ' Township codes are matched exactly through a quoted IN list; Substring(1) drops the
            ' comma before the first item.
            Dim nCount As Integer = DistCodeCollection.Count
            For i = 1 To nCount
                sReturn += ",'" + QuoteLiteral(CType(DistCodeCollection(i), String)) + "'"
            Next
            sReturn = sReturn.Substring(1)
            Return " distcode In (" & sReturn & ")"
        End If
    End Function


    ''' <summary>
    ''' Only a collection of 9-digit townships produces a filter, with each code plus "___" matching
    ''' its 12-digit villages. 6-digit codes give "", and other lengths return Nothing. As in the
    ''' township builder, the first item's length decides the branch.
    ''' </summary>
    Public Shared Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim i As Integer
        Dim sDistCode As String = DistCodeCollection(1)
        Dim sReturn As String
        If sDistCode.Length = 6 Then
            Return ""
        ElseIf sDistCode.Length = 9 Then
            Dim nCount As Integer = DistCodeCollection.Count
            For i = 1 To nCount
                sReturn += " Or distcode like '" + QuoteLiteral(CType(DistCodeCollection(i), String)) + "___'"
            Next
            sReturn = sReturn.Substring(3)
            Return sReturn
        End If
    End Function

    ''' <summary>
    ''' Formats one value as an SQL literal followed by a comma, for a value list built one column
    ''' at a time. Type names are compared in upper case. A type other than VARCHAR2, NUMBER or DATE
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function getSqlValueFromType(ByVal sSqlValue As String, ByVal sType As String) As String

        Select Case sType.ToUpper
            Case "VARCHAR2"
                Return "'" & QuoteLiteral(sSqlValue) & "'" & ","
            Case "NUMBER"
                ' An empty NUMBER value becomes the empty quoted literal '' rather than a bare
                ' comma.
                If sSqlValue = "" Then
                    Return "'" & sSqlValue & "'" & ","
                ElseIf IsNumeric(sSqlValue) AndAlso Not sSqlValue.Contains(",") Then
                    Return "" & sSqlValue & "" & ","
                Else
                    Return "'" & QuoteLiteral(sSqlValue) & "'" & ","
                End If
            Case "DATE"
                ' The value is expected as year-month-day text, for example "2020-01-31", which
                ' to_Date parses with the 'YYYY-MM-DD' mask.
                Return "to_Date('" & QuoteLiteral(sSqlValue) & "','YYYY-MM-DD')" & ","
        End Select

    End Function

    ''' <summary>
    ''' Doubles each single quote so the value stays inside one '...' literal, turning "a'b" into
    ''' "a''b". Nothing is returned unchanged and becomes empty text when concatenated.
    ''' </summary>
    Private Shared Function QuoteLiteral(ByVal sValue As String) As String
        If sValue Is Nothing Then
            Return sValue
        End If
        Return sValue.Replace("'", "''")
    End Function

End Class
