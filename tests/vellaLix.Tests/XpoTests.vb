Imports CalteBex
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

' The program's data goes through XPO's default data layer to the local database that Config names.
Public Class XpoTests

    ' A fresh database from the shipped script, with the data layer set as MyApplication.SetXPODefaults does.
    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
    End Sub

    <Fact>
    Public Sub NextInvoiceIDIsOneOnEmptyTableThenMaxPlusOne()
        UseNewDatabase("vellaLixTestXpoInvoiceID")
        Assert.Equal(1, Config.GetNextInvoiceID)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        uow.ExecuteNonQuery("INSERT INTO Invoices_ (InvoiceID, LocationID) VALUES (@p0, @p1)",
                            New DB.QueryParameterCollection(New OperandValue(41), New OperandValue(2)))
        Assert.Equal(42, Config.GetNextInvoiceID)
    End Sub

    ' Users and their Role saved by one unit of work are read back by another, as the program's
    ' start builds its user lists (MyApplication.ActiveUserList and the login's role lookup).
    <Fact>
    Public Sub UsersAndRoleCommittedByOneUnitOfWorkComeBackInAnother()
        UseNewDatabase("vellaLixTestXpoUsers")
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim admin As New vellaLix.Data.Role(uow) With {.Role = "Admin"}
        uow.CommitChanges()
        Dim zoe As New vellaLix.Data.Users(uow) With {.UserFirstName = "Zoe", .UserLastName = "Adams", .UserEnabled = True, .RoleID = admin.RoleID}
        Dim amy As New vellaLix.Data.Users(uow) With {.UserFirstName = "Amy", .UserLastName = "Brown", .UserEnabled = True, .RoleID = admin.RoleID}
        Dim old As New vellaLix.Data.Users(uow) With {.UserFirstName = "Bob", .UserLastName = "Old", .UserEnabled = False, .RoleID = admin.RoleID}
        Dim desk As New vellaLix.Data.Role(uow) With {.Role = "Reception"}
        uow.CommitChanges()
        Dim cat As New vellaLix.Data.Users(uow) With {.UserFirstName = "Cat", .UserLastName = "Desk", .UserEnabled = True, .RoleID = desk.RoleID}
        uow.CommitChanges()

        Dim uow2 As New UnitOfWork(XpoDefault.DataLayer)
        Dim active As New XPCollection(Of vellaLix.Data.Users)(uow2, CriteriaOperator.Parse("UserEnabled = 1"),
                                                               New SortProperty("UserFirstLastName", DB.SortingDirection.Ascending))
        Assert.Equal({"Amy Brown", "Cat Desk", "Zoe Adams"}, active.Select(Function(u) u.UserFirstLastName).ToArray())
        Assert.Equal("Admin", uow2.GetObjectByKey(Of vellaLix.Data.Role)(active(2).RoleID).Role)
        Assert.NotEqual(zoe.UserID, amy.UserID)

        ' MyApplication.PractitionerList: enabled users of the listed roles, sorted after loading.
        Dim practitioners As New XPCollection(Of vellaLix.Data.Users)(uow2, CriteriaOperator.And(New InOperator("RoleID", New List(Of Integer) From {admin.RoleID}),
                                                                                                   New BinaryOperator("UserEnabled", 1, BinaryOperatorType.Equal)))
        Assert.Equal(2, practitioners.Count)
        Dim sort As New SortingCollection
        sort.Add(New SortProperty("UserFirstLastName", DB.SortingDirection.Descending))
        practitioners.Sorting = sort
        Assert.Equal({"Zoe Adams", "Amy Brown"}, practitioners.Select(Function(u) u.UserFirstLastName).ToArray())
    End Sub

End Class
