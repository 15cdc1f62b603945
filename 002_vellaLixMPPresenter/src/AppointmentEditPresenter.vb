' Lets the appointment edit form read and write two kinds of value. Scheduler values such as
' Start, End, ResourceId and AllDay come through the inherited AppointmentFormController. The
' program's own values are read and written by persistent member name through GetValue and
' SetValue. For an existing row these two helpers go straight to the Appointments object. For a
' new appointment they go to _pending, and ApplyChanges copies that onto the row once the base
' controller has put the appointment into the storage. Reminder flags live on a separate
' AppointmentReminder held by the view. The list methods read from the book's unit of work, except
' where they open their own.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI

''' <summary>
''' Edits one appointment of the appointment book: the scheduler values through the form
''' controller, the program's own values (client, referral, consultation type, notes, status flags
''' and reminders) on its Appointments row in the book's unit of work. A new appointment has no row
''' until ApplyChanges adds it to the storage; its values wait here until then.
''' </summary>
Public Class AppointmentEditPresenter
    Inherits AppointmentFormController

    ''' <summary>
    ''' The form supplies the scheduler control, the scheduler appointment, UserID, ClientGUID and
    ''' the practitioner schedule, and it also holds the reminder object that this presenter reads
    ''' and replaces.
    ''' </summary>
    Private _view As IAppointmentEdit
    Private _appointment As Appointments
    ''' <summary>
    ''' Keyed by persistent member names such as "AppointmentItemGUID" or "AppointmentArrived", not
    ''' by this class's property names, because ApplyChanges replays the keys through
    ''' SetMemberValue.
    ''' </summary>
    Private ReadOnly _pending As New Dictionary(Of String, Object)
    Private _lparentUOW As UnitOfWork
    ''' <summary>
    ''' Kept apart from the row so that Client, Deceased, CaseClosed and the client queries work
    ''' before a new appointment has a row.
    ''' </summary>
    Private _client As Client

    Public Sub New(ByVal view As IAppointmentEdit, ByVal appointment As Appointments, ByVal parentUOW As UnitOfWork)
        ' The base controller receives the view's scheduler control and the scheduler appointment
        ' being edited. The Start, End, ResourceId and AllDay used below come from it.
        MyBase.New(view.schedular, view.apt)
        _view = view
        _appointment = appointment
        _lparentUOW = parentUOW
        If _appointment IsNot Nothing Then
            _client = _appointment.Client
            ' Finds the existing reminder by appointment GUID in the parent unit of work. When
            ' none exists the view gets Nothing, and the reminder getters return False until
            ' AddAptReminder makes one.
            _view.aptReminder = _lparentUOW.FindObject(Of AppointmentReminder)(CriteriaOperator.Parse("[Appointment.AppointmentGUID] = ?", _appointment.AppointmentGUID))
        Else
            ' A new appointment starts with the current time, the creating user and type 1, which
            ' AppointmentType_Enum calls Client. These values are queued in _pending.
            SetValue("AppointmentCreated", Now)
            SetValue("AppointmentCreatedBy", _view.UserID)
            SetValue("AppointmentTypeID", 1)
        End If
    End Sub

    Public ReadOnly Property lparentUOW() As UnitOfWork
        Get
            Return _lparentUOW
        End Get
    End Property

