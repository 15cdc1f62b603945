' Each test recreates its own named database through TestDatabase.CreateDatabase, which also
' points the registry settings that Config reads at that database. The test then calls one
' CalteBex.Config member against it, checking results through a plain command where the call
' itself returns nothing useful. Because each test drops its database first, a copy left by an
' earlier run is replaced, not reused.
Imports CalteBex

' The local database as CalteBex.Config reaches it through the SQL Server stand-in.
Public Class SqlServerTests

    <Fact>
    Public Sub NewDatabaseAnswersWithItsVersion()
        TestDatabase.CreateDatabase("vellaLixTestVersion")
        Assert.True(Config.canConnectToLocalDatabase())
        ' The version comes from the dbinfo_ row the schema script writes; the updater test
        ' expects the same 6000 after an upgrade.
        Assert.Equal(6000, Config.getLocalDBVersion())
    End Sub

    <Fact>
    Public Sub NewDatabaseHasTheDefaultUserWithItsRole()
        TestDatabase.CreateDatabase("vellaLixTestFirstUser")
        TestDatabase.CreateFirstUser()
        Using aCommand = Config.getDBCommand()
            ' The inner join means a user without a matching Role row yields no row, so
            ' ExecuteScalar gives Nothing and the assertion fails.
            aCommand.CommandText = "select u.UserFirstName + ' ' + u.UserLastName from Users u inner join Role r on r.RoleID = u.RoleID where u.UserID = 1"
            aCommand.Connection.Open()
            Assert.Equal("Default User", CStr(aCommand.ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub OptionValueIsStoredAndAbsentOptionGivesTheDefault()
        TestDatabase.CreateDatabase("vellaLixTestOptions")
        Assert.Equal(0, Config.setDBOptionValue("PracticeName", "Harbour Clinic"))
        ' Setting the same key twice must replace the value, not add a second row, and both calls
        ' report 0.
        Assert.Equal(0, Config.setDBOptionValue("PracticeName", "Bay Clinic"))
        Assert.Equal("Bay Clinic", Config.getDBOptionValue("PracticeName"))
        ' An option with no row gives back the default passed as the second argument.
        Assert.Equal("none", Config.getDBOptionValue("NoSuchOption", "none"))
    End Sub

    <Fact>
    Public Sub AppointmentsDeletedTableIsCreated()
        TestDatabase.CreateDatabase("vellaLixTestApptDeleted")
        Config.CreateAppointmentsDeletedTable()
        Using aCommand = Config.getDBCommand()
            aCommand.CommandText = "select count(*) from AppointmentsDeleted_"
            aCommand.Connection.Open()
            ' A count of 0 shows the table exists and is empty; a missing table would throw
            ' instead.
            Assert.Equal(0, CInt(aCommand.ExecuteScalar()))
        End Using
    End Sub

    <Fact>
    Public Sub DropOnlyLeavesNoDatabaseToConnectTo()
        TestDatabase.CreateDatabase("vellaLixTestDrop")
        ' With True the database is dropped but not made again, so no connection can succeed
        ' afterwards.
        Config.DropAndCreateLocalSQLDatabase(True)
        Assert.False(Config.canConnectToLocalDatabase())
    End Sub

End Class
