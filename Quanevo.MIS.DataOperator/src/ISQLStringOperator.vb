''' <summary>
''' Declares the contract for building SQL text for district-scoped queries. Implementations turn a
''' district code into an enumDistLevel and judge how a collection of higher district codes relates
''' to a lower one, returning an enumQueryRange. They also produce WHERE clauses for a single
''' district, a district plus its next level, or a district plus all lower levels. Each of those
''' three clause builders has overloads that add a table name and then an order-by field, and a
''' further method formats a value for SQL according to a type name.
''' </summary>
Public Interface ISQLStringOperator
    Function getSqlValueFromType(ByVal sSqlValue As String, ByVal sType As String) As String
    Function GetQueryStringbyLevel(ByVal l As enumDistLevel, ByVal sDist As String) As String
    Function GetLevelbyDistCode(ByVal sDistCode As String) As enumDistLevel
    Function JudgeDistRangeRelation(ByVal distHigh As Collection, ByVal distLow As String) As enumQueryRange
    Function GetDistWhereClause(ByVal sDistCode As String) As String
    Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String) As String
    Function GetDistWhereClause(ByVal sDistCode As String, ByVal TableName As String, ByVal OrderbyField As String) As String
    Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection) As String
    Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
    Function GetDistAndNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
    Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection) As String
    Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String) As String
    Function GetDistAndAllNextWhereClause(ByVal DistCodeCollection As Collection, ByVal TableName As String, ByVal OrderbyField As String) As String
    Function GetCountyDistWhereClause(ByVal sDistCode As String) As String
    Function GetTownshipDistWhereClause(ByVal DistCodeCollection As Collection) As String
    Function GetVillegeDistWhereClause(ByVal DistCodeCollection As Collection) As String
End Interface
