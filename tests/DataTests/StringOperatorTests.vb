Imports Quanevo.MIS.StringOperator
Imports Access = Quanevo.MIS.DataOperator.SQLStringOperatorAccess
Imports Oracle = Quanevo.MIS.DataOperator.SQLStringOperatorOracle
Imports DORange = Quanevo.MIS.DataOperator.enumQueryRange
Imports DOLevel = Quanevo.MIS.DataOperator.enumDistLevel

' The district-code rules behind every township/village drop-down and query.
Public Class StringOperatorTests
    ''' <summary>
    ''' Copies the codes into a VB Collection in the given order, the type that the range and clause
    ''' methods take.
    ''' </summary>
    Private Shared Function Codes(ParamArray sCodes() As String) As Collection
        Dim c As New Collection
        For Each s As String In sCodes
            c.Add(s)
        Next
        Return c
    End Function

    <Fact>
    Public Sub LevelFollowsCodeLengthAndTrailingZeros()
        ' Worked rules: six digits ending in 0000 is a province, ending in 00 is a city, otherwise
        ' a county; nine digits is a township, twelve is a village; four digits is unknown.
        Assert.Equal(enumDistLevel.LevelProvince, StringOperator.GetLevelbyDistCode("530000"))
        Assert.Equal(enumDistLevel.LevelCity, StringOperator.GetLevelbyDistCode("530100"))
        Assert.Equal(enumDistLevel.LevelCounty, StringOperator.GetLevelbyDistCode("530102"))
        Assert.Equal(enumDistLevel.LevelTownship, StringOperator.GetLevelbyDistCode("530102001"))
        Assert.Equal(enumDistLevel.LevelVillege, StringOperator.GetLevelbyDistCode("530102001001"))
        Assert.Equal(enumDistLevel.LevelUnknown, StringOperator.GetLevelbyDistCode("5301"))
        ' The Access operator returns its own enum from another namespace, and it must agree with
        ' the shared rules.
        Assert.Equal(DOLevel.LevelCity, New Access().GetLevelbyDistCode("530100"))
        ' 531000 ends in 000 but not in 0000, so it is a city, not a province, in both
        ' implementations.
        Assert.Equal(enumDistLevel.LevelCity, StringOperator.GetLevelbyDistCode("531000"))
        Assert.Equal(DOLevel.LevelCity, New Access().GetLevelbyDistCode("531000"))
    End Sub

    <Fact>
    Public Sub UnknownLevelGivesErrorQueryString()
        ' An unknown level yields the literal "error" instead of a pattern.
        Assert.Equal("error", StringOperator.GetQueryStringbyLevel(enumDistLevel.LevelUnknown, "5301"))
        ' A county code gets three underscores to match its nine-digit townships, so 530102
        ' becomes 530102___; a province keeps its two-digit prefix and matches its cities, so
        ' 530000 becomes 53__00.
        Assert.Equal("530102___", StringOperator.GetQueryStringbyLevel(enumDistLevel.LevelCounty, "530102"))
        Assert.Equal("53__00", StringOperator.GetQueryStringbyLevel(enumDistLevel.LevelProvince, "530000"))
        Assert.Equal("error", New Access().GetQueryStringbyLevel(DOLevel.LevelUnknown, "5301"))
    End Sub

    <Fact>
    Public Sub RangeRelationOfSameAdjacentAndUnrelatedCodes()
        ' Cases: the code is in the list → this level only; a different code of the same length →
        ' none; a list code one level above the code → this and next; a list code below the code →
        ' none.
        Assert.Equal(enumQueryRange.enumThisLevelOnly, StringOperator.JudgeDistRangeRelation(Codes("530101", "530102"), "530102"))
        Assert.Equal(enumQueryRange.enumNone, StringOperator.JudgeDistRangeRelation(Codes("530101"), "530102"))
        Assert.Equal(enumQueryRange.enumThisAndNext, StringOperator.JudgeDistRangeRelation(Codes("530102"), "530102001"))
        Assert.Equal(enumQueryRange.enumThisAndNext, StringOperator.JudgeDistRangeRelation(Codes("530102001"), "530102001002"))
        Assert.Equal(enumQueryRange.enumNone, StringOperator.JudgeDistRangeRelation(Codes("530102001"), "530102"))
        ' The shared static method, the Access instance and the Oracle instance must all give the
        ' same answer.
        Assert.Equal(enumQueryRange.enumThisAndNext, SQLStringOperatorAccess.JudgeDistRangeRelation(Codes("530102001"), "530102001002"))
        Assert.Equal(DORange.enumThisAndNext, New Access().JudgeDistRangeRelation(Codes("530102001"), "530102001002"))
        Assert.Equal(DORange.enumThisAndNext, New Oracle().JudgeDistRangeRelation(Codes("530102001"), "530102001002"))
    End Sub

    <Fact>
    Public Sub NextLevelClauseOfProvinceCountyAndTownship()
        ' The expected strings keep their exact spacing, the double space before Or included, so
        ' any change in whitespace fails these assertions.
        Assert.Equal("( distcode like '53__00' ) order by distcode", StringOperator.GetDistAndNextWhereClause(Codes("530000")))
        Assert.Equal("( distcode like '530102___' ) order by distcode", StringOperator.GetDistAndNextWhereClause(Codes("530102")))
        Assert.Equal("( distcode like '530102001___'  Or distcode like '530102002___' ) order by distcode",
                     StringOperator.GetDistAndNextWhereClause(Codes("530102001", "530102002")))
        ' Township codes go into an In (...) list, while county codes become one like-pattern per
        ' code for their townships, joined by Or.
        Assert.Equal(" distcode In ('530102001','530102002')", StringOperator.GetTownshipDistWhereClause(Codes("530102001", "530102002")))
        Assert.Equal(" distcode like '530102___' Or distcode like '530103___'", StringOperator.GetTownshipDistWhereClause(Codes("530102", "530103")))
        Assert.Equal(" distcode like '530102001___'", StringOperator.GetVillegeDistWhereClause(Codes("530102001")))
    End Sub

    <Fact>
    Public Sub AccessAndOracleClausesKeepTheCodeItselfAndEscapeQuotes()
        ' Unlike the shared version, the Access and Oracle clauses add "distcode = code or", so
        ' the chosen district itself appears in the result along with its next level.
        Assert.Equal("( distcode = '530102' or distcode like '530102___' ) order by distcode",
                     New Access().GetDistAndNextWhereClause(Codes("530102")))
        Assert.Equal("( distcode = '530102001' or distcode like '530102001___' ) order by distcode",
                     New Oracle().GetDistAndNextWhereClause(Codes("530102001")))
        ' The single quote is doubled, so 53'102 appears as '53''102___' in the clause.
        Assert.Contains("'53''102___'", New Access().GetDistAndNextWhereClause(Codes("53'102")))
    End Sub

    <Fact>
    Public Sub SqlValueFollowsFieldType()
        ' Each value ends with a comma, ready to append to a value list. Strings are quoted with
        ' their quotes doubled, an empty NUMBER becomes 0, a non-numeric NUMBER throws
        ' ArgumentException, and a DATE is wrapped in to_Date with YYYY-MM-DD.
        Assert.Equal("'O''Brien',", StringOperator.getSqlValueFromType("O'Brien", "varchar2"))
        Assert.Equal("0,", StringOperator.getSqlValueFromType("", "NUMBER"))
        Assert.Equal("12.5,", StringOperator.getSqlValueFromType("12.5", "NUMBER"))
        Assert.Throws(Of ArgumentException)(Function() StringOperator.getSqlValueFromType("abc", "NUMBER"))
        Assert.Equal("to_Date('2026-01-02','YYYY-MM-DD'),", StringOperator.getSqlValueFromType("2026-01-02", "DATE"))
        ' Counts the separators, not the pieces: "a,b,c" has 2 commas.
        Assert.Equal(2, StringOperator.getNumberOfStr("a,b,c", ","))
    End Sub
End Class
