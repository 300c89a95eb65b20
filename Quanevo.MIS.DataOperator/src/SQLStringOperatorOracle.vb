Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols

Imports Quanevo.GIS.Utilities
'生成针对Oracle语法的Sql字符串
Public Class SQLStringOperatorOracle
    Implements ISQLStringOperator

    ''' <summary>
    ''' Same mapping as the Access class, with _ as the one-character wildcard. 110000 gives 11__00
    ''' and 110100 gives 1101__. A county or township gets ___ appended, and a village is returned
    ''' as is. LevelUnknown or an exception gives error, and an unlisted level gives Nothing.
    ''' </summary>
    Public Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String Implements ISQLStringOperator.GetQueryStringbyLevel
        Try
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
        Catch ex As Exception
            Return "error"
        End Try
    End Function

    ''' <summary>
    ''' Length decides the level: 12 is a village, 9 a township, and 6 goes to the zero tests. A
    ''' Nothing code throws on .Length.
    ''' </summary>
    Public Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel Implements ISQLStringOperator.GetLevelbyDistCode

        If sDistCode.Length = 12 Then
            Return enumDistLevel.LevelVillege
        ElseIf sDistCode.Length = 9 Then
            Return enumDistLevel.LevelTownship
        ElseIf sDistCode.Length = 6 Then
            ' Tested before the 00 suffix, because 110000 also ends in 00.
            If Right(sDistCode, 4) = "0000" Then
                Return enumDistLevel.LevelProvince
            Else
                If Right(sDistCode, 2) = "00" Then
                    Return enumDistLevel.LevelCity
                Else
                    Return enumDistLevel.LevelCounty
                End If
            End If
        Else
            Return enumDistLevel.LevelUnknown
        End If
    End Function
    '判断hight distcode是否涵盖low distcode
    '传入的high distcode列中不能有12位的villege
    Public Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange Implements ISQLStringOperator.JudgeDistRangeRelation
        Dim i As Integer
        'high有可能是1个county或n个county、1个city或n个city、1个省或n个省，但肯定不可能是一个township和几个township，而一个township和几个county、city、省肯定是不可能的

        Dim HlvlNum As enumDistLevel = GetLevelbyDistCode(CStr(distHigh.Item(1)))
        Dim Llvlnum As enumDistLevel = GetLevelbyDistCode(distLow)

        Dim count As Integer = distHigh.Count


        ' The < test and the - 1 test below use the enum's numeric values, so the level just below
        ' a parent must be the parent's value minus one.
        If HlvlNum < Llvlnum Then
            Return enumQueryRange.enumNone
        ElseIf HlvlNum = Llvlnum Then
            'high和low是相同级别
            For i = 1 To count
                ' Equal levels match only on an identical code. Without a match the loop ends and
                ' execution falls through to enumNone.
                If distHigh.Item(i) = distLow Then
                    Return enumQueryRange.enumThisLevelOnly
                End If
            Next
        ElseIf HlvlNum > Llvlnum Then
            ' Only a one-level gap is examined, and any larger gap ends in enumNone. A province
            ' list compares two leading characters, a city four, a county six and a township nine.
            ' Example: distHigh {110100} and distLow 110101 compare 1101 with 1101 and return
            ' enumThisAndNext when County is City minus one.
            If (HlvlNum - 1) = Llvlnum Then
                '判断落后一级的状况
                Select Case HlvlNum
                    Case enumDistLevel.LevelProvince
                        For i = 1 To count
                            If distHigh.Item(i).Substring(0, 2) = distLow.Substring(0, 2) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCity
                        For i = 1 To count
                            If distHigh.Item(i).Substring(0, 4) = distLow.Substring(0, 4) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelCounty
                        For i = 1 To count
                            If distHigh.Item(i).Substring(0, 6) = distLow.Substring(0, 6) Then
                                Return enumQueryRange.enumThisAndNext
                            End If
                        Next
                    Case enumDistLevel.LevelTownship
                        For i = 1 To count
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
    ''' sDistCode must already be quoted and comma-joined, such as '110101','110102'; it is inserted
    ''' unchanged.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String) As String Implements ISQLStringOperator.GetDistWhereClause
        Return " distcode In (" & sDistCode & ") order by distcode"
    End Function
    ''' <summary>
    ''' Filters on the qualified column but sorts by plain distcode.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String Implements ISQLStringOperator.GetDistWhereClause
        Return " " & TableName & ".distcode In (" & sDistCode & ") order by distcode"
    End Function
    ''' <summary>
    ''' OrderbyField is used without the table prefix; an empty one drops the order by.
    ''' </summary>
    Public Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, ByVal OrderbyField As String) As String Implements ISQLStringOperator.GetDistWhereClause
        Dim sWhereClause As String
        If OrderbyField <> "" Then
            sWhereClause = " " & TableName & ".distcode In (" & sDistCode & ") order by " & OrderbyField
        Else
            sWhereClause = " " & TableName & ".distcode In (" & sDistCode & ")"
        End If
        Return sWhereClause
    End Function

    ''' <summary>
    ''' Matches each code and its direct children. 110000 adds the code and 11__00, and 110100 adds
    ''' the code and 1101__. A county or township adds the code and the code plus ___.
    ''' Twelve-character or other codes contribute nothing.
    ''' </summary>
    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String Implements ISQLStringOperator.GetDistAndNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or distcode = '" & sTempDist & "' or distcode like '" & sTempDist.Substring(0, 2) & "__00' "
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or distcode = '" & sTempDist & "' or distcode like '" & sTempDist.Substring(0, 4) & "__' "
                Else  '县代码
                    sWhereClause = sWhereClause & " Or distcode = '" & sTempDist & "' or distcode like '" & sTempDist & "___' "
                End If
            ElseIf sTempDist.Length = 9 Then 'Township
                sWhereClause = sWhereClause & " Or distcode = '" & sTempDist & "' or distcode like '" & sTempDist & "___' "

            End If
        Next
        ' Substring(3) cuts the first " Or". If no code had length 6 or 9, the string is still
        ' Nothing and this call throws.
        sWhereClause = "(" & sWhereClause.Substring(3) & ") order by distcode"

        Return sWhereClause
    End Function

    ''' <summary>
    ''' Province and city terms skip the equality, because 11__00 and 1101__ already match 110000
    ''' and 110100. A county or township pattern is three characters longer than the code, so the
    ''' code needs its own = term.
    ''' </summary>
    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String Implements ISQLStringOperator.GetDistAndNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 2) & "__00' "
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 4) & "__' "
                Else  '县代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode = '" & sTempDist & "' or " & TableName & ".distcode like '" & sTempDist & "___' "
                End If
            ElseIf sTempDist.Length = 9 Then 'Township
                sWhereClause = sWhereClause & " Or " & TableName & ".distcode = '" & sTempDist & "' or " & TableName & ".distcode like '" & sTempDist & "___' "
            End If
        Next
        ' Orders by the table-qualified column.
        sWhereClause = "(" & sWhereClause.Substring(3) & ") order by " & TableName & ".distcode"
        Return sWhereClause
    End Function

    Public Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String Implements ISQLStringOperator.GetDistAndNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 2) & "__00' "
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 4) & "__' "
                Else  '县代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode = '" & sTempDist & "' or " & TableName & ".distcode like '" & sTempDist & "___' "
                End If
            ElseIf sTempDist.Length = 9 Then 'Township
                sWhereClause = sWhereClause & " Or " & TableName & ".distcode = '" & sTempDist & "' or " & TableName & ".distcode like '" & sTempDist & "___' "
            End If
        Next
        ' A non-empty OrderbyField is qualified with TableName; an empty one leaves no order by.
        If OrderbyField <> "" Then
            sWhereClause = "(" & sWhereClause.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sWhereClause = "(" & sWhereClause.Substring(3) & ")"
        End If
        Return sWhereClause
    End Function

    ''' <summary>
    ''' Each code becomes a prefix plus %, so the code and all its descendants at any depth match.
    ''' 110000 gives like '11%' and 110100 gives '1101%'; a county or township gives its full code
    ''' plus %. Example: 110000 and 120100 give (distcode like '11%' Or distcode like '1201%').
    ''' </summary>
    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String Implements ISQLStringOperator.GetDistAndAllNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or distcode like '" & sTempDist.Substring(0, 2) & "%'"
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or distcode like '" & sTempDist.Substring(0, 4) & "%'"
                Else  '县代码
                    sWhereClause = sWhereClause & " Or distcode like '" & sTempDist & "%'"
                End If
            ElseIf sTempDist.Length = 9 Then '乡代码
                sWhereClause = sWhereClause & " Or distcode like '" & sTempDist & "%'"
            End If
        Next
        ' No order by here. An input without six- or nine-character codes makes Substring throw.
        sWhereClause = "(" & sWhereClause.Substring(3) & ")"
        Return sWhereClause
    End Function

    ''' <summary>
    ''' Same terms with each column qualified by TableName.
    ''' </summary>
    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String Implements ISQLStringOperator.GetDistAndAllNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 2) & "%'"
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 4) & "%'"
                Else  '县代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist & "%'"
                End If
            ElseIf sTempDist.Length = 9 Then '乡代码
                sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist & "%'"
            End If
        Next
        sWhereClause = "(" & sWhereClause.Substring(3) & ")"
        Return sWhereClause
    End Function

    Public Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String Implements ISQLStringOperator.GetDistAndAllNextWhereClause
        Dim sWhereClause As String
        Dim sTempDist As String
        For i As Integer = 1 To DistCodeCollection.Count
            sTempDist = CType(DistCodeCollection(i), String)
            If sTempDist.Length = 6 Then
                If sTempDist.Substring(2) = "0000" Then '省代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 2) & "%'"
                ElseIf sTempDist.Substring(4) = "00" Then '市代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist.Substring(0, 4) & "%'"
                Else  '县代码
                    sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist & "%'"
                End If
            ElseIf sTempDist.Length = 9 Then '乡代码
                sWhereClause = sWhereClause & " Or " & TableName & ".distcode like '" & sTempDist & "%'"
            End If
        Next
        ' The ordering rule matches the three-argument GetDistAndNextWhereClause.
        If OrderbyField <> "" Then
            sWhereClause = "(" & sWhereClause.Substring(3) & ") order by " & TableName & "." & OrderbyField
        Else
            sWhereClause = "(" & sWhereClause.Substring(3) & ")"
        End If
        Return sWhereClause
    End Function

    ''' <summary>
    ''' Province 110000 takes six-character codes starting 11 (11____) minus those matching 11__00,
    ''' which drops the province and its cities. City 110100 takes 1101__ minus 110100 itself. A
    ''' county yields itself, and a township yields its first six characters, its county. Other
    ''' lengths return Nothing.
    ''' </summary>
    Public Function GetCountyDistWhereClause(ByVal sDistCode As String) As String Implements ISQLStringOperator.GetCountyDistWhereClause
        Dim CountyStr As String
        If sDistCode.Length = 6 Then
            If sDistCode.Substring(2) = "0000" Then '省代码
                CountyStr = " distcode like '" & sDistCode.Substring(0, 2) & "____' " _
                    & "and distcode not like '" & sDistCode.Substring(0, 2) & "__00'"

            ElseIf sDistCode.Substring(4) = "00" Then '市代码
                CountyStr = " distcode like '" & sDistCode.Substring(0, 4) & "__' " _
                    & "and distcode not like '" & sDistCode.Substring(0, 4) & "00'"

            Else
                CountyStr = " distcode like '" & sDistCode & "'"
            End If
        ElseIf sDistCode.Length = 9 Then
            CountyStr = " distcode like '" & sDistCode.Substring(0, 6) & "'"
        End If
        Return CountyStr
    End Function

    ''' <summary>
    ''' The first code's level decides the form. Province and city give an empty string, counties
    ''' give one like term per code with ___ appended, and townships give an In list of the quoted
    ''' codes. Other lengths return Nothing.
    ''' </summary>
    Public Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String Implements ISQLStringOperator.GetTownshipDistWhereClause
        Dim TownShipCodeList As String
        Dim DistCode As String = DistCodeCollection.Item(1)
        Dim sDistColStr As String
        If DistCode.Length = 6 Then
            If DistCode.Substring(2) = "0000" Then '省代码
                TownShipCodeList = ""
            ElseIf DistCode.Substring(4) = "00" Then '市代码
                TownShipCodeList = ""
            Else  '县代码
                For i As Integer = 1 To DistCodeCollection.Count
                    TownShipCodeList = TownShipCodeList + " Or distcode like '" + DistCodeCollection.Item(i) + "___'"
                Next
                ' Drops the first " Or", leaving a leading space.
                TownShipCodeList = TownShipCodeList.Substring(3)
            End If
        ElseIf DistCode.Length = 9 Then
            For i As Integer = 1 To DistCodeCollection.Count
                sDistColStr = sDistColStr + ",'" + DistCodeCollection(i) + "'"
            Next

            ' Removes the comma written before the first code.
            sDistColStr = sDistColStr.Substring(1)
            TownShipCodeList = " distcode In (" & sDistColStr & ")"
        End If

        Return TownShipCodeList
    End Function

    ''' <summary>
    ''' A six-character first code gives an empty string, and nine-character codes give an Or of
    ''' code plus ___. Other lengths return Nothing.
    ''' </summary>
    Public Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String Implements ISQLStringOperator.GetVillegeDistWhereClause
        Dim VillegeCodeList As String
        Dim DistCode As String = DistCodeCollection.Item(1)
        If DistCode.Length = 6 Then
            VillegeCodeList = ""
        ElseIf DistCode.Length = 9 Then
            For i As Integer = 1 To DistCodeCollection.Count
                VillegeCodeList = VillegeCodeList + " Or distcode like '" + DistCodeCollection.Item(i) + "___'"
            Next
            VillegeCodeList = VillegeCodeList.Substring(3)
        End If

        Return VillegeCodeList
    End Function

    ''' <summary>
    ''' Builds one value-list item with its trailing comma. VARCHAR2 and NUMBER are both quoted with
    ''' inner quotes doubled, so 3.5 gives '3.5', and an empty string gives '',. DATE becomes
    ''' to_Date(value,'YYYY-MM-DD'),. An unlisted type reaches End Function and returns Nothing.
    ''' </summary>
    Public Function getSqlValueFromType(ByVal sSqlValue As String, ByVal sType As String) As String Implements ISQLStringOperator.getSqlValueFromType
        Select Case sType.ToUpper
            Case "VARCHAR2"
                Return "'" & Replace(sSqlValue, "'", "''") & "',"
            Case "NUMBER"
                If sSqlValue = "" Then
                    Return "'" & sSqlValue & "',"
                End If
                Return "'" & Replace(sSqlValue, "'", "''") & "',"
            Case "DATE"
                Return "to_Date('" & Replace(sSqlValue, "'", "''") & "','YYYY-MM-DD'),"
        End Select
    End Function
End Class
