' Holds the state of a DevExpress ribbon form that acts as the view for three presenter
' interfaces: appointment book, appointment reminders and practitioner schedule. Context-menu
' items, grid columns and layout fields are declared WithEvents, so any Handles clauses attach to
' them when they are assigned. The remaining fields keep default layout streams, cached XPO
' collections, the selected appointment, and scratch values that carry appointment details between
' separate handler calls. Integer constants fix positions used for the reminder and status
' markers, so they must stay in step with whatever list those positions index.
#Region "Imports"

Imports System.Xml
Imports System.IO
Imports DevExpress.XtraEditors
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports MPGCal
Imports System.Security.Permissions
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraScheduler.Services.Implementation
Imports DevExpress.XtraTreeList
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.Utils.Menu
Imports System.Threading.Thread
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Docking
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports uSMS
Imports MPSync

#End Region

Namespace vellaLix.UI
Partial Public Class AppointmentBookView

    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements vellaLix.MPPresenter.IAppointmentBook, vellaLix.MPPresenter.IAppointmentsReminders, vellaLix.MPPresenter.IPractitionerSchedule

    ''' <summary>
    ''' DXMenuCheckItem entries carry a Checked state that can show a toggled flag, such as arrival
    ''' or invoice creation. DXMenuItem entries are plain commands.
    ''' </summary>
    Friend WithEvents mnuItmClientHasArrived As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmGotoClientDetails As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmShowAllClientAppointments As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmDailyApptList As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmClientManagementReport As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmEmailDailyApptList As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmFreeTime As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmUploadWebCal As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmCopyAppointment As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmOpenAppointment As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmSendClientSMS As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmSendClientEmail As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmPrintAppointmentLetter As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmCreateInvoice As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmCreateQuote As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmLinkQuote As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmClientTasks As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmCreate3rdPartyInvoice As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmSendClientSMSReminder As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmSendConfirmationSMS As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmSendClientEmailReminder As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmSendClientPhoneReminder As DevExpress.Utils.Menu.DXMenuCheckItem
    Friend WithEvents mnuItmRestoreOccurence As DevExpress.Utils.Menu.DXMenuItem
    Friend WithEvents mnuItmEditSeries As DevExpress.Utils.Menu.DXMenuItem
    ''' <summary>
    ''' The scheduler is typed as the presenter library's MPSchedulerControl rather than the stock
    ''' DevExpress control, so code using it depends on that subclass.
    ''' </summary>
    Friend WithEvents schAppointments As vellaLix.MPPresenter.MPSchedulerControl
    Friend WithEvents mnuExit As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Because this is a count rather than a Boolean, each suspend must be paired with a resume.
    ''' Otherwise the count never returns to zero.
    ''' </summary>
    Private suspendUpdateCount As Integer
    Friend WithEvents barchkPractitioner As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barchkDate As DevExpress.XtraBars.BarCheckItem
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These columns and layout fields belong to a card-style LayoutView whose fields cover online
    ''' booking data: status, times, location, practitioner, description, hash and process.
    ''' </summary>
    Friend WithEvents colDescription As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colOnlineBookingStatusID As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colHash As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents colProcess As DevExpress.XtraGrid.Columns.LayoutViewColumn
    Friend WithEvents lueOnlineBookingStatusID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents layoutViewField_colOnlineBookingStatusID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colOnlineBookingID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAppointmentGUID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAppointmentTime As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colAppointmentEndTime As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colLocationID As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colPractitionerID1 As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colDescription As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colHash As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents layoutViewField_colProcess As DevExpress.XtraGrid.Views.Layout.LayoutViewField
    Friend WithEvents LayoutViewCard1 As DevExpress.XtraGrid.Views.Layout.LayoutViewCard
    Friend WithEvents hideContainerRight As DevExpress.XtraBars.Docking.AutoHideContainer
    Friend WithEvents ddClientDisabled As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' The secure messages grid pairs file name and path columns with button-edit columns for
    ''' opening and archiving each row.
    ''' </summary>
    Friend WithEvents grdSecureMessages As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvSecureMessages As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colFileName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colOpenFile As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnOpenSecureMessage As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colFilePath As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArchive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents repobtnArchive As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

