' Exercises the appointment presenters without their forms. EditView and LetterView implement the
' view interfaces with plain properties, and SchedulerStorage objects are mapped the way the
' appointment book maps its storages. Booking goes through Book, which repeats the OK button's
' presenter calls. Results are checked in new units of work, so only committed rows count. The
' iCalendar test exports to a temporary file and reads it back.
Imports System.IO
Imports CalteBex
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports vellaLix.Data
Imports vellaLix.MPPresenter

' Part 3 of the presenters: booking an appointment through the edit form's presenter and the
' iCalendar export, run as the views call them against the SQL Server stand-in.
Public Class AppointmentsTests

    ''' <summary>
    ''' Used as the practitioner key throughout. The letter test shows it resolves to the user that
    ''' CreateFirstUser makes, whose name is Default User.
    ''' </summary>
    Private Const PractitionerID As Integer = 1

    Private Shared Sub UseNewDatabase(dbName As String)
        ' Each test passes its own database name so tests share no rows, which the row counts
        ' below depend on.
        TestDatabase.CreateDatabase(dbName)
        TestDatabase.CreateFirstUser()
    End Sub

    Private Shared Function NewClient(uow As UnitOfWork, first As String) As Client
        Return New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = first, .LastName = "Roe", .ClientEntryTypeID = CEntryType.CurrentClient}
    End Function

    ' The appointment book's storage as AppointmentBookView maps it, bound to its appointments.
    Private Shared Function BookStorage(uow As UnitOfWork) As SchedulerStorage
        Dim s As New SchedulerStorage()
        With s.Appointments.Mappings
            .Start = "AppointmentStartTime"
            .End = "AppointmentEndTime"
            ' ResourceId maps to PractitionerID, so setting an appointment's ResourceId sets the
            ' row's practitioner.
            .ResourceId = "PractitionerID"
            .Label = "LabelID"
            .Status = "StatusID"
            .Type = "TypeID"
        End With
        ' Binding to an XPCollection of uow ties the storage to that session, and Book takes the
        ' session back from this collection.
        s.Appointments.DataSource = New XPCollection(Of Appointments)(uow)
        Return s
    End Function

    ' The practitioner's working hours, as the book's AvailableHoursSchedulerStorage maps them.
    Private Shared Function ScheduleStorage(uow As UnitOfWork) As SchedulerStorage
        Dim s As New SchedulerStorage()
        With s.Appointments.Mappings
            .Start = "StartDate"
            .End = "EndDate"
            ' Working blocks are keyed by ResourceID, the same practitioner key the appointments
            ' use.
            .ResourceId = "ResourceID"
            .Type = "AppointmentType"
        End With
        s.Appointments.DataSource = New XPCollection(Of PractitionerSchedule)(uow)
        Return s
    End Function

    ''' <summary>
    ''' Read-only members without a body return their type's default. That means conflicts are not
    ''' allowed, and the quote status, default status and working-hours times are all zero.
    ''' </summary>
    Private Class EditView
        Implements IAppointmentEdit
        Public Schedule As SchedulerStorage
        Public AskedAboutTime As Boolean
        Public Property apt As Appointment Implements IAppointmentEdit.apt
        Public Property aptReminder As AppointmentReminder Implements IAppointmentEdit.aptReminder
        Public Property schedular As MPSchedulerControl Implements IAppointmentEdit.schedular
        Public ReadOnly Property practitionerSchedule As SchedulerStorage Implements IAppointmentEdit.practitionerSchedule
            Get
                Return Schedule
            End Get
        End Property
        Public Property ClientGUID As Guid Implements IAppointmentEdit.ClientGUID
        Public ReadOnly Property QuoteStatus As Integer Implements IAppointmentEdit.QuoteStatus
        Public ReadOnly Property AllowAppointmentConflicts As Boolean Implements IAppointmentEdit.AllowAppointmentConflicts
        Public Property ClientAdded As Boolean Implements IAppointmentEdit.ClientAdded
        Public Property SMSReminder As Boolean Implements IAppointmentEdit.SMSReminder
        Public Property EmailReminder As Boolean Implements IAppointmentEdit.EmailReminder
        Public Property PhoneReminder As Boolean Implements IAppointmentEdit.PhoneReminder
        Public ReadOnly Property UserID As Integer Implements IGenericApptEdit.UserID
            Get
                Return PractitionerID
            End Get
        End Property
        Public ReadOnly Property StatusIDDefault As Integer Implements IGenericApptEdit.StatusIDDefault
        Public ReadOnly Property WorkHoursStartTime As TimeSpan Implements IGenericApptEdit.WorkHoursStartTime
        Public ReadOnly Property WorkHoursEndTime As TimeSpan Implements IGenericApptEdit.WorkHoursEndTime
        Public Function GetAppointment(a As Appointment) As Appointments Implements IAppointmentEdit.GetAppointment
            ' Maps a scheduler appointment to the persistent Appointments row behind it, through
            ' the storage. Book uses it both for the presenter and for the reminder.
            Return CType(schedular.DataStorage.GetObjectRow(a), Appointments)
        End Function
        Public Function IsIntervalValid() As Boolean Implements IAppointmentEdit.IsIntervalValid
            ' The comparison is strict, so an appointment whose end equals its start is invalid.
            Return apt.Start < apt.End
        End Function
        ' The user declines times outside the working hours.
        Public Function ContinueWithInvalidTime() As Boolean Implements IAppointmentEdit.ContinueWithInvalidTime
            ' Records that the presenter asked. Returning False makes the time check fail, as the
            ' late booking expects.
            AskedAboutTime = True
            Return False
        End Function
        ''' <summary>
        ''' These fill or refresh form controls, and this view has none.
        ''' </summary>
        Public Sub GetClients() Implements IAppointmentEdit.GetClients
        End Sub
        Public Sub GetClientReferrals() Implements IAppointmentEdit.GetClientReferrals
        End Sub
        Public Sub GetUsers() Implements IAppointmentEdit.GetUsers
        End Sub
        Public Sub UpdateForm() Implements IGenericApptEdit.UpdateForm
        End Sub
        Public Sub UpdateIntervalControls() Implements IGenericApptEdit.UpdateIntervalControls
        End Sub
    End Class

    ' What AppointmentEditView_Grid's OK button does with a client appointment.
    Private Shared Function Book(view As EditView, clientGuid As Guid) As Boolean
        ' The presenter works in the session of the book's collection, which is where the storage
        ' rows live, and it is committed through lparentUOW at the end.
        Dim presenter As New AppointmentEditPresenter(view, view.GetAppointment(view.apt), CType(view.schedular.Storage.Appointments.DataSource, XPCollection(Of Appointments)).Session)
        view.ClientGUID = clientGuid
        ' GetClient loads the client by the view's ClientGUID, so the GUID must be set before the
        ' call. Subject then comes from that client.
        presenter.GetClient()
        presenter.AppointmentTypeID = 1
        presenter.Subject = presenter.Client.ClientFirstLastName
        ' A refused time returns before ApplyChanges, so nothing reaches the session and the
        ' commit never runs.
        If Not presenter.IsAppointmentTimeValid() Then Return False
        presenter.ApplyChanges()
        presenter.AddAptReminder(view.GetAppointment(view.apt))
        ' Set after the reminder is added and before the commit. The booking test finds the saved
        ' reminder with its SMS flag on.
        presenter.SMSReminder = True
        presenter.lparentUOW.CommitChanges()
        Return True
    End Function

    <Fact>
    Public Sub BookingInsideTheScheduleIsSavedAndOutsideIsRefused()
        UseNewDatabase("vellaLixTestAppointmentsBook")
        Dim day = Today.AddDays(3)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim client = NewClient(uow, "Kim")
        ' One working block, 9:00 to 17:00, three days ahead. It is committed so the schedule
        ' storage reads it.
        Dim hours As New PractitionerSchedule(uow) With {.ResourceID = PractitionerID, .StartDate = day.AddHours(9), .EndDate = day.AddHours(17), .Subject = "Available"}
        uow.CommitChanges()

        Dim view As New EditView With {.schedular = New MPSchedulerControl() With {.DataStorage = BookStorage(uow)}, .Schedule = ScheduleStorage(uow)}
        ' 10:00 to 11:00 lies inside the block, so the booking is accepted.
        view.apt = view.schedular.Storage.CreateAppointment(AppointmentType.Normal, day.AddHours(10), day.AddHours(11))
        view.apt.ResourceId = PractitionerID
        Assert.True(Book(view, client.ClientGUID))

        ' A separate unit of work reads what was committed, not what the booking session holds in
        ' memory.
        Using check As New UnitOfWork(XpoDefault.DataLayer)
            Dim saved = New XPCollection(Of Appointments)(check).Single()
            Assert.Equal(client.ClientGUID, saved.Client.ClientGUID)
            Assert.Equal(PractitionerID, saved.PractitionerID)
            Assert.Equal(day.AddHours(10), saved.AppointmentStartTime)
            Assert.Equal(1, saved.AppointmentTypeID)
            Assert.True(New XPCollection(Of AppointmentReminder)(check).Single().AppointmentSMSReminder)
        End Using

        ' Shares the first view's scheduler and schedule, so the late booking uses the same
        ' session and the same block.
        Dim late As New EditView With {.schedular = view.schedular, .Schedule = view.Schedule}
        ' 17:00 to 18:00 starts at the block's end, which the edge rule treats as outside.
        late.apt = late.schedular.Storage.CreateAppointment(AppointmentType.Normal, day.AddHours(17), day.AddHours(18))
        late.apt.ResourceId = PractitionerID
        Assert.False(Book(late, client.ClientGUID))
        Assert.True(late.AskedAboutTime)
        Using check As New UnitOfWork(XpoDefault.DataLayer)
            ' Still one appointment: the refused booking added nothing.
            Assert.Equal(1, New XPCollection(Of Appointments)(check).Count)
        End Using
    End Sub

    <Fact>
    Public Sub AnAppointmentFitsItsScheduleBlockUpToTheEdges()
        ' In each check the first two arguments are the appointment and the last two are the 9:00
        ' to 17:00 block.
        Dim nine = Today.AddHours(9), five = Today.AddHours(17)
        ' An appointment filling the block exactly is valid, so both edges count as inside.
        Assert.True(AppointmentTimeValidator.IsAppointmentTimeValid(nine, five, nine, five))
        ' Starting at 8:59 is one minute early, so the check fails.
        Assert.False(AppointmentTimeValidator.IsAppointmentTimeValid(nine.AddMinutes(-1), nine.AddHours(1), nine, five))
        ' A start at 17:00, the block's end, is invalid even though the appointment lasts only a
        ' minute.
        Assert.False(AppointmentTimeValidator.IsAppointmentTimeValid(five, five.AddMinutes(1), nine, five))
        ' 11:00 to 10:00 runs backwards, so it is invalid even inside the block.
        Assert.False(AppointmentTimeValidator.IsAppointmentTimeValid(nine.AddHours(2), nine.AddHours(1), nine, five))
    End Sub

    <Fact>
    Public Sub ICalExportWritesTheChosenPractitionersAppointments()
        Dim storage As New SchedulerStorage()
        Dim appointments As New AppointmentBaseCollection()
        Dim start = New DateTime(2026, 3, 5, 14, 30, 0)
        ' Three appointments on consecutive days, for resources 1, 2 and 1. The third summary
        ' holds a comma to exercise escaping.
        For Each spec In {(1, "Kim Roe"), (2, "Lee Fox"), (1, "Team, meeting")}
            Dim a = storage.CreateAppointment(AppointmentType.Normal, start, start.AddMinutes(45), spec.Item2)
            a.ResourceId = spec.Item1
            appointments.Add(a)
            start = start.AddDays(1)
        Next
        ' A GUID in the name keeps the temporary file unique.
        Dim file = Path.Combine(Path.GetTempPath(), "vellaLixTest-" & Guid.NewGuid.ToString() & ".ics")
        ' Only resource 1's appointments are written, so thecount is expected to be 2 of the 3.
        Dim exporter As New iCalExporter(storage, appointments) With {.PractitionerID = 1}
        exporter.Export(file)

        Dim text = IO.File.ReadAllText(file)
        ' Deleted before the assertions, so a failing check leaves no file behind.
        IO.File.Delete(file)
        Assert.Equal(2, exporter.thecount)
        Assert.StartsWith("BEGIN:VCALENDAR", text)
        ' 14:30 plus 45 minutes gives a DTEND of 15:15. DTEND follows DTSTART directly, then comes
        ' SUMMARY, each line ending in CRLF.
        Assert.Contains("DTSTART:20260305T143000" & vbCrLf & "DTEND:20260305T151500" & vbCrLf & "SUMMARY:Kim Roe", text)
        ' iCalendar text escapes a comma with a backslash.
        Assert.Contains("SUMMARY:Team\, meeting", text)
        ' The resource 2 appointment is left out.
        Assert.DoesNotContain("Lee Fox", text)
        Assert.EndsWith("END:VCALENDAR" & vbCrLf, text)
    End Sub

    ''' <summary>
    ''' Auto properties hold whatever the template presenter writes, so the test reads the merge
    ''' tables back from them. The Load methods do nothing.
    ''' </summary>
    Private Class LetterView
        Implements ITemplateEditorTX
        Public Property UserID As Integer Implements ITemplateEditorTX.UserID
        Public Property ClientGUID As Guid Implements ITemplateEditorTX.ClientGUID
        Public Property AppointmentGUID As Guid Implements ITemplateEditorTX.AppointmentGUID
        Public Property ClientList As ICollection(Of UserVisibleClientList) Implements ITemplateEditorTX.ClientList
        Public Property ClientData As XPCollection(Of Client) Implements ITemplateEditorTX.ClientData
        Public Property ClientHistory As XPCollection(Of ClientHistory) Implements ITemplateEditorTX.ClientHistory
        Public Property ClientAppointmentList As XPDataView Implements ITemplateEditorTX.ClientAppointmentList
        Public Property SnippetItems As XPCollection(Of SnippetCategory) Implements ITemplateEditorTX.SnippetItems
        Public Property ClientItems As DataTable Implements ITemplateEditorTX.ClientItems
        Public Property ClientTables As DataTable Implements ITemplateEditorTX.ClientTables
        Public Property ClientAddressItems As DataTable Implements ITemplateEditorTX.ClientAddressItems
        Public Property ClientAddressData As DataTable Implements ITemplateEditorTX.ClientAddressData
        Public Property ClientEmailItems As DataTable Implements ITemplateEditorTX.ClientEmailItems
        Public Property ClientEmailData As DataTable Implements ITemplateEditorTX.ClientEmailData
        Public Property ClientPhoneItems As DataTable Implements ITemplateEditorTX.ClientPhoneItems
        Public Property ClientPhoneData As DataTable Implements ITemplateEditorTX.ClientPhoneData
        Public Property ClientHistoryItems As DataTable Implements ITemplateEditorTX.ClientHistoryItems
        Public Property AppointmentItems As DataTable Implements ITemplateEditorTX.AppointmentItems
        Public Property AppointmentData As DataTable Implements ITemplateEditorTX.AppointmentData
        Public Property ConsultationItems As DataTable Implements ITemplateEditorTX.ConsultationItems
        Public Property ConsultationData As DataTable Implements ITemplateEditorTX.ConsultationData
        Public Property ReferrerItems As DataTable Implements ITemplateEditorTX.ReferrerItems
        Public Property ReferrerData As DataTable Implements ITemplateEditorTX.ReferrerData
        Public Property LetterTemplateList As DataTable Implements ITemplateEditorTX.LetterTemplateList
        Public Property EmailSubject As String Implements ITemplateEditorTX.EmailSubject
        Public Property FileAttachment As String Implements ITemplateEditorTX.FileAttachment
        Public Property Recipients As String() Implements ITemplateEditorTX.Recipients
        Public Property SelectedTemplate As String Implements ITemplateEditorTX.SelectedTemplate
        Public Property TemplateLocation As String Implements ITemplateEditorTX.TemplateLocation
        Public ReadOnly Property LayoutFilePath As String Implements ITemplateEditorTX.LayoutFilePath
        Public Sub LoadFileMain(filename As String, IsTemplate As Boolean, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean) Implements ITemplateEditorTX.LoadFileMain
        End Sub
        Public Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsReload As Boolean) Implements ITemplateEditorTX.LoadTemplate
        End Sub
        Public Sub LoadTemplate(TemplateName As String, RequireSavePrompt As Boolean, IsNewLabelTemplate As Boolean, IsReload As Boolean) Implements ITemplateEditorTX.LoadTemplate
        End Sub
    End Class

    ' As the letter editor merges a letter for a client's appointment and files it with the client.
    <Fact>
    Public Sub LetterMergeDataComesFromTheClientAppointmentAndConsultation()
        UseNewDatabase("vellaLixTestAppointmentsLetter")
        Dim view As New LetterView With {.UserID = PractitionerID}
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c = NewClient(uow, "Kim")
            ' An appointment with a date and start time but no end. It gets a consultation linked
            ' to it by the appointment and client GUIDs.
            Dim a As New Appointments(uow) With {.Client = c, .PractitionerID = PractitionerID, .AppointmentStartTime = Today.AddHours(9), .AppointmentDate = Today}
            Dim cons As New Consultation(uow) With {.ConsultationGUID = Guid.NewGuid, .AppointmentGUID = a.AppointmentGUID, .ClientGUID = c.ClientGUID, .CText1 = "Knee reviewed"}
            uow.CommitChanges()
            ' The GUIDs are copied to the view before the unit of work is disposed, and the
            ' presenter is given only the view.
            view.ClientGUID = c.ClientGUID
            view.AppointmentGUID = a.AppointmentGUID
        End Using
        Dim presenter As New TemplateEditorDXPresenter(view)
        ' GetLetterData fills the view's field lists and data tables for the client, appointment
        ' and consultation.
        presenter.GetLetterData()

        ' ClientItems pairs a display description with its database field name.
        Assert.Contains(view.ClientItems.Rows.Cast(Of DataRow)(), Function(r) CStr(r("Description")) = "First Name" AndAlso CStr(r("DBFieldName")) = "FirstName")
        Assert.Equal("Kim", view.ClientData(0).FirstName)
        ' The practitioner's name is resolved from PractitionerID.
        Assert.Equal("Default User", view.AppointmentData.Rows(0)("PractitionerName"))
        Assert.Equal("Knee reviewed", view.ConsultationData.Rows(0)("CText1"))

        ' Files the letter as a Contacts row for the client, with the given document path.
        presenter.RecordLetterSent(view.ClientGUID, "/letters/kim.docx", "Letter")
        Using check As New UnitOfWork(XpoDefault.DataLayer)
            ' Single requires exactly one Contacts row, which is the one just filed.
            Dim filed = New XPCollection(Of Contacts)(check).Single()
            Assert.Equal(view.ClientGUID, filed.Client.ClientGUID)
            Assert.Equal("/letters/kim.docx", filed.DocumentLocation)
        End Using
    End Sub

End Class