#Region "Appointment values"
    Private Function GetValue(ByVal name As String) As Object
        If _appointment IsNot Nothing Then Return _appointment.GetMemberValue(name)
        Dim value As Object = Nothing
        ' TryGetValue leaves value as Nothing for a name never set, so the typed getters fall back
        ' to their If() defaults; for example, AppointmentTypeID reads 0.
        _pending.TryGetValue(name, value)
        Return value
    End Function

    Private Sub SetValue(ByVal name As String, ByVal value As Object)
        If _appointment IsNot Nothing Then
            _appointment.SetMemberValue(name, value)
        Else
            _pending(name) = value
        End If
    End Sub

    Public Property Client() As Client
        Get
            Return _client
        End Get
        Set(ByVal value As Client)
            _client = value
            ' The client is also written to the row or to _pending so that it is saved. The
            ' getter, however, returns only _client.
            SetValue("Client", value)
        End Set
    End Property

    Public Property AppointmentTypeID() As Integer
        Get
            Return CInt(If(GetValue("AppointmentTypeID"), 0))
        End Get
        Set(ByVal value As Integer)
            SetValue("AppointmentTypeID", value)
        End Set
    End Property

    Public Property AppointmentNotes() As String
        Get
            Return CStr(GetValue("AppointmentNotes"))
        End Get
        Set(ByVal value As String)
            SetValue("AppointmentNotes", value)
        End Set
    End Property

    Public Property AppointmentCancelled() As Boolean
        Get
            Return CBool(If(GetValue("AppointmentCancelled"), False))
        End Get
        Set(ByVal value As Boolean)
            SetValue("AppointmentCancelled", value)
        End Set
    End Property

    Public Property CancellationReasonGUID() As Guid
        Get
            Return CType(If(GetValue("CancellationReasonGUID"), Guid.Empty), Guid)
        End Get
        Set(ByVal value As Guid)
            SetValue("CancellationReasonGUID", value)
        End Set
    End Property

    Public Property ClientHasArrived() As Boolean
        Get
            Return CBool(If(GetValue("AppointmentArrived"), False))
        End Get
        Set(ByVal value As Boolean)
            SetValue("AppointmentArrived", value)
        End Set
    End Property

    Public Property AppointmentCreated() As DateTime
        Get
            ' When no value is held, each read returns the current time, so two reads can differ.
            Return CDate(If(GetValue("AppointmentCreated"), Now))
        End Get
        Set(ByVal value As DateTime)
            SetValue("AppointmentCreated", value)
        End Set
    End Property

    Public Property AppointmentCreatedBy() As Integer
        Get
            Return CInt(If(GetValue("AppointmentCreatedBy"), 0))
        End Get
        Set(ByVal value As Integer)
            SetValue("AppointmentCreatedBy", value)
        End Set
    End Property

    Public Property AppointmentConfirmationLetter() As Boolean
        Get
            Return CBool(If(GetValue("AppointmentConfirmationLetter"), False))
        End Get
        Set(ByVal value As Boolean)
            SetValue("AppointmentConfirmationLetter", value)
        End Set
    End Property

    Public Property AppointmentConfirmationLetterDate() As DateTime
        Get
            ' DateTime.MinValue is returned when no letter date is held.
            Return CDate(If(GetValue("AppointmentConfirmationLetterDate"), DateTime.MinValue))
        End Get
        Set(ByVal value As DateTime)
            SetValue("AppointmentConfirmationLetterDate", value)
        End Set
    End Property

    Public Property AppointmentConfirmationLetterSent() As Boolean
        Get
            Return CBool(If(GetValue("AppointmentConfirmationLetterSent"), False))
        End Get
        Set(ByVal value As Boolean)
            SetValue("AppointmentConfirmationLetterSent", value)
        End Set
    End Property

    Public Property AppointmentReferralGUID() As Referral
        Get
            ' Despite the GUID suffix, this member holds a Referral object, not a key.
            Return CType(GetValue("AppointmentReferralGUID"), Referral)
        End Get
        Set(ByVal value As Referral)
            SetValue("AppointmentReferralGUID", value)
        End Set
    End Property

    ''' <summary>
    ''' The consultation type (item) booked.
    ''' </summary>
    Public Property ItemGUID() As Items
        Get
            Return CType(GetValue("AppointmentItemGUID"), Items)
        End Get
        Set(ByVal value As Items)
            SetValue("AppointmentItemGUID", value)
        End Set
    End Property

    Public ReadOnly Property Deceased() As Boolean
        Get
            Return _client IsNot Nothing AndAlso _client.Deceased
        End Get
    End Property

    ''' <summary>
    ''' The client's case is closed: the first custom check box of the client record.
    ''' </summary>
    Public ReadOnly Property CaseClosed() As Boolean
        Get
            ' When the client class's metadata lacks the custom member, the case counts as open
            ' instead of the member read failing.
            If _client Is Nothing OrElse _client.ClassInfo.FindMember("ClientCustomCheck1") Is Nothing Then Return False
            Return CBool(If(_client.GetMemberValue("ClientCustomCheck1"), False))
        End Get
    End Property
#End Region

#Region "Reminders"
    Public ReadOnly Property AptReminder() As AppointmentReminder
        Get
            Return _view.aptReminder
        End Get
    End Property

    Public Sub AddAptReminder(ByVal appointment As Appointments)
        ' The reminder is created in the parent unit of work under a fresh GUID, so it is saved
        ' only when that unit of work commits.
        Dim reminder As New AppointmentReminder(_lparentUOW)
        reminder.AppointmentReminderGUID = Guid.NewGuid
        reminder.Appointment = appointment
        _view.aptReminder = reminder
    End Sub

    Public Property SMSReminder() As Boolean
        Get
            ' The getters return False when there is no reminder. The setters need a reminder,
            ' which comes from the constructor's lookup or from AddAptReminder.
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentSMSReminder
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentSMSReminder = value
        End Set
    End Property

    Public Property SMSReminderSent() As Boolean
        Get
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentSMSReminderSent
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentSMSReminderSent = value
        End Set
    End Property

    Public Property EmailReminder() As Boolean
        Get
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentEmailReminder
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentEmailReminder = value
        End Set
    End Property

    Public Property EmailReminderSent() As Boolean
        Get
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentEmailReminderSent
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentEmailReminderSent = value
        End Set
    End Property

    Public Property PhoneReminder() As Boolean
        Get
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentPhoneReminder
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentPhoneReminder = value
        End Set
    End Property

    Public Property PhoneReminderSent() As Boolean
        Get
            Return AptReminder IsNot Nothing AndAlso AptReminder.AppointmentPhoneReminderSent
        End Get
        Set(ByVal value As Boolean)
            AptReminder.AppointmentPhoneReminderSent = value
        End Set
    End Property
