' Drives the real appointment book through MainForm in a fresh database. Two practitioners are
' seeded with one client appointment each, and the book is opened from the ribbon. Cells are
' clicked by finding them through the scheduler's hit testing and then invoking the control's
' protected mouse handlers. Dialogs raised along the way go through Dialogs.Answer, and the tests
' assert on what it returns. Each test closes MainForm in Finally.
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports vellaLix.Data
Imports vellaLix.UI

' The appointment book (AppointmentBookView in MainForm), booking through its edit form
' (AppointmentEditView_Grid) and the daily appointment list (ApptBook_DailyReport), driven as a
' user does behind the licence check.
Public Class AppointmentBookTests

    Private Shared ReadOnly Day As New Date(2026, 3, 10)

    ' Pat Lee (signed in at the rooms) and Sam Roe, who works 8:00-18:00 on Day, are practitioners
    ' whose calendars Pat sees; Mia sees Pat at 9:00 and Ken sees Sam at 10:00 on Day. Returns
    ' Sam's UserID.
    Private Shared Function BookTwoPractitioners(dbName As String) As Integer
        ' The three startup options are cleared so MainForm opens without the wizard, the book or
        ' client details, which leaves OpenBook to open the book itself.
        ProgramStart.LogInAtRooms(dbName)
        Global.My.MyApplication.MPS.RunStartupWizard = False
        Global.My.MyApplication.MPS.ShowAppointmentBookOnStartup = False
        Global.My.MyApplication.MPS.ShowClientDetailsOnStartup = False
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim pat = uow.GetObjectByKey(Of Users)(Global.My.MyApplication.CurrentUser.UserID)
            Dim sam As New Users(uow) With {.UserFirstName = "Sam", .UserLastName = "Roe", .UserEnabled = True, .RoleID = pat.RoleID}
            ' Committed before the loops so the new user has its UserID, which is used below as a
            ' CalendarOrder and a PractitionerID.
            uow.CommitChanges()
            For Each p In {pat, sam}
                ' Creating the object in uow is enough for the commit below to save it, so the
                ' variable is not needed afterwards.
                Dim cv As New CalendarVisibility(uow) With {.User = pat, .Practitioner = p, .ShowCalendar = True, .CalendarOrder = p.UserID}
            Next
            ' Each record gives a client's first name, a practitioner and a start hour. Every
            ' appointment lasts 30 minutes, for example 9:00 to 9:30.
            For Each visit In {New With {.First = "Mia", .Who = pat, .At = 9}, New With {.First = "Ken", .Who = sam, .At = 10}}
                Dim c As New Client(uow) With {.FirstName = visit.First, .LastName = "Rossi", .ClientEntryTypeID = CEntryType.CurrentClient}
                Dim a As New Appointments(uow) With {.Client = c, .PractitionerID = visit.Who.UserID, .AppointmentDate = Day,
                                                     .AppointmentStartTime = Day.AddHours(visit.At), .AppointmentEndTime = Day.AddHours(visit.At).AddMinutes(30), .AppointmentNotes = ""}
            Next
            ' Only the second practitioner gets a working block, from 8:00 to 18:00. The refusal
            ' test books at 18:00, which is the block's end, and under the edge rule tested in
            ' AppointmentsTests that start falls outside.
            Dim samWorks As New Data.PractitionerSchedule(uow) With {.ResourceID = sam.UserID, .StartDate = Day.AddHours(8), .EndDate = Day.AddHours(18),
                                                                 .Subject = "Available", .Status = AppointmentStatusType.Busy}
            uow.CommitChanges()
            Return sam.UserID
        End Using
    End Function

    ' Shows MainForm as the start does, then opens the appointment book from its ribbon and picks
    ' Day in its date navigator.
    Private Shared Function OpenBook(ByRef main As MainForm) As AppointmentBookView
        ' ShowMainForm fills main through ByRef. An empty result means no dialog came up while the
        ' form opened.
        Assert.Empty(ProgramStart.ShowMainForm(main))
        ' VB does not let a lambda use a ByRef parameter, so the form is copied to a local first.
        Dim shown = main
        Assert.Empty(Dialogs.Answer(Sub() shown.barbtnitmAppointments.PerformClick()))
        main.DateNavigator1.SetDate(Day)
        ' Lets pending messages run, so the book has opened and followed the date change before it
        ' is looked up by form name.
        Application.DoEvents()
        Return DirectCast(Application.OpenForms("AppointmentBookView"), AppointmentBookView)
    End Function

    ' Points the mouse at the book's time cell of the practitioner at the time and clicks it with
    ' the button (OnMouseDown, OnMouseUp, then the handlers named), as a user does.
    Private Shared Sub ClickCell(sch As SchedulerControl, practitionerID As Integer, time As Date, button As MouseButtons, ParamArray more() As String)
        ' Probes the control every 4 pixels; an 800 by 600 control gives 200 by 150 points. The
        ' first point whose hit is a cell of that practitioner starting exactly at the time is
        ' kept. First throws when no such cell is visible, so the time must fall on a cell
        ' boundary.
        Dim pt = (From x In Enumerable.Range(0, sch.Width \ 4) From y In Enumerable.Range(0, sch.Height \ 4)
                  Let p = New System.Drawing.Point(x * 4, y * 4) Let hit = sch.ActiveView.ViewInfo.CalcHitInfo(p, False)
                  Where hit.HitTest = SchedulerHitTest.Cell AndAlso CInt(hit.Resource.Id) = practitionerID AndAlso hit.Interval.Start = time Select p).First()
        Cursor.Position = sch.PointToScreen(pt)
        Dim args As New MouseEventArgs(button, 1, pt.X, pt.Y, 0)
        For Each name In {"OnMouseDown", "OnMouseUp"}.Concat(more)
            ' The On* methods are protected members of Control, so they are found on Control by
            ' reflection. They are invoked on the scheduler in the listed order, all with the same
            ' arguments.
            GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(sch, {args})
        Next
    End Sub

    <Fact>
    Public Sub AppointmentBookShowsTheDaysAppointmentsUnderTheirPractitioners()
        BookTwoPractitioners("vellaLixTestApptBookShows")
        Dim main As MainForm = Nothing
        Try
            Dim sch = OpenBook(main).schAppointments
            Assert.Equal(Day, sch.VisibleInterval.Start)
            ' Maps each shown practitioner's caption to the client first name of that
            ' practitioner's one appointment in view. Single throws if a practitioner shows none
            ' or more than one.
            Dim shown = sch.ActiveView.GetFilteredResources().Cast(Of Resource)().ToDictionary(Function(r) r.Caption,
                Function(r) sch.DataStorage.GetAppointments(sch.VisibleInterval).Where(Function(a) CInt(a.ResourceId) = CInt(r.Id)).
                    Select(Function(a) DirectCast(a.CustomFields("Client"), Client).FirstName).Single())
            Assert.Equal("Mia", shown("Pat Lee"))
            Assert.Equal("Ken", shown("Sam Roe"))
            Assert.Equal(2, shown.Count)
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

    ' Double-clicks the practitioner's time in the book; in the edit form that opens, picks the
    ' client and clicks OK. Every other dialog is answered with answer. Returns what was shown.
    Private Shared Function BookThroughEditForm(practitionerID As Integer, time As Date, client As Object, answer As DialogResult) As List(Of String)
        Dim main As MainForm = Nothing
        Try
            Dim sch = OpenBook(main).schAppointments
            ' The double click opens the edit form. The handler sets the client and presses OK,
            ' and any later message is answered with answer.
            Return Dialogs.Answer(Sub() ClickCell(sch, practitionerID, time, MouseButtons.Left, "OnMouseDoubleClick"), answer,
                Sub(f)
                    Dim edit = DirectCast(f, AppointmentEditView_Grid)
                    edit.cboClients.EditValue = client
                    edit.btnOK.PerformClick()
                End Sub)
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Function

    Private Shared Function NewClient(first As String) As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.FirstName = first, .LastName = "Lindqvist", .ClientEntryTypeID = CEntryType.CurrentClient}
            uow.CommitChanges()
            Return c.ClientGUID
        End Using
    End Function

    Private Shared Function AppointmentsOf(clientGUID As Guid) As List(Of Appointments)
        ' A fresh unit of work reads from the database, so only committed appointments are
        ' counted. The filter runs in memory over all appointments.
        Return New XPCollection(Of Appointments)(New UnitOfWork(XpoDefault.DataLayer)).Where(Function(a) a.Client.ClientGUID = clientGUID).ToList()
    End Function

    <Fact>
    Public Sub DoubleClickOnAPractitionersTimeBooksTheClientThroughTheEditForm()
        Dim samID = BookTwoPractitioners("vellaLixTestApptBookBooks")
        Dim ava = NewClient("Ava")
        Assert.Equal({"AppointmentEditView_Grid"}, BookThroughEditForm(samID, Day.AddHours(11), ava, DialogResult.OK))
        Dim booked = AppointmentsOf(ava).Single()
        Assert.Equal(samID, booked.PractitionerID)
        Assert.Equal(Day.AddHours(11), booked.AppointmentStartTime)
    End Sub

    <Fact>
    Public Sub EditFormSavesNothingWithoutAClientOrOutsideWorkingHoursRefused()
        Dim samID = BookTwoPractitioners("vellaLixTestApptBookRefused")
        Dim said = BookThroughEditForm(samID, Day.AddHours(11), Nothing, DialogResult.Cancel)
        ' Entry 0 is the edit form itself, as the booking test shows, so the message refusing the
        ' empty client is entry 1.
        Assert.Equal("No Client Selected: You must select a Client before setting the Appointment", said(1))

        ' Sam's hours end at 18:00: asked whether to book after them, the user answers No.
        Dim ava = NewClient("Ava")
        said = BookThroughEditForm(samID, Day.AddHours(18), ava, DialogResult.No)
        Assert.StartsWith("Validate Start/End Times: The Appointment time falls outside of the usual Working Hours.", said(1))
        ' Answering No saves nothing: the client has no appointment, and only the two seeded
        ' appointments remain.
        Assert.Empty(AppointmentsOf(ava))
        Assert.Equal(2, New XPCollection(Of Appointments)(New UnitOfWork(XpoDefault.DataLayer)).Count)
    End Sub

    <Fact>
    Public Sub DailyListOfAPractitionersDayPreviewsTheirAppointments()
        BookTwoPractitioners("vellaLixTestApptBookDayList")
        Dim main As MainForm = Nothing
        Try
            Dim book = OpenBook(main)
            ' A right click on the signed-in practitioner's 14:00 cell chooses the practitioner
            ' and day that the context menu's daily list uses.
            ClickCell(book.schAppointments, Global.My.MyApplication.CurrentUser.UserID, Day.AddHours(14), MouseButtons.Right)
            Assert.Empty(Dialogs.Answer(Sub() book.mnuItmDailyApptList.GenerateClickEvent()))
            Using preview = Application.OpenForms.OfType(Of DevExpress.XtraPrinting.PrintPreviewFormStub)().Single()
                Assert.Contains("Mia", preview.Body.Text)
                Assert.DoesNotContain("Ken", preview.Body.Text)
            End Using
        Finally
            ProgramStart.CloseMainForm(main)
        End Try
    End Sub

End Class
