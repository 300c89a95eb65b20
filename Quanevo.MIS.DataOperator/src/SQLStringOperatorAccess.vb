''' <summary>
''' Turns administrative-division codes stored in a distcode column into SQL condition text, and
''' formats single values for a comma-separated value list. A code's level comes from its length and
''' trailing zeros: twelve characters is a village and nine is a township; a six-character code is a
''' province when it ends in 0000, a city when it ends in 00, and a county otherwise.
''' GetLevelbyDistCode applies that rule and JudgeDistRangeRelation builds on it, while the clause
''' builders repeat the same tests inline. The builders walk a one-based Collection, join their
''' terms with Or, and cut the leading " Or" with Substring(3). No state is kept between calls.
''' </summary>
Public Class SQLStringOperatorAccess
    Implements ISQLStringOperator

    ''' <summary>
    ''' Maps a level and a code to a distcode pattern. Province 110000 gives 11__00 and city 110100
    ''' gives 1101__. A six-character county or a nine-character township gets three placeholders
    ''' appended (110101___), and a village code comes back unchanged. LevelUnknown or an exception
    ''' gives the text error, and a level outside the Select yields Nothing.
    ''' </summary>
    Public Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String _
        Implements ISQLStringOperator.GetQueryStringbyLevel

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
        Catch ex As Exception
            Return "error"
        End Try
    End Function

    ''' <summary>
    ''' Classifies by length and trailing zeros only; the characters themselves are not checked, so
    ''' a six-character 12345X counts as a county. A Nothing argument throws on .Length.
    ''' </summary>
    Public Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel _
        Implements ISQLStringOperator.GetLevelbyDistCode
        If sDistCode.Length = 12 Then
            Return enumDistLevel.LevelVillege
        ElseIf sDistCode.Length = 9 Then
            Return enumDistLevel.LevelTownship
        ElseIf sDistCode.Length = 6 Then
            ' This test must come before the 00 test, because 110000 also ends in 00 and would
            ' otherwise be read as a city.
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
    ''' The level of the whole list is taken from its first item only. A same-level match must be
    ''' exact (ThisLevelOnly), and a low code one level down must share a listed parent's prefix
    ''' (ThisAndNext). Everything else, including a gap of two or more levels, gives enumNone. An
    ''' empty distHigh throws when item 1 is read.
    ''' </summary>
    Public Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange _
        Implements ISQLStringOperator.JudgeDistRangeRelation

        Dim levelHigh As enumDistLevel = GetLevelbyDistCode(distHigh(1))
        Dim levelLow As enumDistLevel = GetLevelbyDistCode(distLow)
        Dim i As Integer
        Dim i_n As Integer = distHigh.Count
        ' Relies on the numeric order of enumDistLevel: this comparison and the levelHigh - 1 test
        ' treat the level directly beneath a parent as the parent's value minus one.
        If levelHigh < levelLow Then
            Return enumQueryRange.enumNone
        ElseIf levelHigh = levelLow Then
            For i = 1 To i_n
                If distHigh.Item(i) = distLow Then
                    Return enumQueryRange.enumThisLevelOnly
                End If
            Next
        ElseIf levelHigh > levelLow Then
            ' Prefix lengths follow the code layout: 2 for a province, 4 for a city, 6 for a
            ' county, 9 for a township. Example: distHigh {110000, 120000} and distLow 120100
            ' compare 11, then 12 with 12, and return enumThisAndNext when City is one step below
            ' Province in the enum.
            If levelHigh - 1 = levelLow Then
                Select Case levelHigh
                    Case enumDistLevel.LevelProvince
                        For i = 1 To i_n
                            If distHigh.Item(i).Substring(0, 2) = distLow.Substring(0, 2) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCity
                        For i = 1 To i_n
                            If distHigh.Item(i).Substring(0, 4) = distLow.Substring(0, 4) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next

                    Case enumDistLevel.LevelCounty
                        For i = 1 To i_n
                            If distHigh.Item(i).Substring(0, 6) = distLow.Substring(0, 6) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelTownship
                        For i = 1 To i_n
                            If distHigh.Item(i).Substring(0, 9) = distLow.Substring(0, 9) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                End Select
            End If
        End If
        Return enumQueryRange.enumNone
    End Function

    ''' <summary>
    ''' sDistCode is pasted in verbatim, so it must already be quoted and comma-joined, such as
    ''' '110101','110102', the shape GetDataReaderItemstring in DBAccessBase returns.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String) As String _
        Implements ISQLStringOperator.GetDistWhereClause

        Return " distcode In (" + sDistCode + ") order by distcode"
    End Function

    ''' <summary>
    ''' Filters on the table-qualified column but sorts by plain distcode.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String _
    Implements ISQLStringOperator.GetDistWhereClause

        Return " " + TableName + ".distcode In (" + sDistCode + ") order by distcode"
    End Function

    ''' <summary>
    ''' OrderbyField is appended as given, without the table prefix; an empty value drops the order
    ''' by.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, ByVal OrderbyField As String) As String _
        Implements ISQLStringOperator.GetDistWhereClause
        If OrderbyField <> "" Then

            Return " " + TableName + ".distcode In (" + sDistCode + ") order by " + OrderbyField
        Else

            Return " " + TableName + ".distcode In (" + sDistCode + ")"
        End If
    End Function

    ''' <summary>
    ''' Selects each code with its direct children. Province 110000 adds distcode = '110000' or like
    ''' '11__00'; city 110100 adds the code and like '1101__'. A county or township adds the code
    ''' and the code followed by three underscores. Other lengths add nothing.
    ''' </summary>
    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String _
        Implements ISQLStringOperator.GetDistAndNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or distcode = '" + EscapeLiteral(sDistCode) + "' or " + _
                        "distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "__00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or distcode = '" + EscapeLiteral(sDistCode) + "' or " + _
                        "distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "__' "
                Else
                    sDistWhereClause = sDistWhereClause + " Or distcode = '" + EscapeLiteral(sDistCode) + "' or " + _
                        "distcode like '" + EscapeLiteral(sDistCode) + "___' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or distcode = '" + EscapeLiteral(sDistCode) + "' or " + _
                    "distcode like '" + EscapeLiteral(sDistCode) + "___' "
            End If
        Next
        ' Substring(3) removes the first " Or". If no code had length 6 or 9, the string is still
        ' Nothing and this call throws. The trailing order by means the result must end the
        ' statement.
        sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ") order by distcode"
        Return sDistWhereClause
    End Function

    ''' <summary>
    ''' Qualifies each column with TableName and uses ? placeholders. Province and city terms drop
    ''' the equality, because 11??00 already covers 110000 and 1101?? covers 110100. A county or
    ''' township keeps it, because code plus ??? is three characters longer than the code.
    ''' </summary>
    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String _
        Implements ISQLStringOperator.GetDistAndNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "??00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "??' "
                Else
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode = '" + EscapeLiteral(sDistCode) + _
                       "' or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "???' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode = '" + EscapeLiteral(sDistCode) + _
                    "' or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "???' "
            End If
        Next
        ' Sorts on the qualified column, unlike the two-argument GetDistWhereClause.
        sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ") order by " + TableName + ".distcode"
        Return sDistWhereClause
    End Function

    ''' <summary>
    ''' Differs from the two-argument form only at the end: a non-empty OrderbyField is qualified
    ''' with TableName, and an empty one leaves the clause unsorted.
    ''' </summary>
    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String _
        Implements ISQLStringOperator.GetDistAndNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "??00' "
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "??' "
                Else
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode = '" + EscapeLiteral(sDistCode) + _
                       "' or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "???' "
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode = '" + EscapeLiteral(sDistCode) + _
                    "' or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "???' "
            End If
        Next
        If OrderbyField <> "" Then
            sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ") order by " + TableName + "." + OrderbyField
        Else
            sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ")"
        End If

        Return sDistWhereClause
    End Function

    ''' <summary>
    ''' Each code becomes a prefix followed by *, so the code and every code below it at any depth
    ''' match: 110000 gives like '11*', 110100 gives '1101*', and a county or township gives its
    ''' full code plus *. Example: 110000 and 120100 give (distcode like '11*' Or distcode like
    ''' '1201*').
    ''' </summary>
    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String _
        Implements ISQLStringOperator.GetDistAndAllNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "*'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "*'"
                Else
                    sDistWhereClause = sDistWhereClause + " Or distcode like '" + EscapeLiteral(sDistCode) + "*'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or distcode like '" + EscapeLiteral(sDistCode) + "*'"
            End If
        Next
        ' No order by here. An input without six- or nine-character codes leaves the string
        ' Nothing, and Substring throws.
        sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ")"
        Return sDistWhereClause
    End Function

    ''' <summary>
    ''' Same terms as the one-argument form, with each column qualified by TableName.
    ''' </summary>
    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String _
        Implements ISQLStringOperator.GetDistAndAllNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "*'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "*'"
                Else
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "*'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "*'"
            End If
        Next
        sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ")"
        Return sDistWhereClause
    End Function


    ''' <summary>
    ''' The optional ordering works as in the three-argument GetDistAndNextWhereClause.
    ''' </summary>
    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String _
        Implements ISQLStringOperator.GetDistAndAllNextWhereClause

        Dim sDistWhereClause As String
        Dim i As Integer
        Dim i_N As Integer = DistCodeCollection.Count
        Dim sDistCode As String
        For i = 1 To i_N
            sDistCode = DistCodeCollection(i)
            If sDistCode.Length = 6 Then
                If sDistCode.Substring(2) = "0000" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "*'"
                ElseIf sDistCode.Substring(4) = "00" Then
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "*'"
                Else
                    sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "*'"
                End If
            ElseIf sDistCode.Length = 9 Then
                sDistWhereClause = sDistWhereClause + " Or " + TableName + ".distcode like '" + EscapeLiteral(sDistCode) + "*'"
            End If
        Next
        If OrderbyField <> "" Then
            sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ") order by " + TableName + "." + OrderbyField
        Else
            sDistWhereClause = "(" + sDistWhereClause.Substring(3) + ")"
        End If

        Return sDistWhereClause
    End Function


    ''' <summary>
    ''' Selects the counties under one code. Province 110000 takes six-character codes 11???? except
    ''' those matching 11??00, which removes the province and its cities. City 110100 takes 1101??
    ''' except 110100 itself. A county matches only itself, and a township maps to its six-character
    ''' county prefix. Other lengths return Nothing.
    ''' </summary>
    Public Function GetCountyDistWhereClause(ByVal sDistCode As String) As String _
        Implements ISQLStringOperator.GetCountyDistWhereClause

        Dim sTemp As String
        If sDistCode.Length = 6 Then
            If sDistCode.Substring(2) = "0000" Then
                sTemp = " distcode like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "????' and " + _
                    "distcode not like '" + EscapeLiteral(sDistCode.Substring(0, 2)) + "??00'"
            ElseIf sDistCode.Substring(4) = "00" Then
                sTemp = " distcode like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "??' and " + _
                    "distcode not like '" + EscapeLiteral(sDistCode.Substring(0, 4)) + "00'"
            Else
                sTemp = " distcode like '" + EscapeLiteral(sDistCode) + "'"
            End If


        ElseIf sDistCode.Length = 9 Then
            sTemp = " distcode like '" + EscapeLiteral(sDistCode.Substring(0, 6)) + "'"
        End If
        Return sTemp
    End Function

    ''' <summary>
    ''' The form is chosen from the first code only. Provinces and cities give an empty string.
    ''' Counties give one like term per code: 110101 and 110102 give distcode like '110101???' Or
    ''' distcode like '110102???'. Townships give an In list of the quoted codes.
    ''' </summary>
    Public Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String _
        Implements ISQLStringOperator.GetTownshipDistWhereClause

        Dim i As Integer
        Dim sDist As String = DistCodeCollection(1)
        Dim sTemp As String
        If sDist.Length = 6 Then
            If sDist.Substring(2) = "0000" Then
                sTemp = ""
            ElseIf sDist.Substring(4) = "00" Then
                sTemp = ""
            Else
                For i = 1 To DistCodeCollection.Count
                    sTemp += " Or distcode like '" + EscapeLiteral(DistCodeCollection(i)) + "???'"
                Next
                ' Removes the first " Or", leaving a leading space.
                sTemp = sTemp.Substring(3)
            End If
        ElseIf sDist.Length = 9 Then
            Dim sTownship As String
            For i = 1 To DistCodeCollection.Count
                sTownship += ",'" + EscapeLiteral(DistCodeCollection(i)) + "'"
            Next
            ' Drops the comma written before the first quoted code.
            sTownship = sTownship.Substring(1)
            sTemp = " distcode In (" + sTownship + ")"
        End If
        Return sTemp
    End Function

    ''' <summary>
    ''' A six-character first code gives an empty string, and nine-character codes give code plus
    ''' ??? for each. Any other length returns Nothing.
    ''' </summary>
    Public Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String _
        Implements ISQLStringOperator.GetVillegeDistWhereClause

        Dim i As Integer
        Dim sDist As String = DistCodeCollection(1)
        Dim sTemp As String
        If sDist.Length = 6 Then
            sTemp = ""
        ElseIf sDist.Length = 9 Then
            For i = 1 To DistCodeCollection.Count
                sTemp += " Or distcode like '" + EscapeLiteral(DistCodeCollection(i)) + "???'"
            Next
            sTemp = sTemp.Substring(3)
        End If
        Return sTemp
    End Function

    ''' <summary>
    ''' Formats one value with its trailing comma for a value list; the type name is matched
    ''' case-insensitively. VARCHAR2 is quoted with its quotes doubled. DATE is wrapped in to_Date
    ''' with a YYYY-MM-DD mask. An unlisted type leaves sTemp Nothing.
    ''' </summary>
    Public Function getSqlValueFromType(ByVal sSqlValue As String, ByVal sType As String) As String _
        Implements ISQLStringOperator.getSqlValueFromType
        Dim sTemp As String
        Select Case sType.ToUpper
            Case "VARCHAR2"
                sTemp = "'" + Replace(sSqlValue, "'", "''") + "',"
            Case "NUMBER"
                Dim dValue As Double
                If sSqlValue = "" Then
                    sTemp = "'" + sSqlValue + "',"
                ElseIf Double.TryParse(sSqlValue, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, dValue) Then
                    sTemp = sSqlValue + ","
                Else
                    sTemp = "'" + Replace(sSqlValue, "'", "''") + "',"
                End If
            Case "DATE"
                sTemp = "to_Date('" + Replace(sSqlValue, "'", "''") + "','YYYY-MM-DD'),"
        End Select
        Return sTemp
    End Function

    ''' <summary>
    ''' Doubles each single quote so the code stays one SQL literal: 11'01 becomes 11''01.
    ''' </summary>
    Private Function EscapeLiteral(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

End Class
