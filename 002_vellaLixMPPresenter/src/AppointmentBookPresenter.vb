' Loads appointment-book data and hands each list to a view through the IAppointmentBook
' interface. Init fills practitioners, notes, tasks, incoming SMS, secure-message files, statuses,
' phone types, consultation colours, the waiting list and enabled users. Each editable list lives
' in its own XPO UnitOfWork held in a field, and the matching Update, Delete or Save method
' commits that unit and then reloads the list, which replaces the unit. Appointments share the
' lazily created UowAppts unit; GetAppointments discards and recreates it on every refresh, and
' GetClient and GetPhoneNos read clients from it. Referral usage counts and first-appointment
' checks run raw SQL through Config.getDBCommand, while Send_Email_On_AppointmentChange builds
' practitioner notification e-mail and returns a pipe-separated status string.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress
Imports System.Windows.Forms
Imports System.Text
Imports System.IO
Imports CalteBex

''' <summary>
''' Every loading method writes its result to a property of _view, so the view passed to New must be
''' in place before Init or any Get method runs.
''' </summary>
<Serializable>
Public Class AppointmentBookPresenter

    ''' <summary>
    ''' Raw query whose rows LoadOutstandingBalance turns into vwOutstandingBalance objects and keys
    ''' by client GUID.
    ''' </summary>
    Private Const STR_OutstandingBalanceQuery = "SELECT * FROM vwOutstandingBalance"

    ''' <summary>
    ''' Serializable holder for a single splitter position value.
    ''' </summary>
    <Serializable>
    Public Class SplitterSettings
        Public SplitterPosition As Integer
    End Class

    Private _view As IAppointmentBook
    Private _practitionerListView As XPView
    Private _appointmentsList As XPCollection(Of Appointments)
    Private _userList As XPCollection(Of Users)
    Private _notesList As XPCollection(Of Notes)
    Private _taskList As XPCollection(Of Task)
    Private _incomingSMSList As XPCollection(Of Task)
    ''' <summary>
    ''' Stays Nothing until GetIncomingSecureMessages finds the incoming folder with at least one
    ''' secure-messaging service active.
    ''' </summary>
    Private _incomingSecureMessageList As List(Of SecureMessageDetails)
    Private _onlineBookingList As XPCollection(Of OnlineBooking)
    ''' <summary>
    ''' One unit per list, so committing one list writes only the objects loaded or changed through
    ''' that unit and leaves pending edits in the others alone.
    ''' </summary>
    Private _uowNotes As UnitOfWork
    Private _uowTasks As UnitOfWork
    Private _uowPhone As UnitOfWork
    Private _uowIncomingSMS As UnitOfWork
    Private _uowOnlineBookings As UnitOfWork
    Private _phoneTypes As XPCollection(Of PhoneType)
    ''' <summary>
    ''' Re-entrancy guard for GetAppointments: while set, further calls return at once; it is
    ''' cleared on both success and exception.
    ''' </summary>
    Private GetAppointmentsIsRunning As Boolean
    ''' <summary>
    ''' When set, Init shows a message box with the time before each loading step.
    ''' </summary>
    Private _debug As Boolean
    ''' <summary>
    ''' Filled by GetAppointmentGLGuid, which stores the looked-up GUID here as well as returning
    ''' it.
    ''' </summary>
    Private _appointmentGLGUID As Guid
    Private _uowWaitingList As UnitOfWork

    ''' <summary>
    ''' Backing field for UowAppts; Nothing means the next read of the property creates a new unit.
    ''' </summary>
    Private _uowAppts As UOWBPA
    Private _ClientList As ICollection(Of UserVisibleClientList)

    Public Property AppointmentGLGUID() As Guid
        Get
            Return _appointmentGLGUID
        End Get
        Set(value As Guid)
            _appointmentGLGUID = value
        End Set
    End Property

    ''' <summary>
    ''' The last four names are aliases with the same values (EmailOnly is 0 like Inserted,
    ''' AppointmentChanged is 1 like Edited, and so on), so the Select Case in
    ''' Send_Email_On_AppointmentChange matches either name of a pair.
    ''' </summary>
    Public Enum AppointmentChangeType
        Inserted
        Edited
        Deleted
        Cancelled
        EmailOnly = Inserted
        AppointmentChanged = Edited
        AppointmentDeleted = Deleted
        AppointmentCancelled = Cancelled
    End Enum

    ''' <summary>
    ''' -1 marks an unknown original practitioner and never counts as a change: (-1, 7) gives False,
    ''' (3, 7) gives True, (7, 7) gives False.
    ''' </summary>
    Private Function IsPractitionerChange(ByVal OriginalPractitioner As Integer, ByVal CurrentPractitioner As Integer) As Boolean
        If OriginalPractitioner = -1 Then
            Return False
        End If
        Return Not OriginalPractitioner = CurrentPractitioner
    End Function

    Private Function IsPractitionerSameAsUser(ByVal PractitionerID As Integer, ByVal CurrentUserID As Integer) As Boolean
        Return PractitionerID = CurrentUserID
    End Function

    ''' <summary>
    ''' Returns an empty string when nothing is sent because there is no practitioner, no opt-in or
    ''' no recipient; otherwise a string split by | whose first field is not sent, succeeded or
    ''' failed, followed by a heading and a message.
    ''' </summary>
    Public Function Send_Email_On_AppointmentChange(ByVal MPS As MPSettings, ByVal Type As AppointmentChangeType, ByVal Practitioner As Users,
                                                    ByVal StartedOn As String, ByVal EndedOn As String, ByVal ClientName As String, ByVal Location As String,
                                                    ByVal SentViaUserName As String, ByVal SentViaUserID As Integer,
                                                    ByVal OriginalPractitionerID As Integer) As String

        Dim OriginalPractitioner As Users = Nothing
        If Practitioner Is Nothing Then Return ""
        If Practitioner.SendEmailOnAppointmentChanges = False Then Return ""
        ' A blank address after trimming still yields the not sent status, even though the
        ' practitioner opted in.
        If Trim(Practitioner.UserEmailAddress) = "" Then Return "not sent|Appoinment Update|E-Mail notifications were not sent because there was no e-mail address provided."

        Dim Subject As New System.Text.StringBuilder
        Dim Body As New System.Text.StringBuilder
        Dim PractitionerName As String = Practitioner.UserFirstLastName
        Dim PractitionerEmail As String = Practitioner.UserEmailAddress

        Subject.Length = 0
        Body.Length = 0

        ' The user who triggered the change is never added, so a practitioner editing their own
        ' appointment gets no mail unless another practitioner is involved.
        Dim Recipients As New List(Of String)

        'add current Practitioner to Address List, if this user is not same as the Practitioner
        If IsPractitionerSameAsUser(Practitioner.UserID, SentViaUserID) = False Then Recipients.Add(PractitionerEmail)

        'if changes have been made to the appointment that involved changing Practitioner (edited only)
        'Add the original Practitioner to Address List
        'Send email to the original Practitioner as the appt has changed to another Practitioner
        If Type = AppointmentChangeType.Edited AndAlso IsPractitionerChange(OriginalPractitionerID, Practitioner.UserID) Then
            ' Read through a new session on the default data layer; OriginalPractitionerID must
            ' match an existing user, because the lines below read this object's name and settings
            ' directly.
            OriginalPractitioner = New DevExpress.Xpo.Session(XpoDefault.DataLayer).FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", OriginalPractitionerID))

            Dim MessageHeader As String = String.Empty
            ' Greeting cases: both practitioners differ from the sender gives "Dear <original> and
            ' <new>, " plus a line break; only the new one differs gives "Dear <new>," plus a line
            ' break; only the original differs gives "Dear <original>" with no comma or break.
            If Not IsPractitionerSameAsUser(OriginalPractitionerID, SentViaUserID) Then MessageHeader = String.Format("Dear {0}", OriginalPractitioner.UserFirstLastName)

            If Not IsPractitionerSameAsUser(Practitioner.UserID, SentViaUserID) Then
                If MessageHeader.Equals(String.Empty) Then
                    MessageHeader = String.Format("Dear {0},{1}", PractitionerName, vbNewLine)
                Else
                    MessageHeader &= String.Format(" and {0}, {1}", PractitionerName, vbNewLine)
                End If

            End If

            Body.Append(MessageHeader)
            ' The original practitioner may be greeted yet receive nothing unless they opted in,
            ' have a non-blank address and are not the sender.
            If (OriginalPractitioner.SendEmailOnAppointmentChanges = True AndAlso Trim(OriginalPractitioner.UserEmailAddress) <> "" AndAlso IsPractitionerSameAsUser(OriginalPractitionerID, SentViaUserID) = False) Then
                Recipients.Add(OriginalPractitioner.UserEmailAddress)
            End If
        Else
            ' Reached for inserts, deletes, cancels and edits that keep the same practitioner.
            Body.Append(String.Format("Dear {0}," & vbNewLine, PractitionerName))
        End If

        ' Reached when the sender is the only party involved, for example a practitioner inserting
        ' their own appointment; the caller then gets an empty string.
        If Recipients.Count = 0 Then Return ""

        'add a new line
        Body.Append(String.Format("{0}", vbNewLine))


        Select Case Type
            Case AppointmentChangeType.Inserted
                ' The format swaps argument order, so {1} is the client and {0} the start, giving
                ' "New Appointment - <client> on <start>".
                Subject.Append(String.Format("New Appointment - {1} on {0}", StartedOn, ClientName))
                Body.Append(String.Format("A NEW appointment has been created for your client:{0}{1}.", vbNewLine & vbNewLine, ClientName))
            Case AppointmentChangeType.Edited
                Subject.Append(String.Format("Modified Appointment - {1} on {0}", StartedOn, ClientName))
                ' This repeats the test used for the lookup above, so OriginalPractitioner is
                ' always set when the transfer wording is used.
                If IsPractitionerChange(OriginalPractitionerID, Practitioner.UserID) Then
                    Body.Append(String.Format("This appointment has been transferred from   {0}   to   {1}.{2}", OriginalPractitioner.UserFirstLastName, Practitioner.UserFirstLastName, vbNewLine))
                Else
                    Body.Append(String.Format("Your appointment with {0} has been ALTERED.{1}", ClientName, vbNewLine))
                End If
            Case AppointmentChangeType.Deleted
                Subject.Append(String.Format("Deleted Appointment - {1} on {0}", StartedOn, ClientName))
                Body.Append(String.Format("Your appointment with {0} has been DELETED.{1}", ClientName, vbNewLine))
            Case AppointmentChangeType.Cancelled
                Subject.Append(String.Format("Cancelled Appointment - {1} on {0}", StartedOn, ClientName))
                Body.Append(String.Format("Your appointment with {0} has been CANCELLED.{1}", ClientName, vbNewLine))
        End Select

        Body.Append(String.Format("{0}{0}", vbNewLine))
        Body.Append(String.Format("Appointment Details:{0}", vbNewLine))
        Body.Append(String.Format("{0}", vbNewLine))
        Body.Append(String.Format("     When: {0} to {1}{2}", StartedOn, EndedOn, vbNewLine))
        Body.Append(String.Format("     Where: {0}{1}", Location, vbNewLine))
        Body.Append(String.Format("{0}{0}", vbNewLine))
        Body.Append(String.Format("Sent via vellaLix - Triggered by User {0}", SentViaUserName))
        Body.Append(String.Format("{0}{0}{0}", vbNewLine))
        Body.Append(String.Format("Notes:" & vbNewLine, PractitionerName))
        Body.Append(String.Format("You are receiving this message because you enabled notifications on appointment changes to be sent to your e-mail address.{0}", vbNewLine))
        Body.Append(String.Format("You can disable e-mail notifications on appointment changes in the Option under User Administration. On the User Details tab, uncheck <Allow e-mail notification on Appointment changes>.{0}", vbNewLine))

        Dim U As uEmail = New uEmail(MPS)
        Dim msg As String = ""
        ' The boolean from uEmail.SendEmailEx picks the succeeded or failed message; no exception
        ' handling surrounds the call here.
        If U.SendEmailEx(Recipients, Body.ToString, uEmail.EmailMessageType.AppointmentChange, Nothing, False, False, Subject.ToString) Then
            Dim AllAddresses As String = ""
            For Each Address As String In Recipients
                AllAddresses &= Address + " "
            Next
            ' {1} is a line break, {2} the recipients joined with trailing spaces, and {0} the
            ' subject, placed after the last pipe.
            msg = String.Format("succeeded|{1}Appoinment Update (E-Mail) has been successfully sent to:{1}{1}{2}{1}{1}|{0}", Subject, vbNewLine, AllAddresses)
        Else
            msg = String.Format("failed|{0}Error Sending E-mail Notification|This may be caused by a slow internet connection. Please contact your Administrator for assistance.", vbNewLine)
        End If
        Return msg

    End Function

    ''' <summary>
    ''' Only stores the view and debug flag; nothing is loaded until Init is called.
    ''' </summary>
    Public Sub New(ByVal view As IAppointmentBook, ByVal Debug As Boolean)
        Me._view = view
        _debug = Debug
    End Sub

    ''' <summary>
    ''' GetAppointments and GetOnlineBookings are not called here, so those lists stay Nothing until
    ''' the view asks for them.
    ''' </summary>
    Public Sub Init()

        If _debug Then MsgBox("AptInit1 - GetPractitioners" & DateTime.Now.ToLongTimeString())
        Me.GetPractitioners()
        If _debug Then MsgBox("AptInit2 - GetNotes" & DateTime.Now.ToLongTimeString())
        Me.GetNotes()
        Me.GetTasks()
        Me.GetIncomingSMS()
        Me.GetIncomingSecureMessages()
        If _debug Then MsgBox("AptInit3 - GetLocations" & DateTime.Now.ToLongTimeString())
        Me.GetStatuses()
        If _debug Then MsgBox("AptInit4 - GetPhoneTypes" & DateTime.Now.ToLongTimeString())
        ' Created just before GetPhoneTypes because that method builds its collection on this
        ' unit, which must exist first.
        _uowPhone = New UnitOfWork(XpoDefault.DataLayer)
        Me.GetPhoneTypes()
        If _debug Then MsgBox("AptInit5 - GetConsultColours" & DateTime.Now.ToLongTimeString())
        Me.GetConsultColours()
        If _debug Then MsgBox("AptInit6 - GetWaitingList" & DateTime.Now.ToLongTimeString())
        Me.GetWaitingList()
        If _debug Then MsgBox("AptInit9 - GetUserList" & DateTime.Now.ToLongTimeString())
        Me.GetUserList()

    End Sub

    ''' <summary>
    ''' Maps column 0 of the consultation-items view, used as a Guid key, to column 5 as an integer
    ''' colour, skipping rows where column 5 is DBNull; a repeated key in column 0 makes
    ''' Dictionary.Add throw.
    ''' </summary>
    Private Sub GetConsultColours()

        Dim ColourItems As New Dictionary(Of Guid, Integer)

        For Each row As DevExpress.Xpo.DB.SelectStatementResultRow In vwConsultationItems.GetSelectedData().ResultSet(0).Rows
            If Not IsDBNull(row.Values(5)) Then
                ColourItems.Add(row.Values(0), row.Values(5))
            End If
        Next

        _view.ConsultColourList = ColourItems


    End Sub

    Private Sub GetPhoneTypes()
        ' GetMobilePhoneType scans this collection, so Init must have run before AddMobileNumber
        ' is used.
        _phoneTypes = New XPCollection(Of PhoneType)(_uowPhone)
    End Sub

    ''' <summary>
    ''' Besides appointments, each refresh also reloads tasks, incoming SMS, secure messages and the
    ''' user's client access list.
    ''' </summary>
    Public Sub GetAppointments()
        ' Get the appointment list

        Try
            If GetAppointmentsIsRunning = True Then Exit Sub

            GetAppointmentsIsRunning = True
            Me.GetTasks()
            Me.GetIncomingSMS()
            Me.GetIncomingSecureMessages()
            Me.GetUserClientAccessList()
            _appointmentsList = Nothing
            ' Clearing the unit makes the next read of UowAppts create a new one, so the
            ' collection below and GetClient see fresh data; uncommitted appointment edits in the
            ' old unit are abandoned.
            UowAppts = Nothing

            If _view.OldInterval Is Nothing Then
                ' And binds tighter than Or, so this loads appointments from 30 days back to 90
                ' days ahead plus every appointment with a non-zero TypeID whatever its date; with
                ' TypeID 0 an appointment 45 days old is excluded, with TypeID 2 it is included.
                _appointmentsList = New XPCollection(Of vellaLix.Data.Appointments)(UowAppts, (vellaLix.Data.Appointments.Fields.AppointmentDate >= DateAdd(DateInterval.Day, -30, DateTime.Now)) And (vellaLix.Data.Appointments.Fields.AppointmentDate <= DateAdd(DateInterval.Day, 90, DateTime.Now)) Or (vellaLix.Data.Appointments.Fields.TypeID <> 0), New DevExpress.Xpo.SortProperty() {})
            Else
                ' Start and End are cut to midnight, so if AppointmentDate carries a time of day,
                ' entries on the End day after 00:00 fall outside the range.
                _appointmentsList = New XPCollection(Of vellaLix.Data.Appointments)(UowAppts, (vellaLix.Data.Appointments.Fields.AppointmentDate >= _view.OldInterval.Start.Date) And (vellaLix.Data.Appointments.Fields.AppointmentDate <= _view.OldInterval.End.Date) Or (vellaLix.Data.Appointments.Fields.TypeID <> 0), New DevExpress.Xpo.SortProperty() {})
            End If

            ' Removing an item from the bound collection marks it for deletion in UowAppts;
            ' UpdateAppointments then writes the deletion.
            _appointmentsList.DeleteObjectOnRemove = True
            _view.AppointmentList = _appointmentsList
            GetAppointmentsIsRunning = False

        Catch ex As Exception
            GetAppointmentsIsRunning = False
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Only enabled users, sorted by name, in a local unit that no field keeps.
    ''' </summary>
    Private Sub GetUserList()

        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        _userList = New XPCollection(Of vellaLix.Data.Users)(uow, CriteriaOperator.Parse("[UserEnabled] = 1"), _
                                                       New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.UserList = _userList
    End Sub

    ''' <summary>
    ''' Creates and commits a consultation only when none exists for the appointment, so repeated
    ''' calls leave one record.
    ''' </summary>
    Public Sub AddConsultation(ByVal ApptGUID As Guid)

        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim col As New XPCollection(Of Consultation)(uow, Consultation.Fields.AppointmentGUID = ApptGUID)
        col.Load()

        If col.Count = 0 Then
            Dim consult As New Consultation(uow)
            consult.AppointmentGUID = ApptGUID
            col.Add(consult)
            uow.CommitChanges()
        End If

    End Sub

    ''' <summary>
    ''' Works on the view's current AppointmentGUID and deletes only when exactly one record
    ''' matches; zero or several leave data untouched, and errors from the delete or commit end the
    ''' call without being rethrown.
    ''' </summary>
    Public Sub DeleteConsultation()

        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim col As New XPCollection(Of Consultation)(uow, Consultation.Fields.AppointmentGUID = _view.AppointmentGUID)
        col.Load()
        Try
            If col.Count = 1 Then
                col.Item(0).Delete()
                uow.CommitChanges()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' True when the appointment has no consultation record; otherwise the first record's
    ''' TextFieldsAreEmpty decides. Reading Count loads the collection.
    ''' </summary>
    Public Shared Function ConsultationRecordEmpty(ByVal AppointmentGUID As Guid) As Boolean

        ConsultationRecordEmpty = False

        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim col As New XPCollection(Of Consultation)(uow, Consultation.Fields.AppointmentGUID = AppointmentGUID)

        If col.Count = 0 Then
            ConsultationRecordEmpty = True
        Else
            Return col.Item(0).TextFieldsAreEmpty
        End If

    End Function

    ''' <summary>
    ''' Recounts usage for each referral whose link may have changed: initial A and new B update
    ''' both, no initial and new B update B, the same referral updates it once, and a Nothing
    ''' Referral updates only the initial one.
    ''' </summary>
    Public Sub CheckAppointmentReferral(ByVal InitialReferral As Referral, ByVal Referral As Object, ByRef Client As Client)

        If Not IsNothing(Referral) Then

            ' Referral arrives as Object; a value that is not a Referral makes this cast throw.
            Dim LastReferral As Referral = CType(Referral, Referral)

            Dim ir As Guid
            Dim lr As Guid

            If IsNothing(InitialReferral) Then
                ir = Guid.Empty
            Else
                ir = InitialReferral.ReferralGUID
            End If

            If IsNothing(LastReferral) Then
                lr = Guid.Empty
            Else
                lr = LastReferral.ReferralGUID
            End If

            If Not lr.Equals(ir) Then
                If ir.Equals(Guid.Empty) Then
                    UpdateReferral(lr, Client)
                ElseIf lr = Guid.Empty Then
                    UpdateReferral(ir, Client)
                Else
                    UpdateReferral(lr, Client)
                    UpdateReferral(ir, Client)
                End If

            Else
                UpdateReferral(ir, Client)
            End If
        Else

            If Not IsNothing(InitialReferral) Then
                Dim ir As Guid = InitialReferral.ReferralGUID
                UpdateReferral(ir, Client)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Counts non-cancelled appointments pointing at the referral, writes that count to the
    ''' Referral row, then copies it onto the matching object in the client's loaded Referrals so
    ''' the in-memory value agrees. Nothing or Guid.Empty skips all work; Client must not be
    ''' Nothing.
    ''' </summary>
    Public Shared Sub UpdateReferral(ByVal ReferralGUID As Object, ByRef Client As Client)

        If Not IsNothing(ReferralGUID) AndAlso CType(ReferralGUID, Guid) <> Guid.Empty Then

            Dim cmd = Config.getDBCommand

            Try
                Dim UsedCount As Integer = 0
                With cmd
                    .Connection.Open()

                    .CommandText = String.Format("SELECT COUNT(AppointmentGUID) FROM Appointments WHERE AppointmentReferralGUID = '{0}' AND AppointmentCancelled = 0", CType(ReferralGUID, Guid))
                    ' ExecuteScalar returns Object, converted implicitly to Integer.
                    UsedCount = .ExecuteScalar

                    .CommandText = String.Format("UPDATE Referral SET EAPReferralQtyUsed = {0} WHERE ReferralGUID = '{1}'", UsedCount, CType(ReferralGUID, Guid))
                    .ExecuteNonQuery()

                    Dim ref As Referral = Client.Referrals.Lookup(ReferralGUID)

                    If Not ref Is Nothing Then ref.EAPReferralQtyUsed = UsedCount
                End With
            Finally
                ' Closes only when the connection is open, which also covers a failed Open.
                If cmd.Connection.State <> ConnectionState.Closed Then cmd.Connection.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Builds a fresh unit each time and loads notes that are public or addressed to the view's
    ''' user on the selected day; a selection at 14:30 on day D gives D 00:00 up to, but not
    ''' including, D+1 00:00.
    ''' </summary>
    Public Sub GetNotes()

        Try
            _uowNotes = New UnitOfWork(XpoDefault.DataLayer)

            ' With User GUID
            Dim _startDate = New DateTime(_view.SelectedDate.Year, _view.SelectedDate.Month, _view.SelectedDate.Day)
            Dim _endDate = DateAdd(DateInterval.Day, 1, _startDate)
            Dim criteria As CriteriaOperator = CriteriaOperator.Parse("(IsPublic = 1 OR SendToUserID = ?) AND NoteDate >= ? AND NoteDate < ?", _view.UserID, _startDate, _endDate)

            _notesList = New XPCollection(Of Notes)(_uowNotes, criteria)

            ' If building the criteria or collection fails, the view keeps its previous list,
            ' though _uowNotes has already been replaced.
            _view.NotesList = _notesList
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A new unit on each call, so uncommitted edits made through the previous task list are
    ''' abandoned.
    ''' </summary>
    Public Sub GetTasks()

        _uowTasks = New UnitOfWork(XpoDefault.DataLayer)

        _taskList = New XPCollection(Of Task)(_uowTasks, New BinaryOperator("Completed", 0, BinaryOperatorType.Equal))
        _view.TaskList = _taskList
    End Sub

    ''' <summary>
    ''' An SMS reply task also matches the GetTasks filter; since the units differ it is loaded as
    ''' two separate objects, and committing one unit does not refresh the other.
    ''' </summary>
    Public Sub GetIncomingSMS()

        _uowIncomingSMS = New UnitOfWork(XpoDefault.DataLayer)

        _incomingSMSList = New XPCollection(Of Task)(_uowIncomingSMS, CriteriaOperator.Parse("Completed = 0 AND IsSMSReply = 1"))
        _view.IncomingSMSList = IncomingSMSList
    End Sub

    ''' <summary>
    ''' Lists top-level files in the incoming folder only when one of three services is active and
    ''' the folder exists; otherwise the list keeps its previous contents, Nothing on the first
    ''' call, and is still handed to the view.
    ''' </summary>
    Public Sub GetIncomingSecureMessages()

        If _view.MPS.ArgusActive OrElse _view.MPS.VelviTiaActive OrElse _view.MPS.ReferralNetActive Then
            If System.IO.Directory.Exists(_view.MPS.SecureMessagesIncomingFolder) = True Then

                _incomingSecureMessageList = New List(Of SecureMessageDetails)

                For Each MyFile As String In My.Computer.FileSystem.GetFiles(_view.MPS.SecureMessagesIncomingFolder)
                    Dim F = My.Computer.FileSystem.GetFileInfo(MyFile)

                    Dim SMD As New SecureMessageDetails
                    SMD.FilePath = MyFile
                    SMD.FileName = F.Name

                    _incomingSecureMessageList.Add(SMD)

                Next

            End If

        End If

        _view.IncomingSecureMessageList = IncomingSecureMessageList
    End Sub

    ''' <summary>
    ''' Loads bookings whose status ID is 2 or 5 into a fresh unit that UpdateOnlineBookings later
    ''' commits.
    ''' </summary>
    Public Sub GetOnlineBookings()

        _uowOnlineBookings = New UnitOfWork(XpoDefault.DataLayer)

        _onlineBookingList = New XPCollection(Of OnlineBooking)(_uowOnlineBookings, CriteriaOperator.Parse("OnlineBookingStatusID = 2 OR OnlineBookingStatusID = 5"))
        _view.OnlineBookingList = OnlineBookingList
    End Sub

    Public Sub GetUserClientAccessList()

        PermissionsManager.LoadClientAccessListForUser()

    End Sub

    ''' <summary>
    ''' Only statuses whose Inactive flag is False reach the view.
    ''' </summary>
    Private Sub GetStatuses()
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim col As New XPCollection(Of AppointmentStatus)(uow, New BinaryOperator(AppointmentStatus.Fields.Inactive.PropertyName, False))
        _view.StatusList = col
    End Sub

    ''' <summary>
    ''' Sets ShowCalendar on the visibility rows linking the view's user to the practitioner; when
    ''' no such row exists nothing is created, so the call has no effect.
    ''' </summary>
    Public Sub SavePractitioner(ByVal PractitionerID As Integer, ByVal IsVisible As Boolean)
        ' Update Calendar Visibility
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim col As New XPCollection(Of CalendarVisibility)(uow, CalendarVisibility.Fields.User.UserID = _view.UserID And CalendarVisibility.Fields.Practitioner.UserID = PractitionerID)
        For Each calvis As CalendarVisibility In col
            If calvis.Practitioner.UserID = PractitionerID Then calvis.ShowCalendar = IsVisible
        Next
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Writes edits and removals made through the waiting-list collection; GetWaitingList must have
    ''' run so the unit exists.
    ''' </summary>
    Public Sub SaveWaitList()
        _uowWaitingList.CommitChanges()
    End Sub

    Public Sub GetPractitioners()
        _practitionerListView = vwAvailableCalendars.GetList(_view.UserID)
        _view.Practitioners = _practitionerListView
    End Sub

    Public Function ClientHasRedFlag(ByVal client As vellaLix.Data.Client) As Boolean
        Return client.RedFlag
    End Function

    Public Function GetClientRedFlagNote(ByVal client As vellaLix.Data.Client) As String
        ' A DBNull note becomes an empty string before return.
        If IsDBNull(client.RedFlagNote) Then Return ""
        Return client.RedFlagNote
    End Function

    Public Function GetIncompleteTasks(ByVal client As vellaLix.Data.Client) As Integer
        Return client.IncompleteTaskCount
    End Function

    Public Function ClientHasOutstandingBalance(ByVal cGuid As Guid) As Boolean
        If Not _view.MPS.ShowOutstandingBalance Then Return False
        ' The balance cache is built once on first use and is reloaded only by an explicit
        ' LoadOutstandingBalance call.
        If IsNothing(_outstandingBalance) Then LoadOutstandingBalance()
        Return (_outstandingBalance.ContainsKey(cGuid))
    End Function

    Private _outstandingBalance As Dictionary(Of Guid, vwOutstandingBalance)

    ''' <summary>
    ''' A duplicate ClientGUID makes ToDictionary throw; the exception is caught after the empty
    ''' dictionary has been assigned, so every client then reports no balance. The objects stay in
    ''' the dictionary after the Using block disposes their unit.
    ''' </summary>
    Public Sub LoadOutstandingBalance()
        Try
            If _view.MPS.ShowOutstandingBalance = True Then
                Using uow = New UnitOfWork(XpoDefault.DataLayer)
                    Dim a As ICollection(Of vwOutstandingBalance) = uow.GetObjectsFromQuery(Of vwOutstandingBalance)(STR_OutstandingBalanceQuery)
                    _outstandingBalance = New Dictionary(Of Guid, vwOutstandingBalance)
                    _outstandingBalance = a.ToDictionary(Function(p As vwOutstandingBalance) p.ClientGUID)
                End Using
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reads the Outstanding member of the cached row; a client with no entry makes the dictionary
    ''' indexer throw, so callers check ClientHasOutstandingBalance first.
    ''' </summary>
    Public Function GetOutstandingBalance(ByVal cGuid As Guid) As Decimal
        If Not _view.MPS.ShowOutstandingBalance Then Return New Decimal(0)
        If IsNothing(_outstandingBalance) Then LoadOutstandingBalance()
        Return Convert.ToDecimal(_outstandingBalance(cGuid).GetMemberValue("Outstanding"))
    End Function

    ''' <summary>
    ''' Uses the backing field rather than UowAppts, so GetAppointments must have created the unit
    ''' before this is called; GetClient has the same requirement.
    ''' </summary>
    Public Function GetPhoneNos(ByVal ClientGuid As Guid, ByVal IsTooltip As Boolean) As String

        Return GetPhoneNos(_uowAppts.GetObjectByKey(Of Client)(CType(ClientGuid, Object)), IsTooltip)

    End Function
    Public Function GetPhoneNos(ByVal Client As Client, ByVal IsTooltip As Boolean) As String

        Return Client.PhoneNumbers(IsTooltip)

    End Function

    Public Function GetClient(clientGUID As Guid) As Client

        Dim X As Client = CType(_uowAppts.GetObjectByKey(Of Client)(clientGUID), Client)

        Return X

    End Function

    ''' <summary>
    ''' Commits all pending appointment changes in the shared unit, including removals from the
    ''' bound list.
    ''' </summary>
    Public Sub UpdateAppointments()
        UowAppts.CommitChanges()
    End Sub

    ''' <summary>
    ''' The note must be in the currently loaded list; after committing, the list is rebuilt on a
    ''' new unit.
    ''' </summary>
    Public Sub DeleteNote(ByVal NoteGUID As Guid)
        _uowNotes.Delete(_notesList.Lookup(NoteGUID))
        _uowNotes.CommitChanges()
        GetNotes()
    End Sub

    ''' <summary>
    ''' The reload goes through GetAppointments, which also reloads SMS, secure messages, client
    ''' access and appointments, and does nothing if a refresh is already running.
    ''' </summary>
    Public Sub DeleteTask(ByVal taskGUID As Guid)
        _uowTasks.Delete(_taskList.Lookup(taskGUID))
        _uowTasks.CommitChanges()
        Me.GetAppointments()
    End Sub

    Public Sub UpdateNotes()
        _uowNotes.CommitChanges()
        GetNotes()
    End Sub

    Public Sub UpdateTasks()
        _uowTasks.CommitChanges()
        Me.GetAppointments()
    End Sub

    Public Sub UpdateIncomingSMS()
        _uowIncomingSMS.CommitChanges()
        Me.GetIncomingSMS()
    End Sub

    Public Sub UpdateOnlineBookings()
        _uowOnlineBookings.CommitChanges()
        Me.GetOnlineBookings()
    End Sub

    ''' <summary>
    ''' Checks the signed-in user from PermissionsManager rather than the view's UserID; with no
    ''' visibility row the result defaults to read-only, and with several rows the first decides.
    ''' </summary>
    Public Function PractitionerIsReadonly(ByVal PractitionerID As Integer) As Boolean
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)

        Dim Result As Boolean = True
        Dim col As New XPCollection(Of CalendarVisibility)(uow, CalendarVisibility.Fields.User.UserID = PermissionsManager.CurrentUser.UserID And
                                                           CalendarVisibility.Fields.Practitioner.UserID = PractitionerID)
        If col.Count > 0 Then
            Result = col.Item(0).CalendarReadOnly
        End If

        Return Result

    End Function
    ''' <summary>
    ''' Counts every appointment for the client, cancelled ones included, and returns True only for
    ''' exactly one, so it answers correctly only after the new appointment is saved; zero gives
    ''' False.
    ''' </summary>
    Public Shared Function IsFirstAppointment(ByVal ClientGUID As Guid) As Boolean

        Dim sql As String = String.Format("SELECT COUNT(AppointmentGUID) FROM Appointments WHERE ClientGUID = '{0}'", ClientGUID)

        Dim count As Integer

        Dim cmd As IDbCommand = Config.getDBCommand
        Try
            cmd.CommandText = sql
            With cmd
                cmd.Connection.Open()
                count = .ExecuteScalar
            End With

        Catch
            Throw
        Finally
            cmd.Connection.Close()
        End Try

        Return count = 1

    End Function

    ''' <summary>
    ''' The appointment GUID is passed as a string.
    ''' </summary>
    Public Function IsAppointmentInvoiced(ByVal Appointment As Appointments) As Boolean
        Return (vwAppointmentInvoiced.GetIsInvoiced(Appointment.AppointmentGUID.ToString()))
    End Function

    Public Function GetAppointmentGLGuid(ByVal AppointmentGUID As Guid) As Guid
        Me.AppointmentGLGUID = vwAppointmentInvoiced.GetGLGUID(AppointmentGUID)
        Return Me.AppointmentGLGUID
    End Function

    Public ReadOnly Property AppointmentList() As XPCollection(Of Appointments)
        Get
            Return _appointmentsList
        End Get
    End Property

    Public ReadOnly Property NotesList() As XPCollection(Of Notes)
        Get
            Return _notesList
        End Get
    End Property

    Public ReadOnly Property TaskList() As XPCollection(Of Task)
        Get
            Return _taskList
        End Get
    End Property

    Public ReadOnly Property IncomingSMSList() As XPCollection(Of Task)
        Get
            Return _incomingSMSList
        End Get
    End Property

    Public ReadOnly Property IncomingSecureMessageList() As List(Of SecureMessageDetails)
        Get
            Return _incomingSecureMessageList
        End Get
    End Property

    Public ReadOnly Property OnlineBookingList() As XPCollection(Of OnlineBooking)
        Get
            Return _onlineBookingList
        End Get
    End Property

    ''' <summary>
    ''' Adds a primary mobile number in the client's own session and reloads the client; the phone
    ''' type is Nothing when no loaded type is flagged as mobile. Existing phones are not touched
    ''' here.
    ''' </summary>
    Public Sub AddMobileNumber(ByVal client As Client, ByVal MobileNo As String)

        Dim phone As New Phone(client.Session)
        phone.Client = client
        phone.PhoneNo = MobileNo
        phone.PhoneType = GetMobilePhoneType()
        phone.PrimaryPhone = True
        client.Session.Save(phone)
        client.Reload()

    End Sub

    ''' <summary>
    ''' Returns the first loaded type flagged as mobile, or Nothing when none is.
    ''' </summary>
    Private Function GetMobilePhoneType() As PhoneType

        For Each ptype As PhoneType In _phoneTypes
            If ptype.IsMobilePhoneType = True Then Return ptype
        Next

        Return Nothing

    End Function

    Public Sub AddEmailAddress(ByRef client As Client, ByVal Email As String)

        Dim EmailAddress As New Email(client.Session)
        EmailAddress.Client = client
        EmailAddress.EmailAddress = Email
        EmailAddress.PrimaryEmail = True
        client.Session.Save(EmailAddress)
        client.Reload()

    End Sub

    ''' <summary>
    ''' Replaces the unit on each call, abandoning any waiting-list edits not saved through
    ''' SaveWaitList.
    ''' </summary>
    Public Sub GetWaitingList()

        _uowWaitingList = Nothing

        _uowWaitingList = New UnitOfWork(XpoDefault.DataLayer)

        Dim _waitingList As New XPCollection(Of WaitingList)(_uowWaitingList)
        _waitingList.DeleteObjectOnRemove = True
        _view.WaitingList = _waitingList

    End Sub

    ''' <summary>
    ''' Creates a reminder with the three channel flags in the appointment's own session, so it is
    ''' written when that session's changes are committed.
    ''' </summary>
    Public Sub AddAppointmentReminder(ByVal appointment As Appointments, ByVal SMS As Boolean, ByVal Email As Boolean, ByVal Phone As Boolean)

        Dim AptReminder As New AppointmentReminder(appointment.Session)
        AptReminder.Appointment = appointment
        AptReminder.AppointmentEmailReminder = Email
        AptReminder.AppointmentPhoneReminder = Phone
        AptReminder.AppointmentSMSReminder = SMS
        appointment.Session.Save(AptReminder)

    End Sub

    ''' <summary>
    ''' Created on first read and recreated after being set to Nothing, which GetAppointments does
    ''' on each refresh.
    ''' </summary>
    Public Property UowAppts() As UOWBPA
        Get
            If IsNothing(_uowAppts) Then
                _uowAppts = New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
            End If
            Return _uowAppts
        End Get
        Set(ByVal Value As UOWBPA)
            _uowAppts = Value
        End Set
    End Property

    Public Property ClientList() As ICollection(Of UserVisibleClientList)
        Get
            Return _ClientList
        End Get
        Set(ByVal Value As ICollection(Of UserVisibleClientList))
            _ClientList = Value
        End Set
    End Property

End Class
