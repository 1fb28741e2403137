Imports RenraVo

''' <summary>
''' The constructor runs before every fact, so each test starts from a fresh database.
''' </summary>
Public Class ModelTests
    Public Sub New()
        NewDatabase()
    End Sub

    <Fact>
    Public Sub UserCallsRunAgainstTheSchema()
        Dim users As New ModelUsers()
        ' The apostrophe in o'hoa checks that each user statement quotes its text. AddUser touches
        ' exactly one row.
        Assert.Equal(1, Execute(users.AddUser("o'hoa", users.md5("1"), "1", "0")))
        ' The third column of the user row reads Quản trị for a user added with "1" as its third
        ' argument.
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
        ' Two users are listed: o'hoa and npos, which the fresh database already holds.
        Assert.Equal(2, Query(users.Loadusers()).Count)
        Assert.Equal(2, Query(users.Loaduserslst()).Count)
        Assert.Single(Query(users.loadAllRoleUser()))
        Assert.Equal(1, Execute(users.DeleteAllUser("npos")))
        Assert.Equal(1, Execute(users.DeleteUser("npos")))
        ' The nine reset statements run in turn, after which exactly one staff row and one
        ' customer row remain.
        For Each reset As String In {users.DeleteAllDataReser(), users.DeleteAllDataReser1(), users.DeleteAllDataReser2(), users.DeleteAllDataReser3(),
                                    users.DeleteAllDataReser4(), users.DeleteAllDataReser5(), users.DeleteAllDataReser6(), users.DeleteAllDataReser7(), users.DeleteAllDataReser8()}
            Execute(reset)
        Next
        Assert.Single(Query("SELECT * FROM Staff"))
        Assert.Single(Query("SELECT * FROM Customer"))
    End Sub

    <Fact>
    Public Sub ReportQueriesNoScreenCallsRunAgainstTheSchema()
        Dim items As New ModelItem(), pos As New ModelPos()
        Execute(items.AddItem("1", "SP1", "Cà phê", "10", "100", "10", ""))
        Execute(items.AddItem("2", "SP2", "Trà", "0", "50", "0", ""))
        Execute(items.AddStocksInAdding("1", "10", "100", "10", "0", "0"))
        Execute(pos.AddPOS("100000000", "0", "0", "0"))
        Execute(pos.sqLAddAllPosDetail("100000000", "1", "50000", "2", "0", "", "cái"))
        ' Items with no stock are left out.
        Assert.Equal("Cà phê", Query(items.LoadItemsPrintAvailableStocks()).Single()(0))
        Dim year As String = CStr(Date.Today.Year)
        ' The stock-in made this year is found for the range from this year to this year, and
        ' nothing is found for next year.
        Assert.Single(Query(items.LoadStocksInBaocao(year, year)))
        Assert.Empty(Query(items.LoadStocksInBaocao(CStr(Date.Today.Year + 1), CStr(Date.Today.Year + 1))))
        ' The last column of the single report row is 2 × 50,000 plus 10% VAT, which is 110,000.
        Assert.Equal(110000.0, Query(pos.LoadSoldItemsReportBaocao(year, year)).Single().Last())
    End Sub

    <Fact>
    Public Sub SlugDropsMarksDigitsAndPunctuation()
        ' Marks are dropped from letters, so à becomes a, ê becomes e and Đ becomes d. In these
        ' cases spaces, digits and the point come out as dashes, except that "10" gives "-0".
        Assert.Equal("Ca-phe----", Template.CreateSlug("Cà phê 2.5"))
        Assert.Equal("do-uong", Template.CreateSlug("Đồ uống"))
        Assert.Equal("-0", Template.CreateSlug("10"))
    End Sub
End Class