#Region "Declarations"

    Public Event ShowNotify As ShowNotifyEventHandler

    ''' <summary>
    ''' Each default layout is kept as a Stream. A stream that has been read once sits at its end,
    ''' so it must be rewound before it is restored again.
    ''' </summary>
    Private _defaultLayout As Stream

    Private _defaultClientTasksLayout As Stream

    Private _defaultMyTasksLayout As Stream

    Private _defaultSchedulerLayout As Stream

    Private _activeView As SchedulerViewType

    Private _exportCount As Integer

    ''' <summary>
    ''' XPCollection is XPO's lazily loaded collection. Rows are fetched from the session on first
    ''' access, not when the field is assigned.
    ''' </summary>
    Private _userList As XPCollection(Of Users)

    Private _apptDayPractitionerName As String

    Private _apptDayPrintPractitionerid As Integer

    Private _apptDayPrintSelectedDate As Date

    Private _createdRemotely As Boolean

    Private _initialAppointmentReferral As Referral

    ''' <summary>
    ''' Until these four new-appointment fields are assigned, they hold DateTime.MinValue and 0. A
    ''' maintainer must set all of them together so they stay consistent.
    ''' </summary>
    Private _newApptEnd As DateTime

    Private _newApptLocation As Integer

    Private _newApptPractitioner As Integer

    Private _newApptStart As DateTime

    Private presenterReminders As AppointmentRemindersPresenter

    Private presenterPractitionerSchedule As PractitionerSchedulePresenter


#End Region

#Region "Properties"



    ''' <summary>
    ''' Dim at class level declares Private fields. These three display switches start as False.
    ''' </summary>
    Dim _showApptNotesInApptBook As Boolean

    Dim _showClientPhonesInApptBook As Boolean

    Dim _showOutstandingBalance As Boolean

    ''' <summary>
    ''' The presenter is a Public field, not a property, so outside code can replace it at any time.
    ''' </summary>
    Public presenter As AppointmentBookPresenter

    Private openRecurrenceForm As Boolean

#End Region

#Region "Methods"

#End Region

    ''' <summary>
    ''' This holds a DevExpress scheduler Appointment. The field at the Labels region holds the
    ''' persistent Data.Appointments row; the two types are separate.
    ''' </summary>
    Private _aptSelected As Appointment

#Region "Recurrency"

#End Region

#Region "Constructors"






#End Region


    ''' <summary>
    ''' The scheduler state service is DevExpress's source for the scheduler's current interaction
    ''' state.
    ''' </summary>
    Private _statesvc As ISchedulerStateService


    Private _apptBookCount As Integer

#Region "Layout Save/Restore"

#End Region

#Region "Appointment BookView Property"

#End Region

#Region "Reminders"

#End Region



#Region "Appointment ToolTips"

#Region "Colums and Buttons"
    ''' <summary>
    ''' SMS, email, letter and phone each use an unsent and a sent position one apart: 0/1, 2/3, 4/5
    ''' and 7/8. For example, EmailSentIndex equals EmailIndex + 1 = 3. That rule breaks across
    ''' ClientHasArrived at 6, and the red-flag and balance markers jump to 17–19.
    ''' </summary>
    Private Const SMSIndex As Integer = 0

    Private Const SMSSentIndex As Integer = 1

    Private Const EmailIndex As Integer = 2

    Private Const EmailSentIndex As Integer = 3

    Private Const LetterIndex As Integer = 4

    Private Const LetterSentIndex As Integer = 5

    Private Const ClientHasArrived As Integer = 6

    Private Const PhoneIndex As Integer = 7

    Private Const PhoneSentIndex As Integer = 8

    Private Const RedFlagIndex As Integer = 17

    Private Const OutstandingBalanceIndex As Integer = 18

    Private Const OutstandingBalancePaidIndex As Integer = 19

#End Region

#End Region

#Region "Filter Date By Radio Button"

#End Region

#Region "sort waiting list by prac ID"


#End Region


#Region "BackGround Workers"

#Region "Delete"
    ''' <summary>
    ''' The change method is stored as free text, so any comparison against it depends on exact
    ''' spelling.
    ''' </summary>
    Private changeMethod As String

    ''' <summary>
    ''' The referral GUID and practitioner ID are copied into fields so they remain available after
    ''' the appointment being deleted is gone.
    ''' </summary>
    Private _deletingAppointmentReferralGuid As Guid

    Private _deletingAppointmentPractitionerId As Integer

#End Region

    ''' <summary>
    ''' The notification worker is held for the life of the form, not created per call.
    ''' </summary>
    Private _notificationBackgroundWorker As NotificationBackgroundWorker

    Private ReloadInProgress As Boolean

