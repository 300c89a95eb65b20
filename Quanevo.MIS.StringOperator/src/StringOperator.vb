''' <summary>
''' Classifies administrative district codes and turns them into SQL filter text, all as stateless
''' Shared functions. A code's level comes from its length and trailing zeros: 6 characters for
''' province, city or county, 9 for township and 12 for village. That level picks the LIKE pattern,
''' prefix match or IN list that each Where-clause builder emits. GetLevelbyDistCode is the
''' classifier used by JudgeDistRangeRelation, while the Collection-based builders repeat the same
''' length and zero tests inline, double single quotes in each code and join the conditions with Or
''' before cutting off the leading connector. The remaining functions format typed SQL values, count
''' substring occurrences and spell numbers as Chinese capital numerals.
''' </summary>
Public Class StringOperator
    ' 目的：根据行政区代码的级别,返回查询字符串.
    ' 日期：2003-1-16
    Public Shared Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String
        Try
            Select Case l
                Case enumDistLevel.LevelProvince
                    ' Keeps the 2-digit province prefix and requires "00" at the end, so "110000"
                    ' gives "11__00", which matches the province's 6-digit city codes and the
                    ' province code itself.
                    Return Left(sDist, 2) & "__00"
                Case enumDistLevel.LevelCity
                    ' "320100" gives "3201__", which matches every 6-digit code under the city,
                    ' including the city code itself.
                    Return Left(sDist, 4) & "__"
                Case enumDistLevel.LevelCounty
                    ' Three single-character wildcards extend a 6-digit county code to the 9-digit
                    ' township codes beneath it.
                    Return sDist & "___"
                Case enumDistLevel.LevelTownship
                    ' The same suffix extends a 9-digit township code to the 12-digit village
                    ' codes beneath it.
                    Return sDist & "___"
                Case enumDistLevel.LevelVillege
                    ' Villages have no lower level, so the code is returned unchanged as an exact
                    ' pattern.
                    Return sDist
                Case enumDistLevel.LevelUnknown
                    Return "error"
            End Select
        Catch ex As Exception
            ' Any exception, such as one raised by Left on an unusable input, becomes the same
            ' "error" sentinel as LevelUnknown, so callers only have to check for one value.
            Return "error"
        End Try
    End Function
    ' 目的：根据行政区代码返回行政区代码级别
    ' 日期：2002年1月8日
    ' 若行政区代码错误返回值LevelUnknown 
    Public Shared Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel
        ' The level is decided by length alone and the characters are not checked to be digits, so
        ' any 12-character or 9-character string is classed as village or township.
        If sDistCode.Length = 12 Then
            Return enumDistLevel.LevelVillege
        ElseIf sDistCode.Length = 9 Then
            Return enumDistLevel.LevelTownship
        ElseIf sDistCode.Length = 6 Then
            ' The province test comes first because "320000" also ends in "00"; checking the city
            ' case first would class every province code as a city.
            If StrComp(Right(sDistCode, 4), "0000") = 0 Then
                Return enumDistLevel.LevelProvince
            ElseIf StrComp(Right(sDistCode, 2), "00") = 0 Then
                Return enumDistLevel.LevelCity
            Else
                Return enumDistLevel.LevelCounty
            End If
        Else
            ' Lengths other than 6, 9 and 12, including the empty string, fall through to
            ' LevelUnknown.
            Return enumDistLevel.LevelUnknown
        End If
    End Function
    ' 目的：根据数据库中的行政区代码范围是否包含输入的行政区代码:1.相交;2.一一对应;3.包含;
    ' 4.一一对应且是本级及其高一层（二层）;5.一一对应且是本级高一层（二层）且是县及以上的单一代码
    ' 用法：JudgeDistRangeRelation(rs!distcode,TextBox1.Text);
    Public Shared Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange
        Dim iNum, iCount As Integer
        Dim levelHigh, levelLow As enumDistLevel
        ' The level of the whole collection is taken from its first element (a VB Collection is
        ' 1-based), so all elements are expected to share that level.
        levelHigh = GetLevelbyDistCode(CType(distHigh(1), String))
        levelLow = GetLevelbyDistCode(distLow)
        ' 如果两个级别相同
        iCount = distHigh.Count
        ' Relies on the numeric order of enumDistLevel: a collection whose level value is lower
        ' than the input's value can never contain it.
        If levelHigh < levelLow Then
            Return enumQueryRange.enumNone
        End If
        If levelHigh = levelLow Then
            ' At equal levels only an exact string match counts, which gives enumThisLevelOnly.
            For iNum = 1 To iCount
                If distHigh(iNum) = distLow Then
                    Return enumQueryRange.enumThisLevelOnly
                End If
            Next
        ElseIf levelHigh > levelLow Then
            ' 记录集中的行政区代码级别高于参照的行政区代码级别,即levelHigh-1 = levelLow
            ' 如果两个级别相邻
            If levelHigh - 1 = levelLow Then
                ' Each case compares the prefix length that identifies the collection's level: 2
                ' for province, 4 for city, 6 for county and 9 for township. For example,
                ' {"320000"} against "320100" compares "32" with "32" and returns enumThisAndNext,
                ' provided the enum places these two levels one value apart.
                Select Case levelHigh
                    Case enumDistLevel.LevelProvince
                        For iNum = 1 To iCount
                            If distHigh(iNum).Substring(0, 2) = distLow.Substring(0, 2) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCity
                        For iNum = 1 To iCount
                            If distHigh(iNum).Substring(0, 4) = distLow.Substring(0, 4) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCounty
                        For iNum = 1 To iCount
                            If distHigh(iNum).Substring(0, 6) = distLow.Substring(0, 6) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelTownship
                        For iNum = 1 To iCount
                            If distHigh(iNum).Substring(0, 9) = distLow.Substring(0, 9) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                End Select
            End If
        End If
        ' Reached when the levels are more than one step apart, when the collection is at a lower
        ' level, or when no element matches; all of these give enumNone.
        Return enumQueryRange.enumNone
    End Function
    ' 返回Where子句的行政区代码部分
    '----------------------------------------------------------
    '输入：行政区代码
    '返回：" distcode In (行政区代码) order by distcode"
    '----------------------------------------------------------
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String) As String
        ' sDistCode is placed inside the IN parentheses verbatim, so the caller must pass an
        ' already quoted, comma-separated list.
        Return " distcode In (" & sDistCode & ") order by distcode"
    End Function
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String
        ' Same as the single-argument form, except that the column is qualified with the table
        ' name so that the clause still works in joins.
        Return " " & TableName & ".distcode In (" & sDistCode & ") order by distcode"
    End Function
    Public Shared Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, _
                                              ByVal OrderbyField As String) As String
        ' An empty OrderbyField leaves out the order by. Unlike GetDistAndNextWhereClause, the
        ' field is used without a table qualifier.
        If StrComp(OrderbyField, "") <> 0 Then
            Return " " & TableName & ".distcode In (" & sDistCode & ") order by " & OrderbyField
        Else
            Return " " & TableName & ".distcode In (" & sDistCode & ")"
        End If
    End Function
    ''12月13日之后，不再传入无省有县的代码，（当前系统仍有待变化）
    ''主要用于'zhushujuguanlibu',统计分析,相关比例,查询,信息发布,信息定位,信息网络维护功能

    '--------------------------------------------------------------
    '输入：DistCodeCollection：行政区代码串（收集类型）
    '（_代表任意一个字符，所以distcode like "行政区代码__00"即代表了所有"行政区代码"的县级单位的所有乡镇级单位,
    'distcode like "行政区代码__00__"则代表o所有"行政区代码"的乡镇级单位的所有村级单位）
    '--------------------------------------------------------------
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String
        For iNum = 1 To DistCodeCollection.Count
            ' Single quotes are doubled so that a code cannot end the SQL string literal early.
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 9 Then
                ' A 9-digit township code plus "___" matches its 12-digit villages; the township
                ' itself is not matched in this overload.
                sCondition = sCondition & " Or distcode like '" & sCode & "___' "
            ElseIf sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    ' Province "320000" gives "32__00", matching the province and its cities; city
                    ' "320100" gives "3201__", matching the city and its counties.
                    sCondition = sCondition & " or distcode like '" & sCode.Substring(0, 2) & "__00' "
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    sCondition = sCondition & " or distcode like '" & sCode.Substring(0, 4) & "__' "
                Else
                    ' A county code gets only its townships through the "___" suffix, not the
                    ' county row itself.
                    sCondition = sCondition & " Or distcode like '" & sCode & "___' "
                End If

            End If
        Next
        ' Substring(3) removes the first " Or" or " or" (three characters each). At least one code
        ' of length 6 or 9 is needed: otherwise sCondition is still Nothing and Substring raises
        ' an exception.
        sCondition = "(" & sCondition.Substring(3) & ") order by distcode"
        Return sCondition
    End Function
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, _
                                                     ByVal TableName As String) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String
        For iNum = 1 To DistCodeCollection.Count
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 9 Then
                ' Unlike the first overload, an equality test is added so that the township row
                ' itself is returned along with its villages.
                sCondition = sCondition & " Or " & TableName & ".distcode = '" & sCode & "' or " & _
                TableName & ".distcode like '" & sCode & "___' "
            ElseIf sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    ' The province and city patterns already match their own codes, so no equality
                    ' test is needed here.
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 2) & "__00' "
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 4) & "__' "
                Else
                    ' A county gets an equality test for itself plus the "___" pattern for its
                    ' townships.
                    sCondition = sCondition & " Or " & TableName & ".distcode = '" & sCode & "' " & _
                                 "or " & TableName & ".distcode like '" & sCode & "___' "
                End If
            End If
        Next
        ' The ordering is qualified with the table name, in line with the qualified conditions.
        sCondition = "(" & sCondition.Substring(3) & ") order by " & TableName & ".distcode"
        Return sCondition
    End Function
    Public Shared Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, _
                                                     ByVal TableName As String, _
                                                     ByVal OrderbyField As String) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String

        For iNum = 1 To DistCodeCollection.Count
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 9 Then
                sCondition = sCondition & " Or " & TableName & ".distcode = '" & sCode & "' or " & _
                TableName & ".distcode like '" & sCode & "___' "
            ElseIf sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 2) & "__00' "
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 4) & "__' "
                Else
                    sCondition = sCondition & " Or " & TableName & ".distcode = '" & sCode & "' or " & _
                                     TableName & ".distcode like '" & sCode & "___' "
                End If
            End If
        Next

        ' An empty OrderbyField leaves out ordering entirely; otherwise the field is qualified
        ' with TableName.
        If StrComp(OrderbyField, "") <> 0 Then
            sCondition = "(" & sCondition.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sCondition = "(" & sCondition.Substring(3) & ")"
        End If
        Return sCondition
    End Function
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String
        For iNum = 1 To DistCodeCollection.Count
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    ' "%" matches any number of characters, so province "320000" gives "32%",
                    ' which covers every descendant at every depth rather than just the next
                    ' level.
                    sCondition = sCondition & " Or distcode like '" & sCode.Substring(0, 2) & "%'"
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    ' City "320100" gives "3201%", which covers the city, its counties, their
                    ' townships and their villages.
                    sCondition = sCondition & " Or distcode like '" & sCode.Substring(0, 4) & "%'"
                Else
                    sCondition = sCondition & " Or distcode like '" & sCode & "%'"
                End If
            ElseIf sCode.Length = 9 Then
                ' A township code followed by "%" covers itself and all of its villages.
                sCondition = sCondition & " Or distcode like '" & sCode & "%'"
            End If
        Next
        ' This overload and the TableName overload add no order by clause.
        sCondition = "(" & sCondition.Substring(3) & ")"
        Return sCondition
    End Function
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, _
                                                        ByVal TableName As String) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String
        For iNum = 1 To DistCodeCollection.Count
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 2) & "%'"
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 4) & "%'"
                Else
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode & "%'"
                End If
            ElseIf sCode.Length = 9 Then
                sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode & "%'"
            End If
        Next
        sCondition = "(" & sCondition.Substring(3) & ")"
        Return sCondition
    End Function
    Public Shared Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, _
                                                     ByVal TableName As String, _
                                                     ByVal OrderbyField As String) As String
        Dim iNum As Integer
        Dim sCode, sCondition As String
        For iNum = 1 To DistCodeCollection.Count
            sCode = Replace(CType(DistCodeCollection(iNum), String), "'", "''")
            If sCode.Length = 6 Then
                If StrComp(sCode.Substring(2), "0000") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 2) & "%'"
                ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode.Substring(0, 4) & "%'"
                Else
                    sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode & "%'"
                End If
            ElseIf sCode.Length = 9 Then
                sCondition = sCondition & " Or " & TableName & ".distcode like '" & sCode & "%'"
            End If
        Next
        ' Identical to the TableName overload except for the optional, table-qualified ordering.
        If StrComp(OrderbyField, "") <> 0 Then
            sCondition = "(" & sCondition.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sCondition = "(" & sCondition.Substring(3) & ")"
        End If
        Return sCondition
    End Function
    ' 得到"县及以上"查询的Where子句的行政区代码代码部分
    '----------------------------------------------------------
    '输入：范围内的行政区代码串，除县以下的
    '----------------------------------------------------------
    ''12月13日之后，不再传入无省有县的代码，（当前系统仍有待变化）
    ''主要用于'zhushujuguanlibu',统计分析

    ' ,相关比例,查询中调用到此处

    Public Shared Function GetCountyDistWhereClause(ByVal sDistCode As String) As String
        Dim sCondition As String
        sDistCode = Replace(sDistCode, "'", "''")
        If sDistCode.Length = 6 Then
            If StrComp(sDistCode.Substring(2), "0000") = 0 Then
                ' Four wildcards keep the matches at six characters, and the not like removes
                ' codes ending in "00", i.e. the province and its cities. Only county codes
                ' remain: "320000" gives "32____" minus "32__00".
                sCondition = " distcode like '" & sDistCode.Substring(0, 2) & "____' and distcode not like '" & sDistCode.Substring(0, 2) & "__00'"
            ElseIf StrComp(sDistCode.Substring(4), "00") = 0 Then
                ' "3201__" minus "320100" leaves only the counties of the city.
                sCondition = " distcode like '" & sDistCode.Substring(0, 4) & "__' and distcode not like '" & sDistCode.Substring(0, 4) & "00'"
            Else
                ' Without wildcards, like acts as an equality test on the county code.
                sCondition = " distcode like '" & sDistCode & "'"
            End If
        ElseIf sDistCode.Length = 9 Then
            ' A township is narrowed to its parent county through the first six characters.
            sCondition = " distcode like '" & sDistCode.Substring(0, 6) & "'"
        End If
        ' Codes of any other length leave sCondition unset, so Nothing is returned.
        Return sCondition
    End Function
    Public Shared Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim sCondition As String
        Dim iNum As Integer
        ' The first element decides the branch for the whole collection, so all codes are expected
        ' to be at the same level.
        Dim sCode As String = DistCodeCollection(1)
        If sCode.Length = 6 Then
            If StrComp(sCode.Substring(2), "0000") = 0 Then
                ' Province and city scopes get an empty condition, meaning that no township-level
                ' filter is added.
                sCondition = ""
            ElseIf StrComp(sCode.Substring(4), "00") = 0 Then
                sCondition = ""
            Else
                For iNum = 1 To DistCodeCollection.Count
                    ' Each county adds a pattern for its 9-digit townships, and the leading " Or"
                    ' is removed afterwards.
                    sCondition += " Or distcode like '" + Replace(CType(DistCodeCollection.Item(iNum), String), "'", "''") + "___'"
                Next
                sCondition = sCondition.Substring(3)
            End If
        ElseIf sCode.Length = 9 Then
            Dim dist As String
            For iNum = 1 To DistCodeCollection.Count
                ' V0.1 由于波及了城镇定位，所以改用in运算。抛弃模糊查询
                dist += ",'" + Replace(CType(DistCodeCollection.Item(iNum), String), "'", "''") + "'"
            Next
            dist = dist.Substring(1)
            sCondition = " distcode In (" + dist + ")"
        End If
        Return sCondition
    End Function
    Public Shared Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String
        Dim sCondition As String
        Dim iNum As Integer
        Dim sCode As String = DistCodeCollection(1)
        If sCode.Length = 6 Then
            ' Any 6-digit scope (province, city or county) gives an empty condition.
            sCondition = ""
        ElseIf sCode.Length = 9 Then
            For iNum = 1 To DistCodeCollection.Count
                ' Each township adds a pattern for its 12-digit villages.
                sCondition += " Or distcode like '" + Replace(CType(DistCodeCollection.Item(iNum), String), "'", "''") + "___'"
            Next
            sCondition = sCondition.Substring(3)
        End If
        Return sCondition
    End Function

    ''' <summary>
    ''' Formats one value as a SQL literal followed by a comma, ready to be joined into a value
    ''' list. The type name is compared without regard to case, and a type it does not recognise
    ''' returns Nothing.
    ''' </summary>
    Public Shared Function getSqlValueFromType(ByVal sSqlValue As String, ByVal sType As String) As String
        Dim returnValue As String
        Select Case sType.ToUpper()
            Case "VARCHAR2"
                ' Text is quoted, with any embedded single quotes doubled.
                returnValue = "'" + Replace(sSqlValue, "'", "''") + "',"
            Case "NUMBER"
                ' An empty number becomes 0. Any other value must parse as a number, and it is
                ' then emitted exactly as written.
                If (StrComp(sSqlValue, "") = 0) Then
                    returnValue = "0,"
                ElseIf IsNumberLiteral(sSqlValue) Then
                    returnValue = sSqlValue + ","
                Else
                    Throw New ArgumentException("Value is not a number.", "sSqlValue")
                End If
            Case "DATE"
                ' The value is passed to to_Date with the YYYY-MM-DD mask, so date strings are
                ' expected in that layout.
                returnValue = "to_Date('" + Replace(sSqlValue, "'", "''") + "','YYYY-MM-DD'),"
        End Select
        Return returnValue
    End Function
    Private Shared Function IsNumberLiteral(ByVal s As String) As Boolean
        Dim d As Double
        ' NumberStyles.Float accepts a sign, a decimal point, an exponent and surrounding white
        ' space, but no thousands separators, and the invariant culture fixes "." as the decimal
        ' mark. So "1.5e3" passes and "1,000" fails.
        Return Double.TryParse(s, System.Globalization.NumberStyles.Float, _
                               System.Globalization.CultureInfo.InvariantCulture, d)
    End Function
    ''' <summary>
    ''' Counts non-overlapping occurrences of string2 in string1 and returns -1 for an empty
    ''' string2. For example, "aaaa" with "aa" gives 2, because each match cuts string1 just after
    ''' it.
    ''' </summary>
    Public Shared Function getNumberOfStr(ByVal string1 As String, ByVal string2 As String) As Integer
        Dim iNum As Integer
        Dim startNum As Integer
        If string2.Length > 0 Then

            While InStr(string1, string2) > 0
                startNum = string1.IndexOf(string2)
                iNum = iNum + 1
                string1 = string1.Substring(startNum + string2.Length())
            End While
            Return iNum
        Else
            Return -1
        End If
    End Function

    '  本方法用于将用户输入的表示钱数的数字字符串转化为大写的汉字
    '  该方法可作为公共函数
    '  日期：2003-01-08
    Private Shared Function ToCaseMoney(ByVal number As String) As String
        '大写格式
        Dim CaseNum() As String
        Dim CaseDW() As String
        Dim CaseSec() As String
        Dim CaseDec() As String
        Dim sYuan, sJiao, sFen, sZheng, intPart, pointPart As String
        Dim sZero, sOne, sTwo, sThree, sFour, sFive, sSix, sSeven, sEight, sNine As String
        Dim sTen As String
        Dim sHundred, sThousand, sTenThousand, sHundredMillion As String
        Dim max As Double
        Dim j, i, m, k As Integer
        Dim x1 As String
        Dim sTail As String
        Dim sZeroCount As String

        ' The upper limit allows eleven integer digits, which is as far as the 亿 section unit
        ' reaches.
        max = 99999999999.99R

        '所在的位置
        sZero = "零"
        sOne = "壹"
        sTwo = "贰"
        sThree = "叁"
        sFour = "肆"
        sFive = "伍"
        sSix = "陆"
        sSeven = "柒"
        sEight = "捌"
        sNine = "玖"
        sTen = "拾"
        sHundred = "佰"
        sThousand = "仟"
        sTenThousand = "万"
        sHundredMillion = "亿"
        sTail = ""        '尾

        '大写
        sYuan = "元"
        sJiao = "角"
        sFen = "分"
        sZheng = "整"
        '检查数据的正确性
        If Not IsNumeric(number) Then
            ToCaseMoney = ""
            Exit Function
        End If
        '如果数据太大
        If CDbl(number) > max Then
            ToCaseMoney = ""

            Exit Function
        End If
        '加上一个"x",是为了将所有的变量转化为对象,否则在进行SubString时,
        '系统将产生一个错误
        Dim mdArr As String() = (number & "x").Split((".").ToCharArray)
        '根据小圆点将人民币数目分为整数部分与小数部分
        If mdArr.Length > 1 Then
            '整数
            intPart = mdArr(0)
            '如果小数点后的数大于两位，则取小数点后的两位
            pointPart = mdArr(1)
            ' The decimal part is truncated, not rounded, to two digits (角 and 分).
            If pointPart.Length > 2 Then pointPart = pointPart.Substring(0, 2)
        Else
            intPart = mdArr(0)
            pointPart = ""
        End If
        ' Digit glyphs are indexed by digit value, CaseDW by position within a group of four, and
        ' CaseSec by group number (units, 万, 亿).
        CaseNum = New String() {sZero, sOne, sTwo, sThree, sFour, sFive, sSix, sSeven, sEight, sNine}

        '+x以避免为 Null，方便检查是否为数值型
        CaseDW = New String() {"", sTen, sHundred, sThousand}
        CaseSec = New String() {"", sTenThousand, sHundredMillion}
        CaseDec = New String() {sJiao, sFen}

        '***********************************************************************
        '综上 变量在此已置为大写，工程中使用略将变量转化为大小写形式不在上面
        '***********************************************************************

        '生成结果
        Dim sResult As String = ""
        If CDbl(intPart) > 0.0R Then
            For i = 0 To intPart.Length - 1
                ' j is the power of ten of the current digit; k = j Mod 4 selects 拾/佰/仟, and m
                ' selects the group unit, which is only used when k is 0.
                j = intPart.Length - i - 1 '转化为在Casg
                x1 = intPart.Substring(i, 1)
                m = j / 4
                k = j Mod 4
                If StrComp(x1, "0") = 0 Then
                    '检测到一个0
                    '累计零的个数
                    sZeroCount = CStr(CDbl(sZeroCount) + 1)
                Else
                    '原来数据为0，进行标记
                    If CDbl(sZeroCount) > 0.0R Then sResult = sResult & CaseNum(0)
                    sZeroCount = CStr(0)
                    sResult = sResult & CaseNum(CType(x1, Integer)) & CaseDW(k)
                End If
                ' The group unit is appended at the end of each four-digit group unless four or
                ' more zeros have just run, so that an all-zero 万 group adds no unit.
                If k = 0 And CDbl(sZeroCount) < 4.0R Then sResult = sResult & CaseSec(m)
            Next
            ' Tracing "1005.30": 1 gives 壹仟, the two zeros are counted, 5 gives 零伍, and 元 ends the
            ' integer part; the decimal "30" then adds 叁角, which gives 壹仟零伍元叁角.
            sResult = sResult & sYuan
        End If
        '如果有小数存在
        If StrComp(pointPart, "") <> 0 Then
            For i = 0 To pointPart.Length - 1
                x1 = pointPart.Substring(i, 1)
                If StrComp(x1, "0") <> 0 Then
                    '检测到不是零的小数部分
                    sResult = sResult & CaseNum(CType(x1, Integer)) & CaseDec(i)
                End If
            Next
        End If
        '末尾处理
        If StrComp(sResult, "") = 0 Then sResult = sZero & sYuan
        ' Only an amount without a decimal part ends in 整.
        If StrComp(pointPart, "") = 0 Then sResult = sResult & sZheng
        sResult = sTail & sResult
        '返回值
        ToCaseMoney = sResult
    End Function

    Private Shared Function ToCaseChinese(ByVal number As String) As String
        '大写格式
        Dim CaseNum() As String
        Dim sResult As String
        Dim i As Integer
        CaseNum = New String() {"零", "壹", "贰", "叁", "肆", "伍", "陆", "柒", "捌", "玖"}
        '检查数据的正确性
        If Not IsNumeric(number) Then
            ToCaseChinese = ""
            Exit Function
        End If

        For i = 0 To number.Length - 1
            ' Maps each character to its capital digit one by one, with no place units, so "205"
            ' gives 贰零伍.
            sResult = sResult + CaseNum(Val(number(i)))
        Next
        Return sResult
    End Function
    ' 返回中文金额
    Public Shared Function FromNumberToBig(ByVal sNumber As String) As String
        Dim sResult As String
        Dim j As Integer
        Dim sTemp As String
        ' Only one-character and two-character inputs are converted; every other length gives an
        ' empty string.
        If Len(sNumber) = 1 Then
            Select Case sNumber
                Case "0"
                    sResult = "零"
                Case "1"
                    sResult = "壹"
                Case "2"
                    sResult = "贰"
                Case "3"
                    sResult = "叁"
                Case "4"
                    sResult = "肆"
                Case "5"
                    sResult = "伍"
                Case "6"
                    sResult = "陆"
                Case "7"
                    sResult = "柒"
                Case "8"
                    sResult = "捌"
                Case "9"
                    sResult = "玖"
            End Select
        ElseIf Len(sNumber) = 2 Then
            For j = 1 To 2
                sTemp = Mid(sNumber, j, 1)
                Select Case sTemp
                    Case "1"
                        If j = 1 Then
                            sResult = "壹拾"
                        Else
                            sResult = sResult & "壹"
                        End If
                    Case "2"
                        If j = 1 Then
                            sResult = "贰拾"
                        Else
                            sResult = sResult & "贰"
                        End If
                    Case "3"
                        If j = 1 Then
                            sResult = "叁拾"
                        Else
                            sResult = sResult & "叁"
                        End If
                    Case "4"
                        sResult = sResult & "肆"
                    Case "5"
                        sResult = sResult & "伍"
                    Case "6"
                        sResult = sResult & "陆"
                    Case "7"
                        sResult = sResult & "柒"
                    Case "8"
                        sResult = sResult & "捌"
                    Case "9"
                        sResult = sResult & "玖"
                End Select
                ' Trace: "25" gives 贰拾 and then 伍, so 贰拾伍; "40" gives 肆 plus 拾, and the second
                ' digit 0 matches no case, so 肆拾.
                If j = 1 AndAlso InStr("456789", sTemp) > 0 Then sResult = sResult & "拾"
            Next
        Else
            sResult = ""
        End If
        Return sResult
    End Function
End Class
''' <summary>
''' MustInherit and without members, so this class cannot be instantiated and only serves as a base
''' type.
''' </summary>
Public MustInherit Class SQLStringOperator

End Class
