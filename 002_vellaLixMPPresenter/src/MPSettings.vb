' MPSettings, part 1 of the presenters: the program's settings object (My.MyApplication.MPS, ISyncView.Settings,
' MYOBAPI.mpSettings). Each setting is read and written under one name: the per-computer and per-user ones
' as registry values under CalteBex.Config's bases (the user's value wins over the machine's), the
' practice-wide ones as rows of the database's options_ table; the folders are derived from UserFiles
' when no value is stored. The members are the settings the program's files read or write.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports CalteBex

<DesignerCategory("Code")>
Partial Public Class MPSettings
    Inherits Component

    ''' <summary>
    ''' Set only by the debugStartup constructor. The other two constructors leave it False, so
    ''' LoadSettings shows its failure message box only for instances built with that constructor.
    ''' Being ReadOnly, it cannot change after construction, so one instance either always reports
    ''' failures or never does.
    ''' </summary>
    Private ReadOnly _debugStartup As Boolean

    ''' <summary>
    ''' The parameterless constructor does not place the instance in any container, so whoever
    ''' creates it owns its disposal. Every setting property holds its type's default (Nothing,
    ''' False, 0, Color.Empty or Date.MinValue) until LoadSettings runs. A caller that reads a
    ''' property before loading gets those defaults, not the stored values.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Follows the usual Component pattern: registering with the container means the container
    ''' disposes this component when it is disposed itself. It calls only MyBase.New, so
    ''' _debugStartup stays False for instances made this way.
    ''' </summary>
    Public Sub New(ByVal container As IContainer)
        MyBase.New()
        ' The Nothing check lets designer-style callers pass no container. Without it, Add would
        ' be called on a null reference and construction would fail.
        If container IsNot Nothing Then container.Add(Me)
    End Sub

    ''' <summary>
    ''' debugStartup: LoadSettings shows the failing setting's name when reading fails (the /debug switch).
    ''' </summary>
    Public Sub New(ByVal debugStartup As Boolean)
        ' Unlike the container constructor, this one does not add the instance to any container,
        ' so its disposal is left to the caller.
        MyBase.New()
        _debugStartup = debugStartup
    End Sub

#Region "Settings"
    ''' <summary>
    ''' Every setting below is a plain auto-property. LoadSettings and SaveSettings work on the
    ''' underscore-prefixed backing fields that Visual Basic creates for them (_ABN, _UserFiles and
    ''' so on), so no property logic runs during a load or save. A new setting must be added here,
    ''' read in LoadSettings and written in SaveSettings under the same storage name, or it will not
    ''' survive a restart. ABN is a practice-wide option.
    ''' </summary>
    Public Property ABN As String
    Public Property AllowAppointmentChangeConfirmation As Boolean
    Public Property AllowClientSearchResultInTwoRows As Boolean
    Public Property AllowConflictingAppointments As Boolean
    Public Property AllowMultipleCurrentReferrals As Boolean
    Public Property AllowPostDatedAppointments As Boolean
    Public Property AppointmentDefaultDuration As Integer
    Public Property ApptCheckFreq As Integer
    Public Property ArgusActive As Boolean
    Public Property ArgusClientPassword As String
    Public Property ArgusClientUsername As String
    Public Property ArgusServerHostname As String
    Public Property ArgusServerPort As String
    Public Property BodyChartFolder As String
    Public Property CalendarTimespanDefault As Integer
    ''' <summary>
    ''' The load default is Color.Empty, which is distinct from every named or ARGB color, even
    ''' black or transparent. Its IsEmpty test therefore tells a never-stored color apart from one
    ''' the user picked.
    ''' </summary>
    Public Property CancelledAppointmentColor As Color
    Public Property CapricornHTTPPort As String
    Public Property CapricornServerAddress As String
    Public Property CheckForUpdatesOnStartup As Boolean
    Public Property ClientNameLastFirst As Boolean
    Public Property ClientNotesDateTimeInsertion As String
    Public Property ClientSearchPreference As Integer
    Public Property ComputerSyncs As Boolean
    ''' <summary>
    ''' Held as an Integer but stored in options_ as text. CountryCodeFromOption converts the text
    ''' when loading and CountryCodeToOption converts it back when saving. The text "au" is the
    ''' second argument of the option lookup.
    ''' </summary>
    Public Property CountryCode As Integer
    Public Property DailyDocSync As Boolean
    Public Property DailyDocSyncTime As String
    Public Property DatabaseBackupLocation As String
    Public Property DefaultBodyChart As String
    Public Property DefaultDateFormat As String
    Public Property DefaultFileSaveLocation As String
    Public Property DictionaryLocation As String
    Public Property DisableAllReplies As Boolean
    Public Property DisplayInvoiceWatermark As Boolean
    Public Property DisplayWorkHoursOnly As Boolean
    Public Property Domain As String
    Public Property DoNotPromptOnShutdown As Boolean
    Public Property EnableScannerLogging As Boolean
    Public Property FileUploadOnly As Boolean
    Public Property FTPPassword As String
    Public Property FTPSiteAddress As String
    Public Property FTPUsername As String
    ''' <summary>
    ''' A practice-wide option read as a Double, with 10.0 as the default given to ReadDoubleOption.
    ''' It uses its own reader, unlike TimeRulerScale, which is a Decimal read from the registry.
    ''' </summary>
    Public Property GSTRate As Double
    Public Property HealthLinkActive As Boolean
    Public Property HIServiceCertificateThumbprint As String
    Public Property HolidayFile As String
    Public Property HolidayLocation As String
    ''' <summary>
    ''' Stored under the registry name ciiicilocl as the text yes or no, not through the ReadBoolean
    ''' and ToStored pair that every other flag uses. Both LoadSettings and SaveSettings treat it
    ''' specially.
    ''' </summary>
    Public Property IncludeInactiveClientsInClientList As Boolean
    Public Property IncludeOtherInTopN As Boolean
    ''' <summary>
    ''' Stored under the name InstallDir, not under the property's own name. Both LoadSettings and
    ''' SaveSettings use InstallDir.
    ''' </summary>
    Public Property InstallLocation As String
    Public Property InvoiceFile As String
    Public Property InvoicesUseClientID As Boolean
    Public Property InvoiceTemplateLocation As String
    Public Property IsNetworkServer As Boolean
    Public Property LastBackupDateTime As String
    ''' <summary>
    ''' The local and network database names, users and servers are loaded through Config's own
    ''' getters rather than ReadString, so no default value is given here. SaveSettings writes back
    ''' only the names and servers.
    ''' </summary>
    Public Property LocalDBName As String
    Public Property LocalDBPassword As String
    Public Property LocalDBUsername As String
    ''' <summary>
    ''' Stored under LocalDocumentStorage. RemoteDocumentPath is likewise stored under
    ''' NetworkDocumentStorage, and both methods use those storage names.
    ''' </summary>
    Public Property LocalDocumentFolder As String
    Public Property LocalSQLServer As String
    Public Property LowGraphicsMode As Boolean
    Public Property MedicareCertificateThumbprint As String
    Public Property MessageMediaAppointmentBookCreditWarning As Boolean
    Public Property MessageMediaCheckReplies As Boolean
    Public Property MessageMediaCreditWarning As Boolean
    Public Property MessageMediaCreditWarningCredits As Integer
    Public Property MessageMediaUsername As String
    Public Property MyHealthRecordServiceCertificateThumbprint As String
    Public Property MYOBCloud As Boolean
    Public Property MYOBExportDateFormat As String
    Public Property MYOBFileID As String
    Public Property MYOBFileName As String
    Public Property MYOBPassword As String
    Public Property MYOBUri As String
    Public Property MYOBUsername As String
    Public Property NetworkDBName As String
    ''' <summary>
    ''' Every load sets this to an empty string instead of reading a value, and SaveSettings never
    ''' writes it. Whatever a caller assigns lasts only until the next LoadSettings.
    ''' </summary>
    Public Property NetworkDBPassword As String
    Public Property NetworkDBUsername As String
    Public Property NetworkSQLServer As String
    Public Property NotificationSound As String
    Public Property OutlookCalendarPath As String
    Public Property OutlookSyncDaysAfter As Integer
    Public Property OutlookSyncDaysBefore As Integer
    Public Property PaymentTemplate As String
    Public Property PKICertificateEmail As String
    Public Property PlayNotificationSound As Boolean
    Public Property PracticeHPIO As String
    Public Property PracticeLogoFile As String
    Public Property PracticeName As String
    Public Property PracticeType As Integer
    Public Property PreferredDocType As String
    Public Property PreferredExcelSaveType As String
    Public Property PsychDietCalculations As Boolean
    Public Property QuoteTemplate As String
    Public Property ReferralNetActive As Boolean
    Public Property ReferralNetCertificateThumbprint As String
    Public Property ReferralNetID As String
    Public Property ReferralNetOutgoingFolder As String
    Public Property ReferralNetPassword As String
    ''' <summary>
    ''' Read and written under the name NetworkDocumentStorage, the counterpart of
    ''' LocalDocumentFolder's LocalDocumentStorage.
    ''' </summary>
    Public Property RemoteDocumentPath As String
    Public Property RunStartupWizard As Boolean
    Public Property ScannerName As String
    Public Property SecureMessageNotifications As Boolean
    Public Property SecureMessagesIncomingFolder As String
    Public Property SendErrorReport As Boolean
    Public Property ShowAllDayAppointmentsInTimeCells As Boolean
    Public Property ShowAppointmentBookOnStartup As Boolean
    Public Property ShowApptNotesInApptBook As Boolean
    Public Property ShowAvailablePractitionersOnly As Boolean
    Public Property ShowBodyChart As Boolean
    Public Property ShowCalendarButtons As Boolean
    Public Property ShowCalendarNavigationTabs As Boolean
    Public Property ShowClientDetailsOnStartup As Boolean
    Public Property ShowClientImages As Boolean
    Public Property ShowClientPhonesInApptBook As Boolean
    Public Property ShowDeletedVoidedTransactions As Boolean
    Public Property ShowImagesInApptBook As Boolean
    Public Property ShowLegendInStatsCharts As Boolean
    Public Property ShowOutlookHolidaysInAppointmentBook As Boolean
    Public Property ShowOutstandingBalance As Boolean
    Public Property ShowReferralCount As Boolean
    Public Property ShowTopN As Integer
    Public Property Skin As String
    Public Property SMSAUPassword As String
    Public Property SMSAUUsername As String
    Public Property SMSBalanceThreshold As Integer
    Public Property SMSCentralPassword As String
    Public Property SMSCentralUsername As String
    Public Property SMSGlobalReplies As Integer
    Public Property SMSHeader As String
    Public Property SMSProvider As String
    Public Property SMTPPassword As String
    Public Property SMTPPort As Integer
    Public Property SMTPServer As String
    Public Property SMTPTimeout As Integer
    Public Property SMTPUsername As String
    Public Property SMTPUseSSL As Boolean
    Public Property StatementLocationID As Integer
    Public Property StatementTemplate As String
    Public Property StatusIDDefault As Integer
    Public Property SyncLog As String
    Public Property SyncP As String
    Public Property SyncTransport As String
    Public Property SyncU As String
    Public Property TemplateLocation As String
    Public Property ThirdPartyInvoiceFile As String
    ''' <summary>
    ''' The only Decimal setting. Its load default is 15, given as the Decimal literal 15D, and it
    ''' is saved through ToStored like the others.
    ''' </summary>
    Public Property TimeRulerScale As Decimal
    Public Property TimeRulerScaleShowMinutes As Boolean
    Public Property TyroMerchantID As String
    Public Property TyroSiteReference As String
    Public Property TyroTerminalID As String
    Public Property UseConsultTypeColours As Boolean
    Public Property UsePersonalClientLayout As Integer
    Public Property UserCurrentLocation As Integer
    Public Property UserEmailAddress As String
    ''' <summary>
    ''' The root folder for eight derived defaults: BodyChartFolder, DatabaseBackupLocation,
    ''' DefaultFileSaveLocation, DictionaryLocation, InvoiceTemplateLocation,
    ''' SecureMessagesIncomingFolder, SyncLog and TemplateLocation. It is stored as
    ''' UserFilesLocation, and when that is empty it becomes a vellaLix folder under My Documents.
    ''' </summary>
    Public Property UserFiles As String
    Public Property VelviTiaActive As Boolean
    Public Property VelviTiaCertificateThumbprint As String
    Public Property VelviTiaDropFolder As String
    Public Property VelviTiaNameSpaceID As String
    Public Property VelviTiaUniversalID As String
    Public Property VerboseLogging As Boolean
    Public Property WatermarkText As String
    Public Property WebServiceEndPoint As String
    ''' <summary>
    ''' Held as a full Date. When nothing is stored, LoadSettings builds both work-hour values from
    ''' Date.Today. The date part is then the day of loading, and the time is 18:00 for the end and
    ''' 08:00 for the start.
    ''' </summary>
    Public Property WorkHoursEnd As Date
    Public Property WorkHoursStart As Date
    Public Property WorkWeekIncSaturday As Boolean
    Public Property WorkWeekIncSunday As Boolean
#End Region

    ''' <summary>
    ''' Reads every setting from the registry and the options_ table. False when a value can't be read.
    ''' </summary>
    Public Function LoadSettings() As Boolean
        ' Before each read, current is set to the name of the property about to be read, so the
        ' Catch can say which setting failed. It holds the property name, not the storage key: a
        ' failure while reading InstallDir is reported as InstallLocation.
        Dim current As String = String.Empty
        ' One Try covers every read, so the first exception ends the whole load. Settings read
        ' before the failure keep their new values. The rest keep what they held before, which is
        ' the type defaults on a fresh instance. The method then returns False.
        Try
            current = "UserFiles"
            ' UserFiles has to be read first, because eight later folder settings fall back to
            ' paths built from it. If it were read after them on a fresh instance, it would still
            ' be Nothing, Path.Combine would throw ArgumentNullException, and LoadSettings would
            ' return False at the first derived folder.
            _UserFiles = ReadString("UserFilesLocation", "")
            ' Worked case: with no stored UserFilesLocation and My Documents at D:\Docs, UserFiles
            ' becomes D:\Docs\vellaLix. This is the value the later folder fallbacks combine with.
            If String.IsNullOrEmpty(_UserFiles) Then _UserFiles = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments),"vellaLix")
            current = "ABN"
            ' Practice-wide values take two steps. Config.getDBOptionValue fetches the option's
            ' raw text, called here with String.Empty as its second argument, and ReadStringOption
            ' then produces the setting, with "" as its default. PracticeHPIO and PracticeName are
            ' read the same way further down.
            _ABN = ReadStringOption(Config.getDBOptionValue("ABN", String.Empty), "")
            current = "AllowAppointmentChangeConfirmation"
            ' Per-machine and per-user flags are read with ReadBoolean, with an explicit default
            ' as the second argument. Most flags take False. A few take True, such as
            ' AllowPostDatedAppointments, ClientNameLastFirst, RunStartupWizard and
            ' ShowOutstandingBalance.
            _AllowAppointmentChangeConfirmation = ReadBoolean("AllowAppointmentChangeConfirmation", False)
            current = "AllowClientSearchResultInTwoRows"
            _AllowClientSearchResultInTwoRows = ReadBoolean("AllowClientSearchResultInTwoRows", False)
            current = "AllowConflictingAppointments"
            _AllowConflictingAppointments = ReadBoolean("AllowConflictingAppointments", False)
            current = "AllowMultipleCurrentReferrals"
            ' The only flag read from options_ rather than from the registry. It goes through
            ' ReadBooleanOption, and SaveSettings writes it back with setDBOptionValue, not
            ' SetRegistryValue.
            _AllowMultipleCurrentReferrals = ReadBooleanOption(Config.getDBOptionValue("AllowMultipleCurrentReferrals", String.Empty), False)
            current = "AllowPostDatedAppointments"
            _AllowPostDatedAppointments = ReadBoolean("AllowPostDatedAppointments", True)
            current = "AppointmentDefaultDuration"
            ' Integer settings go through ReadInteger with their own defaults: 30 here, 5 for
            ' ApptCheckFreq, 50 for MessageMediaCreditWarningCredits and 25 for SMTPPort.
            _AppointmentDefaultDuration = ReadInteger("AppointmentDefaultDuration", 30)
            current = "ApptCheckFreq"
            _ApptCheckFreq = ReadInteger("ApptCheckFreq", 5)
            current = "ArgusActive"
            _ArgusActive = ReadBoolean("ArgusActive", False)
            current = "ArgusClientPassword"
            _ArgusClientPassword = ReadString("ArgusClientPassword", "")
            current = "ArgusClientUsername"
            _ArgusClientUsername = ReadString("ArgusClientUsername", "")
            current = "ArgusServerHostname"
            _ArgusServerHostname = ReadString("ArgusServerHostname", "localhost")
            current = "ArgusServerPort"
            _ArgusServerPort = ReadString("ArgusServerPort", "8080")
            current = "BodyChartFolder"
            _BodyChartFolder = ReadString("BodyChartFolder", "")
            ' Worked case: with no stored BodyChartFolder and UserFiles at D:\Docs\vellaLix, the
            ' folder becomes D:\Docs\vellaLix\BodyCharts. SaveSettings later stores that derived
            ' path explicitly, so after one save, changing UserFiles no longer moves this folder.
            If String.IsNullOrEmpty(_BodyChartFolder) Then _BodyChartFolder = Path.Combine(UserFiles,"BodyCharts")
            current = "CalendarTimespanDefault"
            _CalendarTimespanDefault = ReadInteger("CalendarTimespanDefault", 0)
            current = "CancelledAppointmentColor"
            ' ReadColor takes Color.Empty as the default, so a machine with nothing stored keeps
            ' the empty color rather than any visible one.
            _CancelledAppointmentColor = ReadColor("CancelledAppointmentColor", Color.Empty)
            current = "CapricornHTTPPort"
            _CapricornHTTPPort = ReadString("CapricornHTTPPort", "8080")
            current = "CapricornServerAddress"
            _CapricornServerAddress = ReadString("CapricornServerAddress", "localhost")
            current = "CheckForUpdatesOnStartup"
            _CheckForUpdatesOnStartup = ReadBoolean("CheckForUpdatesOnStartup", False)
            current = "ClientNameLastFirst"
            _ClientNameLastFirst = ReadBoolean("ClientNameLastFirst", True)
            current = "ClientNotesDateTimeInsertion"
            _ClientNotesDateTimeInsertion = ReadString("ClientNotesDateTimeInsertion", "")
            current = "ClientSearchPreference"
            _ClientSearchPreference = ReadInteger("ClientSearchPreference", 0)
            current = "ComputerSyncs"
            ' The storage name is lowercase computersyncs, while current holds ComputerSyncs.
            ' SaveSettings writes under the same lowercase name, so the two methods stay paired.
            _ComputerSyncs = ReadBoolean("computersyncs", False)
            current = "CountryCode"
            ' Unlike the other options, this one passes "au" instead of String.Empty as
            ' getDBOptionValue's second argument. CountryCodeFromOption then maps the returned
            ' text to the Integer held in the property.
            _CountryCode = CountryCodeFromOption(Config.getDBOptionValue("CountryCode", "au"))
            current = "DailyDocSync"
            _DailyDocSync = ReadBoolean("DailyDocSync", False)
            current = "DailyDocSyncTime"
            _DailyDocSyncTime = ReadString("DailyDocSyncTime", "")
            current = "DatabaseBackupLocation"
            _DatabaseBackupLocation = ReadString("DatabaseBackupLocation", "")
            ' With the example UserFiles above, an empty stored value gives
            ' D:\Docs\vellaLix\Backup.
            If String.IsNullOrEmpty(_DatabaseBackupLocation) Then _DatabaseBackupLocation = Path.Combine(UserFiles,"Backup")
            current = "DefaultBodyChart"
            _DefaultBodyChart = ReadString("DefaultBodyChart", "")
            current = "DefaultDateFormat"
            _DefaultDateFormat = ReadString("DefaultDateFormat", "dd/MM/yyyy")
            current = "DefaultFileSaveLocation"
            _DefaultFileSaveLocation = ReadString("DefaultFileSaveLocation", "")
            ' This falls back to UserFiles itself, not a subfolder. SyncLog and TemplateLocation
            ' do the same further down.
            If String.IsNullOrEmpty(_DefaultFileSaveLocation) Then _DefaultFileSaveLocation = UserFiles
            current = "DictionaryLocation"
            _DictionaryLocation = ReadString("DictionaryLocation", "")
            ' With the example UserFiles, an empty stored value gives D:\Docs\vellaLix\Dict.
            If String.IsNullOrEmpty(_DictionaryLocation) Then _DictionaryLocation = Path.Combine(UserFiles,"Dict")
            current = "DisableAllReplies"
            _DisableAllReplies = ReadBoolean("DisableAllReplies", False)
            current = "DisplayInvoiceWatermark"
            _DisplayInvoiceWatermark = ReadBoolean("DisplayInvoiceWatermark", False)
            current = "DisplayWorkHoursOnly"
            _DisplayWorkHoursOnly = ReadBoolean("DisplayWorkHoursOnly", False)
            current = "Domain"
            _Domain = ReadString("Domain", "")
            current = "DoNotPromptOnShutdown"
            _DoNotPromptOnShutdown = ReadBoolean("DoNotPromptOnShutdown", False)
            current = "EnableScannerLogging"
            _EnableScannerLogging = ReadBoolean("EnableScannerLogging", False)
            current = "FileUploadOnly"
            _FileUploadOnly = ReadBoolean("FileUploadOnly", False)
            current = "FTPPassword"
            _FTPPassword = ReadString("FTPPassword", "")
            current = "FTPSiteAddress"
            _FTPSiteAddress = ReadString("FTPSiteAddress", "")
            current = "FTPUsername"
            _FTPUsername = ReadString("FTPUsername", "")
            current = "GSTRate"
            ' Read from options_ as a Double, with 10.0R as the default given to ReadDoubleOption.
            ' SaveSettings writes it back to options_ with the same name.
            _GSTRate = ReadDoubleOption(Config.getDBOptionValue("GSTRate", String.Empty), 10.0R)
            current = "HealthLinkActive"
            _HealthLinkActive = ReadBoolean("HealthLinkActive", False)
            current = "HIServiceCertificateThumbprint"
            _HIServiceCertificateThumbprint = ReadString("HIServiceCertificateThumbprint", "")
            current = "HolidayFile"
            _HolidayFile = ReadString("HolidayFile", "")
            current = "HolidayLocation"
            _HolidayLocation = ReadString("HolidayLocation", "Australia")
            current = "IncludeInactiveClientsInClientList"
            ' This bypasses ReadBoolean. The raw registry text under ciiicilocl is lowercased and
            ' compared with "yes", so "Yes" and "YES" read as True, and anything else, including
            ' "true", reads as False. SaveSettings writes "yes" or "no" so that this comparison
            ' keeps working.
            _IncludeInactiveClientsInClientList = (Config.GetRegistryValue("ciiicilocl").ToLower() = "yes")
            current = "IncludeOtherInTopN"
            _IncludeOtherInTopN = ReadBoolean("IncludeOtherInTopN", False)
            current = "InstallLocation"
            ' Read from InstallDir, but current still holds InstallLocation, so a failure here is
            ' reported under the property name.
            _InstallLocation = ReadString("InstallDir", "")
            current = "InvoiceFile"
            _InvoiceFile = ReadString("InvoiceFile", "")
            current = "InvoicesUseClientID"
            _InvoicesUseClientID = ReadBoolean("InvoicesUseClientID", False)
            current = "InvoiceTemplateLocation"
            _InvoiceTemplateLocation = ReadString("InvoiceTemplateLocation", "")
            ' With the example UserFiles, an empty stored value gives D:\Docs\vellaLix\Invoices.
            If String.IsNullOrEmpty(_InvoiceTemplateLocation) Then _InvoiceTemplateLocation = Path.Combine(UserFiles,"Invoices")
            current = "IsNetworkServer"
            _IsNetworkServer = ReadBoolean("IsNetworkServer", False)
            current = "LastBackupDateTime"
            _LastBackupDateTime = ReadString("LastBackupDateTime", "")
            current = "LocalDBName"
            ' The four connection values come from Config's own getters, so no default is applied
            ' here. If a getter throws, the load stops and the failure is reported under the
            ' property name held in current.
            _LocalDBName = Config.getLocalDBName()
            current = "LocalDBPassword"
            _LocalDBPassword = Config.getLocalDBPassword()
            current = "LocalDBUsername"
            _LocalDBUsername = Config.getLocalDBUsername()
            current = "LocalDocumentFolder"
            ' Read from LocalDocumentStorage, a name that differs from the property's.
            _LocalDocumentFolder = ReadString("LocalDocumentStorage", "")
            current = "LocalSQLServer"
            _LocalSQLServer = Config.getLocalSQLServer()
            current = "LowGraphicsMode"
            _LowGraphicsMode = ReadBoolean("LowGraphicsMode", False)
            current = "MedicareCertificateThumbprint"
            ' The storage name spells ThumbPrint with a capital P, unlike the property.
            ' SaveSettings uses the same spelling.
            _MedicareCertificateThumbprint = ReadString("MedicareCertificateThumbPrint", "")
            current = "MessageMediaAppointmentBookCreditWarning"
            _MessageMediaAppointmentBookCreditWarning = ReadBoolean("MessageMediaAppointmentBookCreditWarning", False)
            current = "MessageMediaCheckReplies"
            _MessageMediaCheckReplies = ReadBoolean("MessageMediaCheckReplies", False)
            current = "MessageMediaCreditWarning"
            _MessageMediaCreditWarning = ReadBoolean("MessageMediaCreditWarning", False)
            current = "MessageMediaCreditWarningCredits"
            _MessageMediaCreditWarningCredits = ReadInteger("MessageMediaCreditWarningCredits", 50)
            current = "MessageMediaUsername"
            _MessageMediaUsername = ReadString("MessageMediaUsername", "")
            current = "MyHealthRecordServiceCertificateThumbprint"
            _MyHealthRecordServiceCertificateThumbprint = ReadString("MyHealthRecordServiceCertificateThumbprint", "")
            current = "MYOBCloud"
            _MYOBCloud = ReadBoolean("MYOBCloud", False)
            current = "MYOBExportDateFormat"
            _MYOBExportDateFormat = ReadString("MYOBExportDateFormat", "dd/MM/yyyy")
            current = "MYOBFileID"
            _MYOBFileID = ReadString("MYOBFileID", "")
            current = "MYOBFileName"
            _MYOBFileName = ReadString("MYOBFileName", "")
            current = "MYOBPassword"
            _MYOBPassword = ReadString("MYOBPassword", "")
            current = "MYOBUri"
            _MYOBUri = ReadString("MYOBUri", "")
            current = "MYOBUsername"
            _MYOBUsername = ReadString("MYOBUsername", "")
            current = "NetworkDBName"
            _NetworkDBName = Config.getNetworkDBName()
            current = "NetworkDBPassword"
            ' No value is read here: every load sets the network password to an empty string, and
            ' it is never written back.
            _NetworkDBPassword = ""
            current = "NetworkDBUsername"
            _NetworkDBUsername = Config.getNetworkDBUsername()
            current = "NetworkSQLServer"
            _NetworkSQLServer = Config.getNetworkSQLServer()
            current = "NotificationSound"
            _NotificationSound = ReadString("NotificationSound", "")
            current = "OutlookCalendarPath"
            _OutlookCalendarPath = ReadString("OutlookCalendarPath", "")
            current = "OutlookSyncDaysAfter"
            _OutlookSyncDaysAfter = ReadInteger("OutlookSyncDaysAfter", 30)
            current = "OutlookSyncDaysBefore"
            _OutlookSyncDaysBefore = ReadInteger("OutlookSyncDaysBefore", 7)
            current = "PaymentTemplate"
            _PaymentTemplate = ReadString("PaymentTemplate", "")
            current = "PKICertificateEmail"
            _PKICertificateEmail = ReadString("PKICertificateEmail", "")
            current = "PlayNotificationSound"
            _PlayNotificationSound = ReadBoolean("PlayNotificationSound", False)
            current = "PracticeHPIO"
            ' Read from options_ in the same two steps as ABN. PracticeType below is turned into
            ' an Integer by ReadIntegerOption, with 0 as its default.
            _PracticeHPIO = ReadStringOption(Config.getDBOptionValue("PracticeHPIO", String.Empty), "")
            current = "PracticeLogoFile"
            _PracticeLogoFile = ReadString("PracticeLogoFile", "")
            current = "PracticeName"
            ' Read from options_ like the other practice values, but SaveSettings does not write
            ' it back.
            _PracticeName = ReadStringOption(Config.getDBOptionValue("PracticeName", String.Empty), "")
            current = "PracticeType"
            _PracticeType = ReadIntegerOption(Config.getDBOptionValue("PracticeType", String.Empty), 0)
            current = "PreferredDocType"
            ' The document and spreadsheet type defaults are given as the plain strings docx and
            ' xlsx.
            _PreferredDocType = ReadString("PreferredDocType", "docx")
            current = "PreferredExcelSaveType"
            _PreferredExcelSaveType = ReadString("PreferredExcelSaveType", "xlsx")
            current = "PsychDietCalculations"
            _PsychDietCalculations = ReadBoolean("PsychDietCalculations", False)
            current = "QuoteTemplate"
            _QuoteTemplate = ReadString("QuoteTemplate", "")
            current = "ReferralNetActive"
            _ReferralNetActive = ReadBoolean("ReferralNetActive", False)
            current = "ReferralNetCertificateThumbprint"
            _ReferralNetCertificateThumbprint = ReadString("ReferralNetCertificateThumbprint", "")
            current = "ReferralNetID"
            _ReferralNetID = ReadString("ReferralNetID", "")
            current = "ReferralNetOutgoingFolder"
            _ReferralNetOutgoingFolder = ReadString("ReferralNetOutgoingFolder", "")
            current = "ReferralNetPassword"
            _ReferralNetPassword = ReadString("ReferralNetPassword", "")
            current = "RemoteDocumentPath"
            ' RemoteDocumentPath is read from NetworkDocumentStorage, matching the name
            ' SaveSettings writes.
            _RemoteDocumentPath = ReadString("NetworkDocumentStorage", "")
            current = "RunStartupWizard"
            _RunStartupWizard = ReadBoolean("RunStartupWizard", True)
            current = "ScannerName"
            _ScannerName = ReadString("ScannerName", "")
            current = "SecureMessageNotifications"
            _SecureMessageNotifications = ReadBoolean("SecureMessageNotifications", False)
            current = "SecureMessagesIncomingFolder"
            _SecureMessagesIncomingFolder = ReadString("SecureMessagesIncomingFolder", "")
            ' With the example UserFiles, an empty stored value gives D:\Docs\vellaLix\HL7.
            If String.IsNullOrEmpty(_SecureMessagesIncomingFolder) Then _SecureMessagesIncomingFolder = Path.Combine(UserFiles,"HL7")
            current = "SendErrorReport"
            _SendErrorReport = ReadBoolean("SendErrorReport", False)
            current = "ShowAllDayAppointmentsInTimeCells"
            _ShowAllDayAppointmentsInTimeCells = ReadBoolean("ShowAllDayAppointmentsInTimeCells", False)
            current = "ShowAppointmentBookOnStartup"
            _ShowAppointmentBookOnStartup = ReadBoolean("ShowAppointmentBookOnStartup", True)
            current = "ShowApptNotesInApptBook"
            _ShowApptNotesInApptBook = ReadBoolean("ShowApptNotesInApptBook", False)
            current = "ShowAvailablePractitionersOnly"
            _ShowAvailablePractitionersOnly = ReadBoolean("ShowAvailablePractitionersOnly", False)
            current = "ShowBodyChart"
            _ShowBodyChart = ReadBoolean("ShowBodyChart", False)
            current = "ShowCalendarButtons"
            _ShowCalendarButtons = ReadBoolean("ShowCalendarButtons", True)
            current = "ShowCalendarNavigationTabs"
            _ShowCalendarNavigationTabs = ReadBoolean("ShowCalendarNavigationTabs", True)
            current = "ShowClientDetailsOnStartup"
            _ShowClientDetailsOnStartup = ReadBoolean("ShowClientDetailsOnStartup", False)
            current = "ShowClientImages"
            _ShowClientImages = ReadBoolean("ShowClientImages", False)
            current = "ShowClientPhonesInApptBook"
            _ShowClientPhonesInApptBook = ReadBoolean("ShowClientPhonesInApptBook", False)
            current = "ShowDeletedVoidedTransactions"
            _ShowDeletedVoidedTransactions = ReadBoolean("ShowDeletedVoidedTransactions", False)
            current = "ShowImagesInApptBook"
            _ShowImagesInApptBook = ReadBoolean("ShowImagesInApptBook", False)
            current = "ShowLegendInStatsCharts"
            _ShowLegendInStatsCharts = ReadBoolean("ShowLegendInStatsCharts", True)
            current = "ShowOutlookHolidaysInAppointmentBook"
            _ShowOutlookHolidaysInAppointmentBook = ReadBoolean("ShowOutlookHolidaysInAppointmentBook", False)
            current = "ShowOutstandingBalance"
            _ShowOutstandingBalance = ReadBoolean("ShowOutstandingBalance", True)
            current = "ShowReferralCount"
            _ShowReferralCount = ReadBoolean("ShowReferralCount", False)
            current = "ShowTopN"
            _ShowTopN = ReadInteger("ShowTopN", 10)
            current = "Skin"
            _Skin = ReadString("Skin", "")
            current = "SMSAUPassword"
            _SMSAUPassword = ReadString("SMSAUPassword", "")
            current = "SMSAUUsername"
            _SMSAUUsername = ReadString("SMSAUUsername", "")
            current = "SMSBalanceThreshold"
            _SMSBalanceThreshold = ReadInteger("SMSBalanceThreshold", 50)
            current = "SMSCentralPassword"
            _SMSCentralPassword = ReadString("SMSCentralPassword", "")
            current = "SMSCentralUsername"
            _SMSCentralUsername = ReadString("SMSCentralUsername", "")
            current = "SMSGlobalReplies"
            _SMSGlobalReplies = ReadInteger("SMSGlobalReplies", 0)
            current = "SMSHeader"
            _SMSHeader = ReadString("SMSHeader", "")
            current = "SMSProvider"
            ' The provider defaults to the text SMSCentral when nothing is stored. The SMS
            ' credentials read around it default to empty strings.
            _SMSProvider = ReadString("SMSProvider", "SMSCentral")
            current = "SMTPPassword"
            _SMTPPassword = ReadString("SMTPPassword", "")
            current = "SMTPPort"
            _SMTPPort = ReadInteger("SMTPPort", 25)
            current = "SMTPServer"
            _SMTPServer = ReadString("SMTPServer", "")
            current = "SMTPTimeout"
            ' The default of 100000 is passed as is. No conversion is applied to it here.
            _SMTPTimeout = ReadInteger("SMTPTimeout", 100000)
            current = "SMTPUsername"
            _SMTPUsername = ReadString("SMTPUsername", "")
            current = "SMTPUseSSL"
            _SMTPUseSSL = ReadBoolean("SMTPUseSSL", False)
            current = "StatementLocationID"
            _StatementLocationID = ReadInteger("StatementLocationID", 0)
            current = "StatementTemplate"
            _StatementTemplate = ReadString("StatementTemplate", "")
            current = "StatusIDDefault"
            _StatusIDDefault = ReadInteger("StatusIDDefault", 0)
            current = "SyncLog"
            _SyncLog = ReadString("SyncLog", "")
            ' Like DefaultFileSaveLocation, the sync log falls back to UserFiles itself, not a
            ' subfolder.
            If String.IsNullOrEmpty(_SyncLog) Then _SyncLog = UserFiles
            current = "SyncP"
            _SyncP = ReadString("SyncP", "")
            current = "SyncTransport"
            ' The storage name is syncTransport with a lowercase s, and the default is LAN.
            ' SaveSettings writes under the same spelling.
            _SyncTransport = ReadString("syncTransport", "LAN")
            current = "SyncU"
            _SyncU = ReadString("SyncU", "")
            current = "TemplateLocation"
            _TemplateLocation = ReadString("TemplateLocation", "")
            ' The template folder also falls back to UserFiles itself, the last of the eight
            ' derived folders.
            If String.IsNullOrEmpty(_TemplateLocation) Then _TemplateLocation = UserFiles
            current = "ThirdPartyInvoiceFile"
            _ThirdPartyInvoiceFile = ReadString("ThirdPartyInvoiceFile", "")
            current = "TimeRulerScale"
            ' The Decimal literal 15D matches ReadDecimal's Decimal default, so no conversion from
            ' Double is involved.
            _TimeRulerScale = ReadDecimal("TimeRulerScale", 15D)
            current = "TimeRulerScaleShowMinutes"
            _TimeRulerScaleShowMinutes = ReadBoolean("TimeRulerScaleShowMinutes", True)
            current = "TyroMerchantID"
            _TyroMerchantID = ReadString("TyroMerchantID", "")
            current = "TyroSiteReference"
            _TyroSiteReference = ReadString("TyroSiteReference", "")
            current = "TyroTerminalID"
            _TyroTerminalID = ReadString("TyroTerminalID", "")
            current = "UseConsultTypeColours"
            _UseConsultTypeColours = ReadBoolean("UseConsultTypeColours", False)
            current = "UsePersonalClientLayout"
            ' Held as an Integer despite its name, with 1 as the default rather than a Boolean.
            _UsePersonalClientLayout = ReadInteger("UsePersonalClientLayout", 1)
            current = "UserCurrentLocation"
            _UserCurrentLocation = ReadInteger("UserCurrentLocation", 0)
            current = "UserEmailAddress"
            _UserEmailAddress = ReadString("UserEmailAddress", "")
            current = "VelviTiaActive"
            _VelviTiaActive = ReadBoolean("VelviTiaActive", False)
            current = "VelviTiaCertificateThumbprint"
            _VelviTiaCertificateThumbprint = ReadString("VelviTiaCertificateThumbprint", "")
            current = "VelviTiaDropFolder"
            _VelviTiaDropFolder = ReadString("VelviTiaDropFolder", "")
            current = "VelviTiaNameSpaceID"
            _VelviTiaNameSpaceID = ReadString("VelviTiaNameSpaceID", "")
            current = "VelviTiaUniversalID"
            _VelviTiaUniversalID = ReadString("VelviTiaUniversalID", "")
            current = "VerboseLogging"
            _VerboseLogging = ReadBoolean("VerboseLogging", False)
            current = "WatermarkText"
            _WatermarkText = ReadString("WatermarkText", "")
            current = "WebServiceEndPoint"
            _WebServiceEndPoint = ReadString("WebServiceEndPoint", "")
            current = "WorkHoursEnd"
            ' Both work-hour defaults are computed at load time from Date.Today. A load at any
            ' time on a given day yields that day at 18:00 for the end and 08:00 for the start. A
            ' stored value replaces the whole Date.
            _WorkHoursEnd = ReadDate("WorkHoursEnd", Date.Today.AddHours(18))
            current = "WorkHoursStart"
            _WorkHoursStart = ReadDate("WorkHoursStart", Date.Today.AddHours(8))
            current = "WorkWeekIncSaturday"
            _WorkWeekIncSaturday = ReadBoolean("WorkWeekIncSaturday", False)
            current = "WorkWeekIncSunday"
            _WorkWeekIncSunday = ReadBoolean("WorkWeekIncSunday", False)
            ' Reached only when every read succeeded, so a True result means each property holds a
            ' freshly loaded or fallback value.
            Return True
        Catch ex As Exception
            ' With _debugStartup set, a failure while reading SMTPPort shows "Cannot load setting
            ' SMTPPort: " followed by the exception message. Without it nothing is shown, and only
            ' the False result reports the failure to the caller.
            If _debugStartup Then MsgBox(String.Format("Cannot load setting {0}: {1}", current, ex.Message))
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Writes every setting back under the name LoadSettings reads it from. The database logins stay
    ''' as the installer wrote them (they are kept encrypted and are not settings of this program).
    ''' </summary>
    Public Sub SaveSettings()
        ' Writes in the same alphabetical order as LoadSettings, under the same storage names and
        ' to the same store: options_ for practice values and the registry for the rest. There is
        ' no Try, so an exception from any write leaves the earlier writes in place and skips the
        ' remaining ones.
        Config.setDBOptionValue("ABN", ToStored(_ABN))
        SetRegistryValue("AllowAppointmentChangeConfirmation", ToStored(_AllowAppointmentChangeConfirmation))
        SetRegistryValue("AllowClientSearchResultInTwoRows", ToStored(_AllowClientSearchResultInTwoRows))
        SetRegistryValue("AllowConflictingAppointments", ToStored(_AllowConflictingAppointments))
        ' Written to options_, matching the ReadBooleanOption read, so changing it affects the
        ' shared database value rather than this machine.
        Config.setDBOptionValue("AllowMultipleCurrentReferrals", ToStored(_AllowMultipleCurrentReferrals))
        SetRegistryValue("AllowPostDatedAppointments", ToStored(_AllowPostDatedAppointments))
        SetRegistryValue("AppointmentDefaultDuration", ToStored(_AppointmentDefaultDuration))
        SetRegistryValue("ApptCheckFreq", ToStored(_ApptCheckFreq))
        SetRegistryValue("ArgusActive", ToStored(_ArgusActive))
        SetRegistryValue("ArgusClientPassword", ToStored(_ArgusClientPassword))
        SetRegistryValue("ArgusClientUsername", ToStored(_ArgusClientUsername))
        SetRegistryValue("ArgusServerHostname", ToStored(_ArgusServerHostname))
        SetRegistryValue("ArgusServerPort", ToStored(_ArgusServerPort))
        ' LoadSettings has already replaced an empty value with a path under UserFiles, so this
        ' writes that derived path. The same happens for the other seven folder settings, which
        ' makes them explicit stored values from then on.
        SetRegistryValue("BodyChartFolder", ToStored(_BodyChartFolder))
        SetRegistryValue("CalendarTimespanDefault", ToStored(_CalendarTimespanDefault))
        SetRegistryValue("CancelledAppointmentColor", ToStored(_CancelledAppointmentColor))
        SetRegistryValue("CapricornHTTPPort", ToStored(_CapricornHTTPPort))
        SetRegistryValue("CapricornServerAddress", ToStored(_CapricornServerAddress))
        SetRegistryValue("CheckForUpdatesOnStartup", ToStored(_CheckForUpdatesOnStartup))
        SetRegistryValue("ClientNameLastFirst", ToStored(_ClientNameLastFirst))
        SetRegistryValue("ClientNotesDateTimeInsertion", ToStored(_ClientNotesDateTimeInsertion))
        SetRegistryValue("ClientSearchPreference", ToStored(_ClientSearchPreference))
        ' Written under lowercase computersyncs to match the read.
        SetRegistryValue("computersyncs", ToStored(_ComputerSyncs))
        ' CountryCodeToOption replaces ToStored here. It turns the Integer back into the option
        ' text that CountryCodeFromOption reads on the next load.
        Config.setDBOptionValue("CountryCode", CountryCodeToOption(_CountryCode))
        SetRegistryValue("DailyDocSync", ToStored(_DailyDocSync))
        SetRegistryValue("DailyDocSyncTime", ToStored(_DailyDocSyncTime))
        SetRegistryValue("DatabaseBackupLocation", ToStored(_DatabaseBackupLocation))
        SetRegistryValue("DefaultBodyChart", ToStored(_DefaultBodyChart))
        SetRegistryValue("DefaultDateFormat", ToStored(_DefaultDateFormat))
        SetRegistryValue("DefaultFileSaveLocation", ToStored(_DefaultFileSaveLocation))
        SetRegistryValue("DictionaryLocation", ToStored(_DictionaryLocation))
        SetRegistryValue("DisableAllReplies", ToStored(_DisableAllReplies))
        SetRegistryValue("DisplayInvoiceWatermark", ToStored(_DisplayInvoiceWatermark))
        SetRegistryValue("DisplayWorkHoursOnly", ToStored(_DisplayWorkHoursOnly))
        SetRegistryValue("Domain", ToStored(_Domain))
        SetRegistryValue("DoNotPromptOnShutdown", ToStored(_DoNotPromptOnShutdown))
        SetRegistryValue("EnableScannerLogging", ToStored(_EnableScannerLogging))
        SetRegistryValue("FileUploadOnly", ToStored(_FileUploadOnly))
        SetRegistryValue("FTPPassword", ToStored(_FTPPassword))
        SetRegistryValue("FTPSiteAddress", ToStored(_FTPSiteAddress))
        SetRegistryValue("FTPUsername", ToStored(_FTPUsername))
        ' Written back to options_, the same store it was read from.
        Config.setDBOptionValue("GSTRate", ToStored(_GSTRate))
        SetRegistryValue("HealthLinkActive", ToStored(_HealthLinkActive))
        SetRegistryValue("HIServiceCertificateThumbprint", ToStored(_HIServiceCertificateThumbprint))
        SetRegistryValue("HolidayFile", ToStored(_HolidayFile))
        SetRegistryValue("HolidayLocation", ToStored(_HolidayLocation))
        ' Written as the literal yes or no, which is what the read's lowercase comparison with
        ' "yes" expects.
        SetRegistryValue("ciiicilocl", If(_IncludeInactiveClientsInClientList, "yes", "no"))
        SetRegistryValue("IncludeOtherInTopN", ToStored(_IncludeOtherInTopN))
        ' InstallLocation goes back under InstallDir, the name it was read from.
        SetRegistryValue("InstallDir", ToStored(_InstallLocation))
        SetRegistryValue("InvoiceFile", ToStored(_InvoiceFile))
        SetRegistryValue("InvoicesUseClientID", ToStored(_InvoicesUseClientID))
        SetRegistryValue("InvoiceTemplateLocation", ToStored(_InvoiceTemplateLocation))
        SetRegistryValue("IsNetworkServer", ToStored(_IsNetworkServer))
        SetRegistryValue("LastBackupDateTime", ToStored(_LastBackupDateTime))
        ' The local and network database names and servers are written under lowercase names.
        ' Their usernames and passwords are not written at all.
        SetRegistryValue("localdbname", ToStored(_LocalDBName))
        SetRegistryValue("LocalDocumentStorage", ToStored(_LocalDocumentFolder))
        SetRegistryValue("localsqlserver", ToStored(_LocalSQLServer))
        SetRegistryValue("LowGraphicsMode", ToStored(_LowGraphicsMode))
        ' Keeps the ThumbPrint spelling used by the read.
        SetRegistryValue("MedicareCertificateThumbPrint", ToStored(_MedicareCertificateThumbprint))
        SetRegistryValue("MessageMediaAppointmentBookCreditWarning", ToStored(_MessageMediaAppointmentBookCreditWarning))
        SetRegistryValue("MessageMediaCheckReplies", ToStored(_MessageMediaCheckReplies))
        SetRegistryValue("MessageMediaCreditWarning", ToStored(_MessageMediaCreditWarning))
        SetRegistryValue("MessageMediaCreditWarningCredits", ToStored(_MessageMediaCreditWarningCredits))
        SetRegistryValue("MessageMediaUsername", ToStored(_MessageMediaUsername))
        SetRegistryValue("MyHealthRecordServiceCertificateThumbprint", ToStored(_MyHealthRecordServiceCertificateThumbprint))
        SetRegistryValue("MYOBCloud", ToStored(_MYOBCloud))
        SetRegistryValue("MYOBExportDateFormat", ToStored(_MYOBExportDateFormat))
        SetRegistryValue("MYOBFileID", ToStored(_MYOBFileID))
        SetRegistryValue("MYOBFileName", ToStored(_MYOBFileName))
        SetRegistryValue("MYOBPassword", ToStored(_MYOBPassword))
        SetRegistryValue("MYOBUri", ToStored(_MYOBUri))
        SetRegistryValue("MYOBUsername", ToStored(_MYOBUsername))
        ' The network name and server are written like their local counterparts. The network
        ' password, emptied on every load, is skipped.
        SetRegistryValue("networkdbname", ToStored(_NetworkDBName))
        SetRegistryValue("networksqlserver", ToStored(_NetworkSQLServer))
        SetRegistryValue("NotificationSound", ToStored(_NotificationSound))
        SetRegistryValue("OutlookCalendarPath", ToStored(_OutlookCalendarPath))
        SetRegistryValue("OutlookSyncDaysAfter", ToStored(_OutlookSyncDaysAfter))
        SetRegistryValue("OutlookSyncDaysBefore", ToStored(_OutlookSyncDaysBefore))
        SetRegistryValue("PaymentTemplate", ToStored(_PaymentTemplate))
        SetRegistryValue("PKICertificateEmail", ToStored(_PKICertificateEmail))
        SetRegistryValue("PlayNotificationSound", ToStored(_PlayNotificationSound))
        ' PracticeHPIO returns to options_ like ABN.
        Config.setDBOptionValue("PracticeHPIO", ToStored(_PracticeHPIO))
        SetRegistryValue("PracticeLogoFile", ToStored(_PracticeLogoFile))
        ' PracticeName is written by the Practice Information page itself (options_ PracticeName).
        Config.setDBOptionValue("PracticeType", ToStored(_PracticeType))
        SetRegistryValue("PreferredDocType", ToStored(_PreferredDocType))
        SetRegistryValue("PreferredExcelSaveType", ToStored(_PreferredExcelSaveType))
        SetRegistryValue("PsychDietCalculations", ToStored(_PsychDietCalculations))
        SetRegistryValue("QuoteTemplate", ToStored(_QuoteTemplate))
        SetRegistryValue("ReferralNetActive", ToStored(_ReferralNetActive))
        SetRegistryValue("ReferralNetCertificateThumbprint", ToStored(_ReferralNetCertificateThumbprint))
        SetRegistryValue("ReferralNetID", ToStored(_ReferralNetID))
        SetRegistryValue("ReferralNetOutgoingFolder", ToStored(_ReferralNetOutgoingFolder))
        SetRegistryValue("ReferralNetPassword", ToStored(_ReferralNetPassword))
        ' RemoteDocumentPath goes back under NetworkDocumentStorage.
        SetRegistryValue("NetworkDocumentStorage", ToStored(_RemoteDocumentPath))
        SetRegistryValue("RunStartupWizard", ToStored(_RunStartupWizard))
        SetRegistryValue("ScannerName", ToStored(_ScannerName))
        SetRegistryValue("SecureMessageNotifications", ToStored(_SecureMessageNotifications))
        SetRegistryValue("SecureMessagesIncomingFolder", ToStored(_SecureMessagesIncomingFolder))
        SetRegistryValue("SendErrorReport", ToStored(_SendErrorReport))
        SetRegistryValue("ShowAllDayAppointmentsInTimeCells", ToStored(_ShowAllDayAppointmentsInTimeCells))
        SetRegistryValue("ShowAppointmentBookOnStartup", ToStored(_ShowAppointmentBookOnStartup))
        SetRegistryValue("ShowApptNotesInApptBook", ToStored(_ShowApptNotesInApptBook))
        SetRegistryValue("ShowAvailablePractitionersOnly", ToStored(_ShowAvailablePractitionersOnly))
        SetRegistryValue("ShowBodyChart", ToStored(_ShowBodyChart))
        SetRegistryValue("ShowCalendarButtons", ToStored(_ShowCalendarButtons))
        SetRegistryValue("ShowCalendarNavigationTabs", ToStored(_ShowCalendarNavigationTabs))
        SetRegistryValue("ShowClientDetailsOnStartup", ToStored(_ShowClientDetailsOnStartup))
        SetRegistryValue("ShowClientImages", ToStored(_ShowClientImages))
        SetRegistryValue("ShowClientPhonesInApptBook", ToStored(_ShowClientPhonesInApptBook))
        SetRegistryValue("ShowDeletedVoidedTransactions", ToStored(_ShowDeletedVoidedTransactions))
        SetRegistryValue("ShowImagesInApptBook", ToStored(_ShowImagesInApptBook))
        SetRegistryValue("ShowLegendInStatsCharts", ToStored(_ShowLegendInStatsCharts))
        SetRegistryValue("ShowOutlookHolidaysInAppointmentBook", ToStored(_ShowOutlookHolidaysInAppointmentBook))
        SetRegistryValue("ShowOutstandingBalance", ToStored(_ShowOutstandingBalance))
        SetRegistryValue("ShowReferralCount", ToStored(_ShowReferralCount))
        SetRegistryValue("ShowTopN", ToStored(_ShowTopN))
        SetRegistryValue("Skin", ToStored(_Skin))
        SetRegistryValue("SMSAUPassword", ToStored(_SMSAUPassword))
        SetRegistryValue("SMSAUUsername", ToStored(_SMSAUUsername))
        SetRegistryValue("SMSBalanceThreshold", ToStored(_SMSBalanceThreshold))
        SetRegistryValue("SMSCentralPassword", ToStored(_SMSCentralPassword))
        SetRegistryValue("SMSCentralUsername", ToStored(_SMSCentralUsername))
        SetRegistryValue("SMSGlobalReplies", ToStored(_SMSGlobalReplies))
        SetRegistryValue("SMSHeader", ToStored(_SMSHeader))
        SetRegistryValue("SMSProvider", ToStored(_SMSProvider))
        SetRegistryValue("SMTPPassword", ToStored(_SMTPPassword))
        SetRegistryValue("SMTPPort", ToStored(_SMTPPort))
        SetRegistryValue("SMTPServer", ToStored(_SMTPServer))
        SetRegistryValue("SMTPTimeout", ToStored(_SMTPTimeout))
        SetRegistryValue("SMTPUsername", ToStored(_SMTPUsername))
        SetRegistryValue("SMTPUseSSL", ToStored(_SMTPUseSSL))
        SetRegistryValue("StatementLocationID", ToStored(_StatementLocationID))
        SetRegistryValue("StatementTemplate", ToStored(_StatementTemplate))
        SetRegistryValue("StatusIDDefault", ToStored(_StatusIDDefault))
        SetRegistryValue("SyncLog", ToStored(_SyncLog))
        SetRegistryValue("SyncP", ToStored(_SyncP))
        ' Keeps the lowercase syncTransport name used by the read.
        SetRegistryValue("syncTransport", ToStored(_SyncTransport))
        SetRegistryValue("SyncU", ToStored(_SyncU))
        SetRegistryValue("TemplateLocation", ToStored(_TemplateLocation))
        SetRegistryValue("ThirdPartyInvoiceFile", ToStored(_ThirdPartyInvoiceFile))
        SetRegistryValue("TimeRulerScale", ToStored(_TimeRulerScale))
        SetRegistryValue("TimeRulerScaleShowMinutes", ToStored(_TimeRulerScaleShowMinutes))
        SetRegistryValue("TyroMerchantID", ToStored(_TyroMerchantID))
        SetRegistryValue("TyroSiteReference", ToStored(_TyroSiteReference))
        SetRegistryValue("TyroTerminalID", ToStored(_TyroTerminalID))
        SetRegistryValue("UseConsultTypeColours", ToStored(_UseConsultTypeColours))
        SetRegistryValue("UsePersonalClientLayout", ToStored(_UsePersonalClientLayout))
        SetRegistryValue("UserCurrentLocation", ToStored(_UserCurrentLocation))
        SetRegistryValue("UserEmailAddress", ToStored(_UserEmailAddress))
        ' Saved under UserFilesLocation, the name LoadSettings reads first. After a save, even the
        ' My Documents fallback becomes a stored value.
        SetRegistryValue("UserFilesLocation", ToStored(_UserFiles))
        SetRegistryValue("VelviTiaActive", ToStored(_VelviTiaActive))
        SetRegistryValue("VelviTiaCertificateThumbprint", ToStored(_VelviTiaCertificateThumbprint))
        SetRegistryValue("VelviTiaDropFolder", ToStored(_VelviTiaDropFolder))
        SetRegistryValue("VelviTiaNameSpaceID", ToStored(_VelviTiaNameSpaceID))
        SetRegistryValue("VelviTiaUniversalID", ToStored(_VelviTiaUniversalID))
        SetRegistryValue("VerboseLogging", ToStored(_VerboseLogging))
        SetRegistryValue("WatermarkText", ToStored(_WatermarkText))
        SetRegistryValue("WebServiceEndPoint", ToStored(_WebServiceEndPoint))
        ' The work hours are written through ToStored as full Dates, including the date part that
        ' a default load took from Date.Today.
        SetRegistryValue("WorkHoursEnd", ToStored(_WorkHoursEnd))
        SetRegistryValue("WorkHoursStart", ToStored(_WorkHoursStart))
        SetRegistryValue("WorkWeekIncSaturday", ToStored(_WorkWeekIncSaturday))
        ' The last write. When SaveSettings returns without an exception, every setting except
        ' PracticeName and the database logins has been written.
        SetRegistryValue("WorkWeekIncSunday", ToStored(_WorkWeekIncSunday))
    End Sub

End Class