#End Region

#Region "Lists"
    ''' <summary>
    ''' The clients the user may book, for the client drop-down.
    ''' </summary>
    Public Function GetClients() As ICollection(Of UserVisibleClientList)
        Return UserVisibleClientList.GetList(False, False, False, False, False, -1)
    End Function

    ''' <summary>
    ''' The meeting types: client rows kept apart from clients by their entry type.
    ''' </summary>
    Public Function GetMeetings() As XPCollection(Of Client)
        ' The query runs on the parent unit of work, so a chosen meeting row belongs to the same
        ' session as the appointment.
        Return New XPCollection(Of Client)(_lparentUOW, CriteriaOperator.Parse("[ClientEntryTypeID] = ?", MeetingTypePresenter.MeetingEntryTypeID),
                                           New SortProperty("FirstName", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Function

    Public Function GetPractitioners() As XPView
        Return vwAvailableCalendars.GetList(_view.UserID)
    End Function

    Public Shared Function GetConsultationItems() As XPDataView
        ' Opens its own unit of work on the default data layer, so the list does not depend on any
        ' presenter's session; this is also why the method can be Shared.
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Return New XPDataView(uow.Dictionary, uow.GetClassInfo(GetType(vwConsultationItems)), vwConsultationItems.GetSelectedData())
    End Function

    Public Function GetCancellationReasons() As XPCollection(Of CancellationReason)
        Return New XPCollection(Of CancellationReason)(_lparentUOW)
    End Function

    Public Function GetItem(ByVal consultationItemGUID As Object) As Items
        If consultationItemGUID Is Nothing Then Return Nothing
        ' Takes an Object so that a drop-down's edit value can be passed as is. Nothing gives
        ' Nothing; any other value must be a Guid for the CType to succeed.
        Return _lparentUOW.GetObjectByKey(Of Items)(CType(consultationItemGUID, Guid))
    End Function

    ''' <summary>
    ''' Loads the client chosen on the form (the view's ClientGUID) into the book's unit of work.
    ''' </summary>
    Public Sub GetClient()
        Client = _lparentUOW.GetObjectByKey(Of Client)(_view.ClientGUID)
    End Sub

    Public Function GetPrimaryPractitioner(ByVal clientGUID As Guid) As Users
        Dim c As Client = _lparentUOW.GetObjectByKey(Of Client)(clientGUID)
        ' A practitioner ID of 0 is treated as no primary practitioner.
        If c Is Nothing OrElse c.ClientPractitionerID = 0 Then Return Nothing
        Return _lparentUOW.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", c.ClientPractitionerID))
    End Function

    ''' <summary>
    ''' The client's appointments, not cancelled, in the calendar year of this appointment's start.
    ''' </summary>
    Public Function GetAppointmentsThisYear() As String
        If _client Is Nothing Then Return "0"
        ' The window runs from 1 January of the start's year up to, but not including, 1 January
        ' of the next year. For a start anywhere in year Y, it covers all of Y.
        Dim yearStart As New DateTime(Start.Year, 1, 1)
        Dim count = _lparentUOW.Evaluate(Of Appointments)(CriteriaOperator.Parse("Count()"),
            CriteriaOperator.Parse("[Client.ClientGUID] = ? And [AppointmentCancelled] = False And [AppointmentStartTime] >= ? And [AppointmentStartTime] < ?",
                                   _client.ClientGUID, yearStart, yearStart.AddYears(1)))
        ' The count is returned as text for display. With no client the method returns "0" without
        ' querying.
        Return CInt(count).ToString()
    End Function

    ''' <summary>
    ''' The consultation type of the client's latest other appointment that has one, or Guid.Empty.
    ''' </summary>
    Public Function DefaultConsultationTypeGUID() As Guid
        If _client Is Nothing Then Return Guid.Empty
        ' Sorted by start time, newest first, so the first usable match is the appointment with
        ' the latest start, which may be in the future.
        Dim earlier As New XPCollection(Of Appointments)(_lparentUOW, CriteriaOperator.Parse("[Client.ClientGUID] = ? And Not IsNull([AppointmentItemGUID])", _client.ClientGUID),
                                                         New SortProperty("AppointmentStartTime", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each a As Appointments In earlier
            ' Skips the appointment being edited so that its own type is not offered back. For a
            ' new appointment _appointment is Nothing, so this test skips nothing.
            If a IsNot _appointment AndAlso a.AppointmentItemGUID IsNot Nothing Then Return a.AppointmentItemGUID.ItemGUID
        Next
        Return Guid.Empty
    End Function

    Public Sub SetDefaultConsultationType(ByVal consultationItemGUID As Guid)
        ItemGUID = GetItem(consultationItemGUID)
    End Sub

    ''' <summary>
    ''' Makes the referral the client's current one (only one is current at a time).
    ''' </summary>
    Public Sub UpdateCurrentReferral(ByVal referral As Referral)
        If referral Is Nothing OrElse referral.Client Is Nothing Then Return
        For Each r As Referral In referral.Client.Referrals
            ' The comparison is by reference, so exactly the passed referral is flagged and every
            ' other referral of the client is cleared.
            r.IsCurrentReferral = r Is referral
        Next
        ' Commits the session the referral belongs to, which holds the flag changes of all of that
        ' client's referrals.
        referral.Session.CommitTransaction()
        AppointmentReferralGUID = referral
    End Sub

    ''' <summary>
    ''' Sets the status of the online booking of the appointment and records the result code.
    ''' </summary>
    Public Sub UpdateOnlineBooking(ByVal appointmentGUID As Guid, ByVal status As Integer, ByVal result As Integer)
        ' Uses its own unit of work and commits it immediately, independent of the book's unit of
        ' work. When no booking row exists, nothing is written.
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim booking = uow.FindObject(Of OnlineBooking)(CriteriaOperator.Parse("[Appointment.AppointmentGUID] = ?", appointmentGUID))
            If booking Is Nothing Then Return
            booking.OnlineBookingStatusID = status
            ' The result code is written only when the booking class has that member in its
            ' metadata.
            If booking.ClassInfo.FindMember("OnlineBookingResultID") IsNot Nothing Then booking.SetMemberValue("OnlineBookingResultID", result)
            uow.CommitChanges()
        End Using
    End Sub
#End Region

#Region "Checks and saving"
    ''' <summary>
    ''' The times are valid when the start is before the end and they lie in one of the
    ''' practitioner's schedule blocks; times outside the schedule are kept only if the user agrees.
    ''' </summary>
    Public Function IsAppointmentTimeValid() As Boolean
        If Not _view.IsIntervalValid() Then Return False
        ' All-day appointments skip the schedule check once the interval itself passes.
        If AllDay Then Return True
        ' The practitioner is the scheduler appointment's ResourceId, checked against the blocks
        ' of the view's schedule storage.
        If AppointmentTimeValidator.IsWithinSchedule(_view.practitionerSchedule, ResourceId, Start, [End]) Then Return True
        Return _view.ContinueWithInvalidTime()
    End Function

    ''' <summary>
    ''' Applies the edit to the scheduler; a new appointment's row, made by the storage, then takes
    ''' the values held here.
    ''' </summary>
    Public Overrides Sub ApplyChanges()
        ' The base call runs first so that the storage holds the scheduler appointment, and the
        ' view can then return its row.
        MyBase.ApplyChanges()
        Dim row As Appointments = _view.GetAppointment(_view.apt)
        ' When the view has no row yet, nothing is copied and _pending keeps its values.
        If row Is Nothing Then Return
        If _appointment Is Nothing Then
            _appointment = row
            If _appointment.AppointmentGUID = Guid.Empty Then _appointment.AppointmentGUID = Guid.NewGuid
            ' Replays the queued values onto the new row by member name. Clearing _pending
            ' afterwards, with _appointment now set, makes later SetValue calls write to the row
            ' directly.
            For Each kv In _pending
                _appointment.SetMemberValue(kv.Key, kv.Value)
            Next
            _pending.Clear()
        End If
        ' The scheduler values are copied on every apply, for new and existing rows alike.
        ' ResourceId becomes the practitioner ID through CInt, and AppointmentDate keeps only the
        ' date part of Start.
        _appointment.PractitionerID = CInt(ResourceId)
        _appointment.AppointmentDate = Start.Date
        _appointment.AppointmentStartTime = Start
        _appointment.AppointmentEndTime = [End]
        _appointment.AppointmentLastUpdated = Now
    End Sub
#End Region

End Class
