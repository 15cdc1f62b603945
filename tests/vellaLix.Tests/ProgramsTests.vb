Imports System.IO

' The programs the code starts from its own folder (issue 11). Under the test host,
' Application.StartupPath is the host's folder, not this bin folder, so each test puts the
' program the build copied here beside the host for the length of the call.
Public Class ProgramsTests

    Friend Shared Function PlaceBesideProgram(name As String) As String
        Dim target = Path.Combine(System.Windows.Forms.Application.StartupPath, name)
        Directory.CreateDirectory(Path.GetDirectoryName(target))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), target, True)
        Return target
    End Function

    <Fact>
    Public Sub LicenceCheckRefusesWithTheCheckerBesideTheProgram()
        Dim placed = PlaceBesideProgram("MP_GetLic.exe")
        Try
            Assert.False(CalteBex.CalteBex.CheckLicense2())
        Finally
            File.Delete(placed)
        End Try
    End Sub

    ' Starts the updater from the build's output with the arguments given.
    Private Shared Function RunUpdater(arguments As String) As Integer
        Dim info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MPNetworkDBUpdater.exe"), arguments) With {
            .UseShellExecute = False, .WindowStyle = ProcessWindowStyle.Hidden}
        Using p = Process.Start(info)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

    Private Shared Sub Execute(sql As String)
        Using aCommand = CalteBex.Config.getDBCommand()
            aCommand.CommandText = sql
            aCommand.Connection.Open()
            aCommand.ExecuteNonQuery()
        End Using
    End Sub

    ' MyApplication's version check finds 5900 and starts MPNetworkDBUpdater.exe from its own folder
    ' (with the schema script beside it) behind the wait form, which is closed again.
    <Fact>
    Public Sub StartUpdatesAnOlderDatabaseToTheProgramsVersion()
        TestDatabase.CreateDatabase("vellaLixTestUpdater")
        Execute("update dbinfo_ set KeyValue = '5900' where KeyName = 'DBVER'")
        Execute("drop table options_")
        Assert.Equal(5900, CalteBex.Config.getLocalDBVersion())

        Dim placed = PlaceBesideProgram("MPNetworkDBUpdater.exe")
        Dim script = PlaceBesideProgram(Path.Combine("Database", "vellaLix.sql"))
        Try
            Assert.True(CBool(ProgramStart.RunStep("CheckIfDatabaseUpgradeRequiredAndProcess")))
        Finally
            File.Delete(placed)
            File.Delete(script)
        End Try

        Assert.Empty(System.Windows.Forms.Application.OpenForms.OfType(Of vellaLix.UI.NewWaitForm))
        Assert.Equal(6000, CalteBex.Config.getLocalDBVersion())
        Assert.Equal("6", CalteBex.Config.getDBOptionValue("Anaesthetist_Client_IDLength"))
    End Sub

    ' The start command's first run: MPSettings.exe /newdatabase writes the database settings, makes
    ' the database, has the updater apply the schema script and adds the first role and user.
    <Fact>
    Public Sub SettingsProgramMakesANewDatabaseWithTheFirstUser()
        Dim info As New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MPSettings.exe"),
            String.Format("/r vellaLixTestsNew /newdatabase {0} vellaLixTestNewDatabase {1} {1}", TestDatabase.LocalServer, TestDatabase.DBUser)) With {.UseShellExecute = False}
        Using p = Process.Start(info)
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using

        TestDatabase.UseDatabase("vellaLixTestNewDatabase")
        Assert.Equal(6000, CalteBex.Config.getLocalDBVersion())
        Using uow As New DevExpress.Xpo.UnitOfWork(DevExpress.Xpo.XpoDefault.GetDataLayer(CalteBex.Config.GetXPOConn, DevExpress.Xpo.DB.AutoCreateOption.SchemaOnly))
            Dim first = uow.GetObjectByKey(Of vellaLix.Data.Users)(1)
            Assert.Equal("Default User", first.UserFirstLastName)
            Assert.Equal("Administrator", uow.GetObjectByKey(Of vellaLix.Data.Role)(first.RoleID).Role)
            ' The location MainForm needs, and the views over the classes' tables.
            Assert.Equal(1, New DevExpress.Xpo.XPCollection(Of vellaLix.Data.Locations)(uow).Count)
            Assert.Equal(1, CInt(uow.ExecuteScalar("SELECT COUNT(*) FROM vwUsers")))
        End Using
    End Sub

    <Fact>
    Public Sub UpdaterFailsWhenTheDatabaseCannotBeReached()
        Assert.Equal(1, RunUpdater("/connstring=""Data Source=127.0.0.1,1;Initial Catalog=none;User ID=x;Password=y;Connect Timeout=2"" /dbversionmin=6000"))
    End Sub

End Class
