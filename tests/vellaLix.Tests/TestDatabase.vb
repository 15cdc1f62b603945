Imports System.IO
Imports System.Text.RegularExpressions
Imports CalteBex
Imports DevExpress.Xpo

' The tests share the registry and the database server, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Points the registry values that CalteBex.Config reads at the SQL Server stand-in on this machine
' (stubs/SqlServer/start.sh) and makes a test database from the schema script shipped with CalteBex,
' with the first user that a new system has.
Public Module TestDatabase

    ' 127.0.0.1 (port 1433) unless VELLALIX_SQLSERVER names another, e.g. "127.0.0.1,14330".
    Public ReadOnly LocalServer As String = If(Environment.GetEnvironmentVariable("VELLALIX_SQLSERVER"), "127.0.0.1")
    Public Const DBUser As String = "vellaLixTest"

    ' The settings of the program's local database, under the tests' registry bases (App.config).
    Public Sub UseDatabase(dbName As String)
        ' Config.SetRegistryValue expects the user base key to exist already.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Mid(Config.RegistryBase_User, Len("HKEY_CURRENT_USER\") + 1)).Close()
        Config.SetRegistryValue("localsqlserver", LocalServer)
        Config.SetRegistryValue("localdbname", dbName)
        Config.SetRegistryValue("AnaeslLDBUsername", DBUser)
        Config.SetRegistryValue("AnaeslLDBPassword", Config.Encrypt(DBUser, True))
    End Sub

    ' Drops the database if it is there, creates it as the program does and applies the script.
    Public Sub CreateDatabase(dbName As String)
        UseDatabase(dbName)
        Config.DropAndCreateLocalSQLDatabase()
        Dim scriptFile = Path.Combine(Path.GetDirectoryName(New Uri(GetType(Config).Assembly.CodeBase).LocalPath), "Database", "vellaLix.sql")
        Using aCommand = Config.getDBCommand()
            aCommand.Connection.Open()
            For Each batch In Regex.Split(File.ReadAllText(scriptFile), "^\s*GO\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                If batch.Trim() <> "" Then
                    aCommand.CommandText = batch
                    aCommand.ExecuteNonQuery()
                End If
            Next
        End Using
    End Sub

    ' The data layer as MyApplication.SetXPODefaults sets it, and the user that LoginForm takes for
    ' a system nobody has registered on yet (UserID 1, "Default User"), with a role.
    Public Sub CreateFirstUser()
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim firstRole As New vellaLix.Data.Role(uow) With {.Role = "Administrator"}
        uow.CommitChanges()
        Dim firstUser As New vellaLix.Data.Users(uow) With {.UserFirstName = "Default", .UserLastName = "User", .UserEnabled = True, .RoleID = firstRole.RoleID}
        uow.CommitChanges()
    End Sub

End Module
