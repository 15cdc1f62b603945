Imports System.Reflection
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The program's own start behind the licence check (My/MyApplication.vb, MyApplication_Startup
' after CheckLicense): settings, the database version check, SetXPODefaults, LoadUserLists, the
' login through LoginForm's own controls, and CheckInitialSchedule. Its private steps are called
' through reflection, as the program calls them.
Public Module ProgramStart

    Public Const Password As String = "clinic1"

    Private ReadOnly App As Type = GetType(MainForm).Assembly.GetType("My.MyApplication")
    Private _startup As Object

    Friend Function RunStep(name As String, ParamArray args() As Object) As Object
        If _startup Is Nothing Then _startup = Activator.CreateInstance(App, True)
        Return App.GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(_startup, args)
    End Function

    ' A new database with the first user ("Default User") and a practitioner who signs in with
    ' Password; their role may see every client.
    Public Sub CreateDatabaseWithPractitioner(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        TestDatabase.CreateFirstUser()
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim role = uow.GetObjectByKey(Of Role)(1)
            role.IncludeInPractitionerList = True
            Dim u As New Users(uow) With {.UserFirstName = "Pat", .UserLastName = "Lee", .UserEnabled = True, .RoleID = role.RoleID,
                                          .UserPassword = CalteBex.Config.Encrypt(Password, True)}
            Dim seeAll As New Permissions(uow) With {.ID = PermissionsManager.Permissions.CanSeeAllClients, .PermissionName = "CanSeeAllClients"}
            Dim granted As New RolePermissions(uow) With {.Role = role, .Permissions = seeAll, .Permitted = True}
            uow.CommitChanges()
        End Using
    End Sub

    ' Runs the start after the licence check on a new database and signs in "Pat Lee".
    Public Sub LogIn(dbName As String)
        CreateDatabaseWithPractitioner(dbName)
        Global.My.MyApplication.MPS = New MPPresenter.MPSettings(False)
        Assert.True(Global.My.MyApplication.MPS.LoadSettings())
        Assert.True(CBool(RunStep("CheckIfDatabaseUpgradeRequiredAndProcess")))
        Assert.Equal(0, Global.My.MyApplication.SetXPODefaults())
        RunStep("LoadUserLists")

        Using f As New LoginForm
            f.Show()
            f.cboUsers.EditValue = Global.My.MyApplication.ActiveUserList.Single(Function(u) u.UserFirstLastName = "Pat Lee").UserID
            f.txtPassword.Text = Password
            f.btnOK.PerformClick()
            Assert.True(f.Authenticated)
            Global.My.MyApplication.CurrentUser = f.UserSelected
        End Using
        PermissionsManager.CurrentUser = Global.My.MyApplication.CurrentUser
        Dim uow = DirectCast(App.GetProperty("Uow", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), UnitOfWork)
        Global.My.MyApplication.CurrentUserRole = uow.GetObjectByKey(Of Role)(Global.My.MyApplication.CurrentUser.RoleID)
        RunStep("CheckInitialSchedule")
    End Sub

End Module