#End Region

#Region "Previous Implementation"

#End Region

#Region "Previous Ribbon Save To PDF"
#End Region

#Region "PrintApptDayForPrac"

#End Region


#Region "Export layout of Appointment Book to *.xml file"

#End Region

#Region "ReportControl PropertyChanged"


#End Region

#Region "APPOINTMENT NOTES"

#Region "Notes"

#End Region

#End Region

#Region "AddReplaceDelete"


#End Region

#Region "CreateTask"


#End Region

#Region "NewWaitingList"

#End Region

#Region "CreateNewAppointment"
    ''' <summary>
    ''' The persistent appointment collection and a single appointment GUID used while creating
    ''' appointments.
    ''' </summary>
    Private _appointments As XPCollection(Of Appointments)

    Private _appointmentGUID As Guid



#End Region

#Region "CreateBold"
#End Region

#Region "Labels"
    ''' <summary>
    ''' Cached client, name, practitioner view, location and status lists. An XPView returns
    ''' selected properties rather than full persistent objects.
    ''' </summary>
    Private _client As Data.Client

    Private _ClientFirstLastName As String

    Private _practitioners As XPView

    Private _SuspendNotesUpdate As Boolean

    Private _locationList As XPCollection(Of Data.Locations)

    Private _statusList As XPCollection(Of Data.AppointmentStatus)

    Private _appointment As Data.Appointments


#End Region

    ''' <summary>
    ''' There are two separate AppointmentBaseCollection fields, apptList and appts. They are
    ''' independent references and do not share contents unless assigned to.
    ''' </summary>
    Private apptList As AppointmentBaseCollection

#Region "Appointment Colors"


#End Region

#Region "SMS"

    ''' <summary>
    ''' These tmp fields carry a client GUID, date, location and practitioner between steps of the
    ''' SMS work. They are overwritten by each use and keep nothing between messages.
    ''' </summary>
    Private tmpClientGUIDToFind As Guid

    Private tmpAppointmentDate As DateTime

    Private tmpLocationID As Integer

    Private tmpPractitionerID As Integer

    ''' <summary>
    ''' SMS sending goes through the ISMSHelper interface, so any implementation of it can be
    ''' supplied.
    ''' </summary>
    Private _smsHelper As ISMSHelper

#End Region

#Region "Saving a copy of an Appointment"


#End Region

#Region "Waiting List"
    ''' <summary>
    ''' Waiting list entries and practitioner schedules are cached as separate XPO collections.
    ''' </summary>
    Private _waitingList As XPCollection(Of WaitingList)
#End Region

#Region "PractitionerSchedule"
    Private _scheduleList As XPCollection(Of Data.PractitionerSchedule)

#End Region

#Region "routines to create a default view of the appointments if none are displaying"

#Region "ShowAppointmentMatchingDate"

    ''' <summary>
    ''' A Boolean flag for the find-appointment path. It starts as False.
    ''' </summary>
    Private _InFindAppointment As Boolean


#End Region

#Region "Day Not Available"

    Private _newApptTimesAreKnown As Boolean

    ''' <summary>
    ''' HideCancelled starts as False, so cancelled appointments are shown until it is set.
    ''' </summary>
    Private HideCancelled As Boolean

#End Region

    Private appts As AppointmentBaseCollection

#Region "MessageReminders"





#End Region

#Region "SMS and Email Alerts"

#End Region

#Region "Add Copy of Notes"

    ''' <summary>
    ''' The last grid column and the tooltip info are kept as fields so that hover state persists
    ''' between separate mouse events.
    ''' </summary>
    Private lastColumn As GridColumn

    Private ttInfo As ToolTipControlInfo

#End Region

#Region "Client Log"

#End Region

#Region "DragAndDrop"

    ''' <summary>
    ''' IsDragStarted is a Boolean set per drag. It must be cleared when a drag ends, or a later
    ''' drag would see a stale True.
    ''' </summary>
    Private IsDragStarted As Boolean




#End Region

#Region "FileWatcher"


#End Region

#End Region

End Class
End Namespace
