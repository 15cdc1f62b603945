Imports System.IO
Imports CalteBex
Imports DevExpress.Xpo

''' <summary>
''' MPSettings.exe /newdatabase server database user password (the start command's first run):
''' writes the local database settings that CalteBex.Config reads, makes the database as the
''' program's /recreate does (Config.DropAndCreateLocalSQLDatabase), has MPNetworkDBUpdater.exe
''' beside it apply the schema script, and adds the first role and the first user ("Default User")
''' that the login form takes for a system nobody has registered on yet, the practice's first
''' location (MainForm needs one), and the tables and views of an installed database. Returns the
''' exit code.
''' </summary>
Module NewDatabase

    Function Make(server As String, database As String, user As String, password As String) As Integer
        ' Config.SetRegistryValue expects the user base key to exist already.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Mid(Config.RegistryBase_User, Len("HKEY_CURRENT_USER\") + 1)).Close()
        Config.SetRegistryValue("localsqlserver", server)
        Config.SetRegistryValue("localdbname", database)
        Config.SetRegistryValue("AnaeslLDBUsername", user)
        Config.SetRegistryValue("AnaeslLDBPassword", Config.Encrypt(password, True))
        Config.DropAndCreateLocalSQLDatabase()

        Dim info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MPNetworkDBUpdater.exe"),
                                         Config.getUpdaterArguments(True, 0)) With {.UseShellExecute = False}
        Using updater = Process.Start(info)
            updater.WaitForExit()
            If updater.ExitCode <> 0 Then Return updater.ExitCode
        End Using

        Using uow As New UnitOfWork(XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly))
            Dim firstRole As New vellaLix.Data.Role(uow) With {.Role = "Administrator"}
            uow.CommitChanges()
            Dim firstUser As New vellaLix.Data.Users(uow) With {.UserFirstName = "Default", .UserLastName = "User", .UserEnabled = True, .RoleID = firstRole.RoleID}
            uow.CommitChanges()
            Dim firstLocation As New vellaLix.Data.Locations(uow) With {.Location = "Rooms", .LocationTypeCode = "R"}
            uow.CommitChanges()
            vellaLix.Data.ViewData.MakeTablesAndViews(uow)
        End Using
        Return 0
    End Function

End Module
