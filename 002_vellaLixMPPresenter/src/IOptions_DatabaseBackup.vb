''' <summary>
''' The Backup options page: where backups go and the folders that are backed up.
''' </summary>
Public Interface IOptions_DatabaseBackup

    ReadOnly Property BackupLocation() As String
    ReadOnly Property DocumentStorageLocal() As String
    ReadOnly Property DocumentStorageNetwork() As String
    ReadOnly Property SettingsAndTemplatesLocation() As String

End Interface
