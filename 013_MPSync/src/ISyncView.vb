''' <summary>
''' The window that starts a sync and shows its progress (MainForm, SplashScreen). The sync
''' calls it from its own thread.
''' </summary>
Public Interface ISyncView
    Property NextApptCheckStartTime As DateTime
    Property NextFullSyncStartTime As DateTime
    ReadOnly Property Settings As vellaLix.MPPresenter.MPSettings
    Property SyncInProgress As Boolean
    ReadOnly Property IsOnline As Boolean
    Sub UpdateUI(message As String)
    Sub UpdateSyncUI(SyncRequired As Boolean)
    Sub SyncCompleted()
    Sub FileSyncCompleted(message As String, success As Boolean)
End Interface
