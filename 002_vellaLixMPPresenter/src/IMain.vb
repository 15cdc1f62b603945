' The presenter reads the user, practice, country, site and MPSettings, and sets the location list
' and ribbon. It coordinates synchronisation through read-write flags and next-run times, together
' with UpdateSyncUI, SyncCompleted and SetAppointmentsLastUpdated. Wait dialogs, notifiers, PDF
' loading, scheduler refresh and recent-list clean-up are also driven through this interface.
Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' The main window as MainPresenter (and the synchronisation that runs behind it) sees it.
''' </summary>
Public Interface IMain

    ReadOnly Property UserID() As Integer
    ReadOnly Property UserName() As String
    ReadOnly Property PracticeName() As String
    ReadOnly Property CountryCode() As Integer
    ReadOnly Property SiteReference() As String
    ReadOnly Property Settings() As MPSettings

    Property LocationList() As XPCollection(Of Locations)
    Property MainFormRibbonControl() As DevExpress.XtraBars.Ribbon.RibbonControl
    ''' <summary>
    ''' AlertFormShowing, CheckingNotes and SyncInProgress are read-write, so the presenter can both
    ''' set these flags and test them.
    ''' </summary>
    Property AlertFormShowing() As Boolean
    Property CheckingNotes() As Boolean
    Property SyncInProgress() As Boolean
    Property NextApptCheckStartTime() As Date
    Property NextFullSyncStartTime() As Date

    Sub LoadPersistentRepositoryLookups(ByVal LocationListAll As XPCollection(Of Locations), ByVal UserListAll As XPView, ByVal UserListActive As XPView,
                                        ByVal ConsultationPermissionsList As XPCollection(Of ConsultationPermission),
                                        ByVal HistoryPermissionsList As XPCollection(Of HistoryPermission),
                                        ByVal DocumentPermissionsList As XPCollection(Of DocumentPermission))
    Sub ShowNotifier(ByVal Note As Notes)
    Sub ShowNewWaitDialog(ByVal text As String)
    Sub HideNewWaitDialog()
    Sub LoadPDF(ByVal fileLocation As String, ByVal ClientGuid As Guid)
    ''' <summary>
    ''' Unlike the Guid parameters elsewhere, this takes the client GUID as a String, so callers
    ''' convert it with ToString first.
    ''' </summary>
    Sub RemoveFromMostRecentLists(ByVal clientGUID As String)
    Function GetInvoiceView() As Boolean
    Sub UpdateSchedular(ByVal Timespan As ApplicationEnums.CalendarTimespan, ByVal IsToday As Boolean)
    Sub UpdateSyncUI(ByVal SyncRequired As Boolean)
    Sub SyncCompleted()
    Sub SetAppointmentsLastUpdated()
    Sub UpdateStatusAndNotesPostSQLCheck()
    Function CanConnectToWebSyncDB() As Boolean
    ''' <summary>
    ''' The Google sync flag goes through a getter and setter method pair, not through a property
    ''' like SyncInProgress.
    ''' </summary>
    Function GetGoogleSyncInProgress() As Boolean
    Sub SetGoogleSyncInProgress(ByVal value As Boolean)

End Interface
