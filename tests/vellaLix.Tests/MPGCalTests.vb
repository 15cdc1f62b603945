' Checks that an appointment pushed through MPGCal.Main shows up in the user's calendar with the
' client's name and start time, and that deleting it leaves the calendar empty. The user record
' first gets an issued access code. One MPGCal.Main exchanges that code for a token, which is
' saved on the user. A second instance then does the add and delete, and the calendar client reads
' back with that saved token.
Imports CalteBex
Imports DevExpress.Xpo
Imports vellaLix.Data

' MPGCal: a practitioner's appointments in the practitioner's Google calendar (its stand-in).
Public Class MPGCalTests

    <Fact>
    Public Sub AppointmentIsAddedToAndDeletedFromTheCalendar()
        TestDatabase.CreateDatabase("vellaLixTestGCal")
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(Config.GetXPOConn, DB.AutoCreateOption.SchemaOnly)
        ' A fresh login per run also serves as the calendar id, so the final empty check sees only
        ' this test's events.
        Dim login = "gcal" & Guid.NewGuid.ToString("N") & "@example.com"
        Dim userID As Integer, apptID As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            ' The user has been through Google's consent page and entered the access code.
            Dim u As New Users(uow) With {.UserFirstName = "Pat", .UserLastName = "Kim", .GoogleLogin = login, .GCalId = login,
                .UnEncryptedGooglePW = GoogleCalendar.OAuth.IssueCode(login), .GoogleSyncEnabled = True}
            ' The user is committed before its UserID is read and used as the appointment's
            ' practitioner.
            uow.CommitChanges()
            userID = u.UserID
            Dim appt As New Appointments(uow) With {.PractitionerID = userID, .Client = New Client(uow) With {.FirstName = "Ann", .LastName = "Lee"},
                .AppointmentDate = Today, .AppointmentStartTime = Today.AddHours(9), .AppointmentEndTime = Today.AddHours(10)}
            apptID = appt.AppointmentGUID
            uow.CommitChanges()
            ' The token is saved and committed because the later MPGCal.Main and the calendar
            ' client read it from the database.
            u.GoogleToken = New MPGCal.Main(userID, Nothing, False).GetTokenFromAccessCode()
            uow.CommitChanges()
        End Using

        Dim gcal As New MPGCal.Main(userID, Nothing, False)
        gcal.AddOrUpdateAppointment(apptID)
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim calendar As New GoogleCalendar.CalendarService(uow.GetObjectByKey(Of Users)(userID).GoogleToken)
            Dim ev = calendar.Get(login, uow.GetObjectByKey(Of Appointments)(apptID).GoogleEventID)
            Assert.Equal("Ann Lee", ev.Summary)
            Assert.Equal(Today.AddHours(9), ev.Start)
            gcal.DeleteAppointment(apptID)
            Assert.Empty(calendar.List(login))
        End Using
    End Sub

End Class
