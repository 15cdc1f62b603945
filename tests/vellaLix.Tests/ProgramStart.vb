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

    ' Logs in on a new database whose practice has its rooms, its documents folder set, and the
    ' spelling dictionary and client details layout (as the designer lays it out) that an
    ' installation keeps in the user files.
    Public Function LogInAtRooms(dbName As String) As Integer
        ProgramStart.LogIn(dbName)
        Dim rooms As Locations
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            rooms = New Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            uow.CommitChanges()
            ' As an installed database has them: the tables of the persistent classes, the views over them.
            ViewData.MakeTablesAndViews(uow)
        End Using
        Global.My.MyApplication.MPS.RemoteDocumentPath = IO.Path.GetTempPath()
        Dim dict = IO.Path.Combine(Global.My.MyApplication.MPS.UserFiles, "Dict")
        IO.Directory.CreateDirectory(dict)
        IO.File.WriteAllLines(IO.Path.Combine(dict, "en_AU.dic"), {"1", "clinic"})
        Dim layouts = IO.Directory.CreateDirectory(IO.Path.Combine(Global.My.MyApplication.MPS.UserFiles, "Layout")).FullName
        Using view As New ClientView
            view.ClientLayout.SaveLayoutToXml(IO.Path.Combine(layouts, "ClientDetailsLayout" & Global.My.MyApplication.MPS.PracticeType & ".xml"))
        End Using
        Return rooms.LocationID
    End Function

    ' Shows MainForm as the start does: the splash is up, and the main form is My.MyApplication's
    ' (the default instance, OnCreateMainForm). Returns the messages it showed.
    Public Function ShowMainForm(ByRef main As MainForm) As List(Of String)
        Dim splash As New SplashScreen
        splash.Show()
        main = Global.My.MyProject.Forms.MainForm
        Dim shown = main
        Return Dialogs.Answer(Sub()
                                  shown.Show()
                                  System.Windows.Forms.Application.DoEvents()
                              End Sub)
    End Function

    ' As the program closes it when it shuts down (MyApplication.ShutdownApplication).
    Public Sub CloseMainForm(main As MainForm)
        main.RemoveCloseDownHandlers()
        main.Close()
        main.Dispose()
    End Sub

    ' The main window with nothing of its own open at start (no getting-started window, appointment
    ' book or client window), showing no message.
    Public Function ShowMainForm() As MainForm
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = False
        Global.My.MyApplication.MPS.ShowClientDetailsOnStartup = False
        Dim main As MainForm = Nothing
        Assert.Empty(ShowMainForm(main))
        Return main
    End Function

End Module
