Imports Quanevo.MIS.StringOperator

Public Class StringOperatorTests
    <Fact>
    Public Sub LevelOfEachCodeLength()
        Assert.Equal(enumDistLevel.LevelProvince, StringOperator.GetLevelbyDistCode("530000"))
        Assert.Equal(enumDistLevel.LevelVillege, StringOperator.GetLevelbyDistCode("530102001001"))
    End Sub
End Class
