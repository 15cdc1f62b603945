' Runs presenters through small fake views, each against a new database. The facts cover the
' settings round trip, the login password check, the check before a title is deleted, backup and
' restore, and admin authorisation by permission. UseNewDatabase creates the database and points
' the default data layer at it. Units of work made without a data layer, and the presenters' own
' queries, then use that database. The fake views implement only what the presenters set or read,
' and keep values in plain members that the tests inspect.
Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.MPPresenter

' Part 1 of the presenters: settings, logon, the Practice Information options page and the check
' before a lookup row is deleted, run as the views call them against the SQL Server stand-in.
Public Class PresentersMainTests

    Private Shared Sub UseNewDatabase(dbName As String)
        TestDatabase.CreateDatabase(dbName)
        ' SchemaOnly lets XPO create missing tables and columns but not the database itself, which
        ' CreateDatabase has already made.
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly)
    End Sub

    <Fact>
    Public Sub SettingsSavedAreLoadedByANewSettingsObject()
        UseNewDatabase("vellaLixTestPresMainSettings")
        Dim saved As New MPSettings()
        ' LoadSettings must succeed on an empty database before any value is set.
        Assert.True(saved.LoadSettings())
        saved.SMTPServer = "localhost"
        saved.AppointmentDefaultDuration = 45
        saved.ShowAppointmentBookOnStartup = False
        saved.GSTRate = 15
        saved.SaveSettings()

        Dim loaded As New MPSettings()
        Assert.True(loaded.LoadSettings())
        Assert.Equal("localhost", loaded.SMTPServer)
        Assert.Equal(45, loaded.AppointmentDefaultDuration)
        Assert.False(loaded.ShowAppointmentBookOnStartup)
        Assert.Equal(15.0R, loaded.GSTRate)
        ' GSTRate is kept as a database option, so 15 is stored as the text "15".
        Assert.Equal("15", Config.getDBOptionValue("GSTRate"))
    End Sub

    ''' <summary>
    ''' Fake login view: AuthenticateMe just returns the Authenticated flag the presenter sets, and
    ''' ResetPassword only records the password it is given.
    ''' </summary>
    Private Class LoginView
        Implements ILogin
        Public Property UserList As XPCollection(Of Users) Implements ILogin.UserList
        Public Property UserSelected As Users Implements ILogin.UserSelected
        Public Property Password As String Implements ILogin.Password
        Public Property Authenticated As Boolean Implements ILogin.Authenticated
        Public ReadOnly Property SecurityKey As String Implements ILogin.SecurityKey
        Public Function AuthenticateMe(User As Users, Password As String) As Boolean Implements ILogin.AuthenticateMe
            Return Authenticated
        End Function
        Public Sub ResetPassword(_ResetType As ILogin.ResetType, User As Users, Optional _strPassword As String = "") Implements ILogin.ResetPassword
            Password = _strPassword
        End Sub
    End Class

    <Fact>
    Public Sub LoginAcceptsTheStoredPasswordOnly()
        UseNewDatabase("vellaLixTestPresMainLogin")
        ' With no argument, the UnitOfWork uses the default data layer set in UseNewDatabase.
        Using uow As New UnitOfWork
            ' Stored as PasswordUpdateForm.SetPassword stores it.
            Dim u As New Users(uow) With {.UserID = 7, .UserFirstName = "Kim", .UserLastName = "Roe", .UserEnabled = True,
                .UserPassword = Config.Encrypt("s3cret", True)}
            uow.CommitChanges()
        End Using
        Dim view As New LoginView()
        Dim presenter As New LoginPresenter(view)
        ' The presenter fills UserList when it is built, and the single stored user is listed.
        Assert.Equal(1, view.UserList.Count)
        Dim user = view.UserList(0)
        Assert.True(presenter.Authenticate(user, "s3cret"))
        Assert.True(view.Authenticated)
        ' Matching is case-sensitive, so "S3cret" is refused, as is an empty password. The view's
        ' Authenticated follows each result.
        Assert.False(presenter.Authenticate(user, "S3cret"))
        Assert.False(view.Authenticated)
        Assert.False(presenter.Authenticate(user, ""))
    End Sub

    <Fact>
    Public Sub TitleInUseByAClientCannotBeDeleted()
        UseNewDatabase("vellaLixTestPresMainTitles")
        Dim used, unused As Guid
        Using uow As New UnitOfWork
            Dim mr As New Titles(uow) With {.Title = "Mr"}
            Dim dr As New Titles(uow) With {.Title = "Dr"}
            ' Only the "Mr" title is referenced, through ClientTitleGUID.
            Dim c As New Client(uow) With {.FirstName = "Al", .LastName = "Fox", .ClientEntryTypeID = CEntryType.CurrentClient, .ClientTitleGUID = mr.TitleGUID}
            used = mr.TitleGUID
            unused = dr.TitleGUID
            uow.CommitChanges()
        End Using
        ' OKToDelete returns False for a key that a row still refers to, and True for one that
        ' nothing refers to.
        Dim ri As New MaintenanceReferentialIntegrity()
        Assert.False(ri.OKToDelete(ApplicationEnums.MaintenanceTables.Titles, used))
        Assert.True(ri.OKToDelete(ApplicationEnums.MaintenanceTables.Titles, unused))
    End Sub

    ''' <summary>
    ''' Fake backup page: only BackupLocation returns a value, and the other locations stay Nothing.
    ''' </summary>
    Private Class BackupPage
        Implements IOptions_DatabaseBackup
        Public Folder As String
        Public ReadOnly Property BackupLocation As String Implements IOptions_DatabaseBackup.BackupLocation
            Get
                Return Folder
            End Get
        End Property
        Public ReadOnly Property DocumentStorageLocal As String Implements IOptions_DatabaseBackup.DocumentStorageLocal
        Public ReadOnly Property DocumentStorageNetwork As String Implements IOptions_DatabaseBackup.DocumentStorageNetwork
        Public ReadOnly Property SettingsAndTemplatesLocation As String Implements IOptions_DatabaseBackup.SettingsAndTemplatesLocation
    End Class

    <Fact>
    Public Sub DatabaseBackupIsRestored()
        UseNewDatabase("vellaLixTestPresMainBackup")
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "vellaLixTestPresMainBackup")
        ' The folder is cleared first so that exactly one backup file is found below.
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        Dim presenter As New Options_DatabaseBackupPresenter(New BackupPage With {.Folder = folder})
        Config.setDBOptionValue("PracticeName", "Before")
        Assert.True(presenter.DatabaseBackup(folder, False))
        Dim backup = IO.Directory.GetFiles(folder, "mpdb_local_*.bak").Single()
        ' The option is changed after the backup, so the restore must bring back "Before".
        Config.setDBOptionValue("PracticeName", "After")

        Assert.True(presenter.RestoreFile(backup, "Databases", "Local"))
        Assert.Equal("Before", Config.getDBOptionValue("PracticeName"))
    End Sub

    ''' <summary>
    ''' Fake dialog that keeps the user list the presenter hands over.
    ''' </summary>
    Private Class AdminAuthoriseDialog
        Implements IOptions_AdminAuthorise
        Public Users As XPCollection(Of Users)
        Public WriteOnly Property UserList As XPCollection(Of Users) Implements IOptions_AdminAuthorise.UserList
            Set(value As XPCollection(Of Users))
                Users = value
            End Set
        End Property
    End Class

    <Fact>
    Public Sub AdminAuthorisationNeedsThePermissionAndThePassword()
        UseNewDatabase("vellaLixTestPresMainAuthorise")
        Using uow As New UnitOfWork
            Dim admin As New Role(uow) With {.Role = "Admin"}
            Dim staff As New Role(uow) With {.Role = "Staff"}
            Dim backup As New Permissions(uow) With {.ID = 5007, .PermissionName = "Backup"}
            ' Only the Admin role is granted permission 5007; Staff has no row for it.
            Dim rp As New RolePermissions(uow) With {.Role = admin, .Permissions = backup, .Permitted = True}
            ' The roles are committed before the users are made, so their RoleID values are set
            ' when the users take them.
            uow.CommitChanges()
            Dim a As New Users(uow) With {.UserID = 1, .UserFirstName = "Ann", .UserEnabled = True, .RoleID = admin.RoleID, .UserPassword = Config.Encrypt("pw", True)}
            Dim b As New Users(uow) With {.UserID = 2, .UserFirstName = "Bob", .UserEnabled = True, .RoleID = staff.RoleID, .UserPassword = Config.Encrypt("pw", True)}
            uow.CommitChanges()
        End Using
        Dim dialog As New AdminAuthoriseDialog()
        Dim presenter As New Options_AdminAuthorisePresenter(dialog, 5007)
        ' Only users whose role holds the requested permission are listed, so the staff user is
        ' left out.
        Assert.Equal(1, dialog.Users.Count)
        Assert.True(presenter.Authenticate(1, "pw"))
        Assert.False(presenter.Authenticate(1, "wrong"))
        ' Authentication needs both the permission and the right password, so user 2 is refused
        ' even with the correct password.
        Assert.False(presenter.Authenticate(2, "pw"))
    End Sub

End Class
