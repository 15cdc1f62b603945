' The appointment book view as the presenter sees it. It adds to the reminder members it inherits
' the collections the scheduler and side panels bind to, the client and time interval in focus,
' and the operations the presenter asks the form to carry out.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler

Public Interface IAppointmentBook
    Inherits IAppointmentsReminders

    Property AppointmentGUID() As Guid
    Property AppointmentList As XPCollection(Of Appointments)
    Property Client As Client
    Property ClientFirstLastName As String
    ''' <summary>
    ''' Write-only, so the presenter can set the client list but cannot read it back through this
    ''' interface.
    ''' </summary>
    WriteOnly Property ClientList As ICollection(Of UserVisibleClientList)
    Property ConsultColourList As Dictionary(Of Guid, Integer)
    ReadOnly Property CountryCode() As String
    Property CurrentInterval As TimeInterval
    Property OldInterval As TimeInterval
    Property InFindAppointment As Boolean
    Property LocationList As XPCollection(Of Locations)
    ''' <summary>
    ''' MPS, SMSHelper and UserID are declared here and also in IAppointmentsReminders. These
    ''' declarations shadow the inherited ones, so an implementing class must map both, which one
    ''' member can do with an Implements clause that names both.
    ''' </summary>
    ReadOnly Property MPS As MPSettings
    Property NotesList As XPCollection(Of Notes)
    Property OnlineBookingList As XPCollection(Of OnlineBooking)
    WriteOnly Property PractitionerList As XPCollection(Of Users)
    Property Practitioners As XPView
    ReadOnly Property SMSHelper() As ISMSHelper
    ReadOnly Property SelectedDate() As Date
    Property StatusList As XPCollection(Of AppointmentStatus)
    Property TaskList() As XPCollection(Of Task)
    Property TimeChecked As Boolean
    ReadOnly Property UserID() As Integer
    Property UserList() As XPCollection(Of Users)
    Property WaitingList As XPCollection(Of WaitingList)
    ReadOnly Property AvailableHoursSchedulerStorage As SchedulerStorage
    ReadOnly Property schAppointments As MPSchedulerControl

    Function ClientHasOutstandingBalance(cGuid As Guid) As Boolean
    Function ClientOutstandingBalance(cGuid As Guid) As Decimal
    Function GetClient(clientGuid As Guid) As Client
    Function IsAppointmentInvoiced(apptmnt As Appointments) As Boolean
    Function IsAppointmentLinkedToQuote(apptmnt As Appointments) As Boolean

    Sub CreateNewAppointment()
    ''' <summary>
    ''' The overloads start from the current selection or from a given client, date, location and
    ''' practitioner.
    ''' </summary>
    Sub CreateNewAppointment(ClientGUID As Guid, CreatedRemotely As Boolean)
    Sub FindSelectedAppointment(ByVal LocationID As Integer, ByVal PractitionerID As Integer, ByVal AppointmentDate As Date, ByVal CreateInvoice As Boolean, ByVal OpenApt As Boolean)
    Sub FindSelectedAppointment(ByVal ClientGUID As Guid, ByVal AppointmentDate As Date, ByVal CreateInvoice As Boolean, ByVal OpenApt As Boolean)
    Sub GotoAppointment(ClientGuid As String, AppointmentDate As Date)
    Sub LinkedToQuote(apptmnt As Appointments)
    Sub UnLinkQuote(apptmnt As Appointments, Optional invoiceStatus As Integer = 0)
    Sub LoadNotes()
    Sub Reload()
    Sub ReloadOutstandingBalanceInfo()
    Sub UpdateSchedule()

End Interface
