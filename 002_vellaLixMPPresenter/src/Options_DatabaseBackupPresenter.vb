Imports System.IO
Imports System.IO.Compression
Imports CalteBex

''' <summary>
''' Backs up and restores the program's data in the backup folder: the database (BACKUP/RESTORE
''' DATABASE on the SQL server, files mpdb_local_… and mpdb_network_…), the document folders
''' (mpdocs_local_…/mpdocs_network_… zip files) and the settings and templates folder
''' (mpsettings_… zip files); the Backup page lists the files by these names.
''' </summary>
Public Class Options_DatabaseBackupPresenter

    Private Const STR_Local As String = "Local"
    Private Const STR_Network As String = "Network"
    Private Const STR_Databases As String = "Databases"
    Private Const STR_Documents As String = "Documents"
    Private Const STR_Settings As String = "Settings"

    Private _view As IOptions_DatabaseBackup

    ''' <summary>
    ''' For backups made without the Backup page (on closing, from the main window).
    ''' </summary>
    Public Sub New()
    End Sub

    Public Sub New(ByVal view As IOptions_DatabaseBackup)
        _view = view
    End Sub

    Private Shared Function Stamp() As String
        Return Now.ToString("yyyyMMdd_HHmmss")
    End Function

    Private Shared Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Backs up the local database, and the network database when this computer is its server,
    ''' into the folder. IsClosing tells that the program is closing; the backup is the same.
    ''' </summary>
    Public Function DatabaseBackup(ByVal BackupLocation As String, ByVal IsClosing As Boolean) As Boolean
        If String.IsNullOrEmpty(BackupLocation) Then Throw New ArgumentException("No backup folder is set.", NameOf(BackupLocation))
        Directory.CreateDirectory(BackupLocation)
        BackupDatabase(Config.getLocalDBName(), Path.Combine(BackupLocation, String.Format("mpdb_local_{0}.bak", Stamp())))
        If Config.getIsNetworkVersion() AndAlso
                String.Equals(Config.getNetworkSQLServer(), Config.getLocalSQLServer(), StringComparison.OrdinalIgnoreCase) AndAlso
                Not String.Equals(Config.getNetworkDBName(), Config.getLocalDBName(), StringComparison.OrdinalIgnoreCase) Then
            BackupDatabase(Config.getNetworkDBName(), Path.Combine(BackupLocation, String.Format("mpdb_network_{0}.bak", Stamp())))
        End If
        Return True
    End Function

    Private Shared Sub BackupDatabase(ByVal databaseName As String, ByVal backupFile As String)
        Using aCommand = Config.getAdminCommandForLocalSQLServer()
            aCommand.CommandText = String.Format("BACKUP DATABASE [{0}] TO DISK = N'{1}' WITH INIT", databaseName, SqlText(backupFile))
            aCommand.Connection.Open()
            Try
                aCommand.ExecuteNonQuery()
            Finally
                aCommand.Connection.Close()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Zips the document folder (DocumentType "local" or "network") into the backup folder.
    ''' </summary>
    Public Sub DocumentBackup(ByVal DocumentFolder As String, ByVal DocumentType As String)
        ZipFolder(DocumentFolder, String.Format("mpdocs_{0}_{1}.zip", DocumentType.ToLowerInvariant(), Stamp()))
    End Sub

    ''' <summary>
    ''' Zips the settings and templates folder into the backup folder.
    ''' </summary>
    Public Sub SettingsBackup(ByVal SettingsFolder As String)
        ZipFolder(SettingsFolder, String.Format("mpsettings_{0}.zip", Stamp()))
    End Sub

    Private Sub ZipFolder(ByVal folder As String, ByVal fileName As String)
        If Not Directory.Exists(folder) Then Throw New DirectoryNotFoundException(String.Format("The folder {0} does not exist.", folder))
        Dim location As String = BackupFolder()
        Directory.CreateDirectory(location)
        Dim zipPath As String = Path.Combine(location, fileName)
        Dim fullFolder As String = Path.GetFullPath(folder)
        Using archive As ZipArchive = ZipFile.Open(zipPath, ZipArchiveMode.Create)
            For Each file As String In Directory.GetFiles(fullFolder, "*", SearchOption.AllDirectories)
                ' The backup folder may lie inside the folder being backed up: its files are left out.
                If Path.GetFullPath(file).StartsWith(Path.GetFullPath(location), StringComparison.OrdinalIgnoreCase) Then Continue For
                archive.CreateEntryFromFile(file, file.Substring(fullFolder.Length).TrimStart(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar).Replace("\"c, "/"c))
            Next
        End Using
    End Sub

    Private Function BackupFolder() As String
        If _view IsNot Nothing AndAlso Not String.IsNullOrEmpty(_view.BackupLocation) Then Return _view.BackupLocation
        Dim settings As New MPSettings()
        settings.LoadSettings()
        Return settings.DatabaseBackupLocation
    End Function

    ''' <summary>
    ''' Restores a backup file listed on the Backup page: a database backup (RestoreTo "Local" or
    ''' "Network") replaces that database; a documents or settings zip is unpacked over its folder.
    ''' </summary>
    Public Function RestoreFile(ByVal BackupFile As String, ByVal BackupType As String, ByVal RestoreTo As String) As Boolean
        Select Case BackupType
            Case STR_Databases
                Dim databaseName As String = If(RestoreTo = STR_Network, Config.getNetworkDBName(), Config.getLocalDBName())
                Using aCommand = Config.getNetworkDBCommandForRestore()
                    aCommand.CommandText = String.Format("RESTORE DATABASE [{0}] FROM DISK = N'{1}' WITH REPLACE", databaseName, SqlText(BackupFile))
                    aCommand.Connection.Open()
                    Try
                        aCommand.ExecuteNonQuery()
                    Finally
                        aCommand.Connection.Close()
                    End Try
                End Using
                Return True
            Case STR_Documents
                Unzip(BackupFile, If(RestoreTo = STR_Network, _view.DocumentStorageNetwork, _view.DocumentStorageLocal))
                Return True
            Case STR_Settings
                Unzip(BackupFile, _view.SettingsAndTemplatesLocation)
                Return True
        End Select
        Return False
    End Function

    Private Shared Sub Unzip(ByVal zipPath As String, ByVal folder As String)
        Directory.CreateDirectory(folder)
        Using archive As ZipArchive = ZipFile.OpenRead(zipPath)
            For Each entry As ZipArchiveEntry In archive.Entries
                Dim target As String = Path.GetFullPath(Path.Combine(folder, entry.FullName))
                If Not target.StartsWith(Path.GetFullPath(folder), StringComparison.OrdinalIgnoreCase) Then Continue For
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                entry.ExtractToFile(target, True)
            Next
        End Using
    End Sub

End Class
