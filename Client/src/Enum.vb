'数据操作类型枚举
Public Enum enumBuildType
    ''' <summary>
    ''' Each member has an explicit integer value, so adding or reordering members does not change
    ''' the code of any existing operation.
    ''' </summary>
    enumSelect = 0
    enumUpdate = 1
    enumInsert = 2
    enumDelete = 3
End Enum
'排序类型枚举
Public Enum enumOrderByType
    ''' <summary>
    ''' enumAsc is 0, so an unassigned enumOrderByType variable defaults to ascending.
    ''' </summary>
    enumAsc = 0
    enumDesc = 1
End Enum
'操作关系定义表中的表的右面的控件 依赖于左面的控件进行选择的情况
Public Structure tRelyInfo
    '需要依赖的控件的名称
    Public NeedRelyName As String
    '需要依赖的控件的值的名称（具体值没有）
    Public NeedRelyValue As String
    '被过滤控件的名称
    Public RelyOnName As String
    '过滤的SQL语句
    Public FillSQL As String
End Structure
'表信息
Public Structure tTableInfo
    Public TableName As String
    Public KeyFieldNames() As String
    Public KeyControlValues() As String
    Public MultiKeyFieldNames() As String
    Public OrderByFields() As String
    Public OrderByType() As String
    ''' <summary>
    ''' Holds tRelyInfo entries, so one table can carry several dependent-control filters.
    ''' </summary>
    Public NeedRelyItems() As tRelyInfo
End Structure
