' One test runs ProgramStart.LogIn and then drives LoginForm's own controls with a wrong password.
' The other commits roles and users in a fresh database and runs LoadUserLists through reflection
' to check how it splits them into lists. Both read the results from the shared
' Global.My.MyApplication state.
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The program's start behind the licence check (ProgramStart).
Public Class StartTests

    <Fact>
    Public Sub LoginFormSignsInThePractitionerAndRefusesAWrongPassword()
        ProgramStart.LogIn("vellaLixTestLogin")
        Assert.Equal("Pat Lee", Global.My.MyApplication.CurrentUser.UserFirstLastName)

        Using f As New LoginForm
            f.Show()
            ' The same user is picked by ID, so only the password differs from the successful
            ' sign-in.
            f.cboUsers.EditValue = Global.My.MyApplication.CurrentUser.UserID
            f.txtPassword.Text = "wrong"
            ' Dialogs.Answer collects the messages shown during the click; exactly one is expected
            ' for the refusal.
            Dim said = Dialogs.Answer(Sub() f.btnOK.PerformClick())
            Assert.False(f.Authenticated)
            Assert.Single(said)
        End Using
    End Sub

    ' Users and Roles committed by one unit of work come back in the lists LoadUserLists builds.
    <Fact>
    Public Sub LoadUserListsBuildsActiveDisabledAndSortedPractitionerLists()
        TestDatabase.CreateDatabase("vellaLixTestUserLists")
        Assert.Equal(0, Global.My.MyApplication.SetXPODefaults())
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim admin As New Role(uow) With {.Role = "Admin", .IncludeInPractitionerList = True}
            Dim desk As New Role(uow) With {.Role = "Reception"}
            ' The users below take their RoleID from these roles, so the roles are committed first
            ' and have their keys.
            uow.CommitChanges()
            ' A leading "-" marks a user created disabled, and "Cat Desk" gets the Reception role
            ' while the others get Admin.
            For Each u In {"Zoe Adams", "Amy Brown", "-Bob Old", "Cat Desk"}
                Dim first_last = u.TrimStart("-"c).Split(" "c)
                Dim user As New Users(uow) With {.UserFirstName = first_last(0), .UserLastName = first_last(1), .UserEnabled = Not u.StartsWith("-"),
                                                 .RoleID = If(u = "Cat Desk", desk, admin).RoleID}
            Next
            uow.CommitChanges()
        End Using

        ProgramStart.RunStep("LoadUserLists")
        Dim names = Function(list As IEnumerable(Of Users)) list.Select(Function(u) u.UserFirstLastName).ToArray()
        ' The database has no other users, so the active list holds exactly the three enabled ones
        ' whatever their role; it is sorted here, so its order is not checked.
        Assert.Equal({"Amy Brown", "Cat Desk", "Zoe Adams"}, names(Global.My.MyApplication.ActiveUserList).OrderBy(Function(n) n))
        Assert.Equal({"Bob Old"}, names(Global.My.MyApplication.DisabledUserList))
        ' Compared unsorted: Amy Brown comes before Zoe Adams even though Zoe was created first.
        ' Cat Desk is left out by role, and Bob Old is left out by being disabled.
        Assert.Equal({"Amy Brown", "Zoe Adams"}, names(Global.My.MyApplication.PractitionerList))
    End Sub

End Class
