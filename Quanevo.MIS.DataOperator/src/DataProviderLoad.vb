Imports System.Data

''' <summary>
''' Workflow states for an SQS record; values 1 to 4 appear to follow a turn-down, temp-save,
''' wait-for-audit, pass-audit order, and 0 means no state.
''' </summary>
Public Enum enumSQSStateFlag
    enumNone = 0
    enumTurnDown = 1            '补充意见
    enumTempSave = 2
    enumWaitAudit = 3
    enumPassAudit = 4
End Enum
''' <summary>
''' Print state of a CFZ record; enumBlankOut marks a voided record and is kept separate from the
''' two print states.
''' </summary>
Public Enum enumCFZStateFlag
    enumNone = 0
    enumPrintNo = 1             '没有打印
    enumPrintYes = 2            '已经打印
    enumBlankOut = 3            '已经作废
End Enum
Public Enum enumDCSJStateFlag
    enumNone = 0
    enumTurnDown = 1            '打回
    enumTempSave = 2            '暂存
    enumWait = 3                '待审批
    enumPass = 4                '已通过
End Enum

''' <summary>
''' Values fall by one per level from province (9) to village (5), so a larger value means a broader
''' district; LevelUnknown is -1, outside that range.
''' </summary>
Public Enum enumDistLevel As Integer
    LevelProvince = 9
    LevelCity = 8
    LevelCounty = 7
    LevelTownship = 6
    LevelVillege = 5
    LevelUnknown = -1
End Enum

''' <summary>
''' ISQLStringOperator.JudgeDistRangeRelation returns this, and enumNone (0) is the value for no
''' relation.
''' </summary>
Public Enum enumQueryRange As Integer
    enumNone = 0
    enumThisLevelOnly = 1                   '查询用户权限级别一下（本级）的范围
    enumThisAndNext = 2                     '查询比用户权限高一级范围和同级范围内数据
    enumThisAndAll = 3
End Enum

''' <summary>
''' FactoryCreate returns Object, so callers must cast the result to the type they expect, such as
''' IDataOperator.
''' </summary>
Public Interface IDataOperatorFactory
    Function FactoryCreate() As Object
End Interface

''' <summary>
''' SQLFunction hands out the SQL builder that callers use to compose the statements passed to GetDS
''' and ExecuteSQL.
''' </summary>
Public Interface IDataOperator

    ReadOnly Property SQLFunction() As ISQLStringOperator
    Function GetDS(ByVal SQL As String) As DataSet
    Function ExecuteSQL(ByVal SQL As String) As Boolean
    Function GetCodeDict(ByVal tableCode() As String) As Object
End Interface
