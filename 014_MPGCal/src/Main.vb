Imports DevExpress.Xpo
Imports vellaLix.Data

''' <summary>
''' Keeps a practitioner's appointments in the practitioner's Google calendar (Users.GCalId),
''' reached with the token (Users.GoogleToken) got from the access code the user copied from
''' Google's consent page. Each appointment is one event whose id is the appointment's GUID
''' (32 hex digits), kept in Appointments.GoogleEventID; what the description holds follows the
''' user's "Include in Google Sync" choices (Config.GoogleSyncIncludes, kept in DefaultA4Printer).
''' </summary>
Public Class Main

    Private ReadOnly _view As IGCal
    Private ReadOnly _log As Boolean
    Private ReadOnly _uow As UnitOfWork
    Private ReadOnly _user As Users

    Public Sub New(practitionerID As Integer, view As IGCal, logGCal As Boolean)
        _view = view
        _log = logGCal
        _uow = New UnitOfWork(XpoDefault.DataLayer)
        _user = _uow.GetObjectByKey(Of Users)(practitionerID)
        If _user Is Nothing Then Throw New ArgumentException("No user with ID " & practitionerID)
    End Sub

    Public ReadOnly Property UserID As Integer
        Get
            Return _user.UserID
        End Get
    End Property

    ''' <summary>
    ''' Opens Google's consent page for the user's Google login, where the access code is shown.
    ''' </summary>
    Public Sub RequestAccessCode()
        If String.IsNullOrEmpty(_user.GoogleLogin) Then Throw New InvalidOperationException("Enter the Google login first")
        Dim url = GoogleCalendar.OAuth.ConsentPageUrl(CalteBex.Config.getGoogleClientID, CalteBex.Config.getGoogleRedirectURI, _user.GoogleLogin)
        Dim browser As New MPBrowser With {.Text = "Google - Access Code"}
        browser.WebBrowser1.Url = New Uri(url)
        browser.Show()
    End Sub

    ''' <summary>
    ''' Exchanges the user's access code for an access token; empty when there is no code.
    ''' </summary>
    Public Function GetTokenFromAccessCode() As String
        Dim code As String = _user.UnEncryptedGooglePW
        If String.IsNullOrEmpty(code) Then Return String.Empty
        Dim token = GoogleCalendar.OAuth.ExchangeCode(CalteBex.Config.getGoogleClientID, CalteBex.Config.getGoogleClientSecret, code)
        Log("Access token received for user " & _user.UserID)
        Return token
    End Function

    ''' <summary>
    ''' Whether the user's calendar can be reached with the user's token.
    ''' </summary>
    Public Function GCalExists() As Boolean
        If String.IsNullOrEmpty(_user.GCalId) Then Return False
        Return Service().CalendarExists(_user.GCalId)
    End Function

    ''' <summary>
    ''' Puts the appointment into the calendar, or brings its event up to date; a cancelled or
    ''' missing appointment has its event removed.
    ''' </summary>
    Public Sub AddOrUpdateAppointment(AppointmentGUID As Guid)
        Dim appt = _uow.GetObjectByKey(Of Appointments)(AppointmentGUID, True)
        If appt Is Nothing OrElse appt.AppointmentCancelled Then
            DeleteAppointment(AppointmentGUID)
            Return
        End If
        Dim svc = Service()
        Dim ev = ToEvent(appt)
        If svc.Get(_user.GCalId, ev.Id) Is Nothing Then
            svc.Insert(_user.GCalId, ev)
            Log("Added " & ev.Summary & " " & ev.Start.ToString)
        Else
            svc.Update(_user.GCalId, ev)
            Log("Updated " & ev.Summary & " " & ev.Start.ToString)
        End If
        If appt.GoogleEventID <> ev.Id Then
            appt.GoogleEventID = ev.Id
            _uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Removes the appointment's event from the calendar (the appointment itself may be gone).
    ''' </summary>
    Public Sub DeleteAppointment(AppointmentGUID As Guid)
        Dim svc = Service()
        Dim id = EventID(AppointmentGUID)
        If svc.Get(_user.GCalId, id) IsNot Nothing Then
            svc.Delete(_user.GCalId, id)
            Log("Deleted event " & id)
        End If
    End Sub

    ''' <summary>
    ''' Brings the calendar in line with the practitioner's appointments: from today on, or all
    ''' of them with FullSync. Events of appointments that are no longer the practitioner's are
    ''' removed.
    ''' </summary>
    Public Sub ProcessCal(FullSync As Boolean)
        Dim svc = Service()
        Dim criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("[PractitionerID] = ? And [AppointmentCancelled] = False", _user.UserID)
        If Not FullSync Then criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("[PractitionerID] = ? And [AppointmentCancelled] = False And [AppointmentDate] >= ?", _user.UserID, Today)
        Dim wanted As New HashSet(Of String)
        Dim appts As New XPCollection(Of Appointments)(_uow, criteria)
        Dim n As Integer = 0
        For Each appt In appts
            n += 1
            _view?.UpdateUI(String.Format("Google calendar: {0} of {1}", n, appts.Count))
            AddOrUpdateAppointment(appt.AppointmentGUID)
            wanted.Add(EventID(appt.AppointmentGUID))
        Next
        For Each ev In svc.List(_user.GCalId)
            If wanted.Contains(ev.Id) OrElse (Not FullSync AndAlso ev.Start < Today) Then Continue For
            Dim guid As Guid
            ' Only the program's own events (named by an appointment's GUID) are removed.
            If Guid.TryParseExact(ev.Id, "N", guid) Then svc.Delete(_user.GCalId, ev.Id)
        Next
        _view?.UpdateUI("Google calendar updated")
    End Sub

    ''' <summary>
    ''' Updates the calendars of every user who has Google calendar sync on.
    ''' </summary>
    Public Sub SyncAll()
        For Each u In New XPCollection(Of Users)(_uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("[GoogleSyncEnabled] = True"))
            Try
                Call New Main(u.UserID, _view, _log).ProcessCal(False)
            Catch ex As Exception
                Log(String.Format("User {0}: {1}", u.UserID, ex.Message))
                _view?.UpdateUI(String.Format("Google calendar of {0} not updated: {1}", u.UserFirstLastName, ex.Message))
            End Try
        Next
    End Sub

    Private Function Service() As GoogleCalendar.CalendarService
        If String.IsNullOrEmpty(_user.GoogleToken) Then Throw New InvalidOperationException("No Google access token for user " & _user.UserID)
        Return New GoogleCalendar.CalendarService(_user.GoogleToken)
    End Function

    Private Shared Function EventID(appointmentGUID As Guid) As String
        Return appointmentGUID.ToString("N")
    End Function

    Private Function ToEvent(appt As Appointments) As GoogleCalendar.CalendarEvent
        Dim start As DateTime = appt.AppointmentStartTime
        Dim [end] As DateTime = appt.AppointmentEndTime
        ' Times kept without their day take it from AppointmentDate.
        If start.Year < 1900 Then start = appt.AppointmentDate.Date + start.TimeOfDay
        If [end].Year < 1900 Then [end] = appt.AppointmentDate.Date + [end].TimeOfDay
        Dim include = CType(_user.DefaultA4Printer, CalteBex.Config.GoogleSyncIncludes)
        Dim description As New Text.StringBuilder
        If appt.Client IsNot Nothing Then
            If include.HasFlag(CalteBex.Config.GoogleSyncIncludes.Phones) Then
                For Each p In appt.Client.Phones
                    description.AppendLine("Phone: " & p.PhoneNo)
                Next
            End If
            If include.HasFlag(CalteBex.Config.GoogleSyncIncludes.Email) Then
                For Each e In appt.Client.Emails
                    description.AppendLine("Email: " & e.EmailAddress)
                Next
            End If
        End If
        If include.HasFlag(CalteBex.Config.GoogleSyncIncludes.ConsultType) AndAlso appt.AppointmentItemGUID IsNot Nothing Then description.AppendLine("Consult: " & appt.AppointmentItemGUID.ItemDescription)
        If include.HasFlag(CalteBex.Config.GoogleSyncIncludes.ApptNotes) AndAlso Not String.IsNullOrEmpty(appt.AppointmentNotes) Then description.AppendLine(appt.AppointmentNotes)
        Dim location = _uow.GetObjectByKey(Of Locations)(appt.AppointmentLocationID)
        Return New GoogleCalendar.CalendarEvent With {
            .Id = EventID(appt.AppointmentGUID),
            .Summary = If(appt.Client Is Nothing, "Appointment", appt.Client.ClientFirstLastName),
            .Description = description.ToString,
            .Location = If(location Is Nothing, "", location.Location),
            .Start = start, .End = [end]}
    End Function

    Private Sub Log(message As String)
        If Not _log Then Return
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "vellaLix")
        IO.Directory.CreateDirectory(folder)
        IO.File.AppendAllText(IO.Path.Combine(folder, "GCal.log"), String.Format("{0:yyyy-MM-dd HH:mm:ss} {1}{2}", Now, message, Environment.NewLine))
    End Sub

End Class
