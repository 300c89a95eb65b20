Imports Quanevo.MIS.DataOperator
Imports Quanevo.MIS.DataOperator.DataService

' Needs the service running: LoginService/host/start.sh (test.sh starts it). The seed is LoginService/sql/LoginService.sql.
Public Class LoginServiceTests
    ''' <summary>
    ''' Organisation and department codes from the seed script; the department is the third argument
    ''' to Login, and GetDept(ORGAN) must list it.
    ''' </summary>
    Private Const ORGAN As String = "990101000"
    Private Const DEPT As String = "990101001"

    <Fact> Public Sub LoginWithTheRightPasswordGivesTheUserWithItsDistrictsAndRoles()
        ' The arguments are account, password and department; the admin user must carry one
        ' district and exactly one role, or Single throws.
        Dim user As UserInfo = New LoginService().Login("admin", "admin", DEPT)
        Assert.Equal("1", user.UserID)
        Assert.Equal(New String() {"990101"}, user.DistCode)
        Assert.Equal("1", user.RoleInfos.Single().RoleID)
    End Sub

    <Fact> Public Sub LoginWithAWrongPasswordGivesNothing()
        ' A wrong password yields Nothing, not an exception.
        Assert.Null(New LoginService().Login("admin", "wrong", DEPT))
    End Sub

    <Fact> Public Sub GetOrganAndGetDeptGiveTheSeededOrganisationAndItsDepartment()
        Dim service As New LoginService
        Assert.Equal(ORGAN, service.GetOrgan().Tables(0).Rows.Cast(Of DataRow)().Single()("orgcode"))
        Assert.Equal(DEPT, service.GetDept(ORGAN).Tables(0).Rows.Cast(Of DataRow)().Single()("orgcode"))
    End Sub

    <Fact> Public Sub GetCodeDictWithoutNamesGivesNothing()
        ' An empty name array yields Nothing, not an empty DataSet.
        Assert.Null(New LoginService().GetCodeDict(New String() {}))
    End Sub

    <Fact> Public Sub ExecuteSQLWritesWhatGetDSReads()
        Dim service As New LoginService
        Const SELECT_ROW As String = "select fieldname from ts_datadictionary where tablecode = 'SVCTEST1'"
        ' Writes to the service's seeded database; the SVCTEST1 rows are deleted at the end, and
        ' the final read checks that the delete went through.
        Assert.True(service.ExecuteSQL("insert into ts_datadictionary (tablecode, fieldcode, fieldname) values ('SVCTEST1', 'F1', '测试')"))
        Assert.Equal("测试", service.GetDS(SELECT_ROW).Tables(0).Rows(0)("fieldname"))
        service.ExecuteSQL("delete from ts_datadictionary where tablecode = 'SVCTEST1'")
        Assert.Empty(service.GetDS(SELECT_ROW).Tables(0).Rows)
    End Sub

    <Fact> Public Sub TheServiceDataOperatorReadsAndWritesThroughTheService()
        ' The factory gives the IDataOperator that goes through the service; GetCodeDict returns
        ' one row per table code, so two rows: the test row and the seeded NHBCZJ entry.
        Dim data As IDataOperator = CType(New DataOperatorFactoryService().FactoryCreate(), IDataOperator)
        Assert.True(data.ExecuteSQL("insert into ts_datadictionary (tablecode, fieldcode, includeitem) values ('SVCTEST2', 'F1', '管理级别')"))
        Dim dict As DataSet = CType(data.GetCodeDict(New String() {"SVCTEST2", "NHBCZJ"}), DataSet)
        Assert.Equal(2, dict.Tables(0).Rows.Count)
        data.ExecuteSQL("delete from ts_datadictionary where tablecode = 'SVCTEST2'")
        Assert.Empty(data.GetDS("select * from ts_datadictionary where tablecode = 'SVCTEST2'").Tables(0).Rows)
    End Sub
End Class
