Imports RenraVo

Public Class ModelTests
    Public Sub New()
        NewDatabase()
    End Sub

    <Fact>
    Public Sub UserCallsRunAgainstTheSchema()
        Dim users As New ModelUsers()
        Assert.Equal(1, Execute(users.AddUser("o'hoa", users.md5("1"), "1", "0")))
        Assert.Equal("Quản trị", Query(users.SelectAllUser("o'hoa")).Single()(2))
        Assert.Single(Query(users.Login("o'hoa", users.md5("1"))))
        Assert.Empty(Query(users.Login("o'hoa", users.md5("2"))))
        Assert.Single(Query(users.LoginDellReset("o'hoa", users.md5("1"))))
        ' Without a new password only the role and staff change.
        Execute(users.EditUser("o'hoa", "", "", "1", "0"))
        Assert.Single(Query(users.Login("o'hoa", users.md5("1"))))
        Execute(users.EditUser("o'hoa", users.md5("2"), users.md5("2"), "1", "0"))
        Assert.Single(Query(users.Login("o'hoa", users.md5("2"))))
        Assert.Equal(0L, Query(users.CheckAllUser("o'hoa")).Single()(1))
        Assert.Equal(2, Query(users.Loadusers()).Count)
        Assert.Equal(2, Query(users.Loaduserslst()).Count)
        Assert.Single(Query(users.loadAllRoleUser()))
        Assert.Equal(1, Execute(users.DeleteAllUser("npos")))
        Assert.Equal(1, Execute(users.DeleteUser("npos")))
        For Each reset As String In {users.DeleteAllDataReser(), users.DeleteAllDataReser1(), users.DeleteAllDataReser2(), users.DeleteAllDataReser3(),
                                    users.DeleteAllDataReser4(), users.DeleteAllDataReser5(), users.DeleteAllDataReser6(), users.DeleteAllDataReser7(), users.DeleteAllDataReser8()}
            Execute(reset)
        Next
        Assert.Single(Query("SELECT * FROM Staff"))
        Assert.Single(Query("SELECT * FROM Customer"))
    End Sub

    <Fact>
    Public Sub SlugDropsMarksDigitsAndPunctuation()
        Assert.Equal("Ca-phe----", Template.CreateSlug("Cà phê 2.5"))
        Assert.Equal("do-uong", Template.CreateSlug("Đồ uống"))
        Assert.Equal("-0", Template.CreateSlug("10"))
    End Sub
End Class
