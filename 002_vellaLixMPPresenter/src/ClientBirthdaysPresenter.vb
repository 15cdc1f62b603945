Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Lists the current clients whose birthday falls between the view's start and end dates (both
''' included; the range may cross the new year), with the age they turn, their practitioner and
''' their appointments. Only clients the view's user may see are listed.
''' </summary>
Public Class ClientBirthdaysPresenter

    Private _view As IClientBirthdays

    Public Sub New(ByVal view As IClientBirthdays)
        _view = view
    End Sub

    Public Sub GetClientBirthdays()
        Dim dt As New DataTable("ClientBirthdays")
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("ClientFirstLastName", GetType(String))
        dt.Columns.Add("DateOfBirth", GetType(Date))
        dt.Columns.Add("ClientAge", GetType(Integer))
        dt.Columns.Add("Deceased", GetType(Boolean))
        dt.Columns.Add("ClientPractitioner", GetType(String))
        dt.Columns.Add("LastAppointmentDate", GetType(Date))
        dt.Columns.Add("AppointmentQty", GetType(Integer))

        Dim startDate As Date = _view.StartDate.Date
        Dim endDate As Date = _view.EndDate.Date
        Using s As New Session(XpoDefault.DataLayer)
            Dim visible = VisibleClients(s, _view.UserID)
            Dim clients As New XPCollection(Of Client)(s, New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.CurrentClient)),
                                                       New SortProperty("LastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
            For Each c As Client In clients
                If visible IsNot Nothing AndAlso Not visible.Contains(c.ClientGUID) Then Continue For
                If c.DateOfBirth = Date.MinValue Then Continue For
                Dim birthday As Date = BirthdayInRange(c.DateOfBirth, startDate, endDate)
                If birthday = Date.MinValue Then Continue For

                Dim practitioner As Users = If(c.ClientPractitionerID = 0, Nothing, s.GetObjectByKey(Of Users)(c.ClientPractitionerID))
                Dim appointments = c.Appointments.Cast(Of Appointments).Where(Function(a) Not a.AppointmentCancelled).ToList
                Dim row = dt.NewRow
                row("ClientGUID") = c.ClientGUID
                row("ClientFirstLastName") = c.ClientFirstLastName
                row("DateOfBirth") = c.DateOfBirth
                row("ClientAge") = birthday.Year - c.DateOfBirth.Year
                row("Deceased") = c.Deceased
                row("ClientPractitioner") = If(practitioner Is Nothing, "", practitioner.UserFirstLastName)
                If appointments.Count > 0 Then row("LastAppointmentDate") = appointments.Max(Function(a) a.AppointmentDate)
                row("AppointmentQty") = appointments.Count
                dt.Rows.Add(row)
            Next
        End Using
        _view.CLientBirthdaysList = dt
    End Sub

    ''' <summary>
    ''' The client's birthday that falls in the range, or Date.MinValue. A 29 February birthday is
    ''' kept on 28 February in other years.
    ''' </summary>
    Private Shared Function BirthdayInRange(ByVal dateOfBirth As Date, ByVal startDate As Date, ByVal endDate As Date) As Date
        For year As Integer = startDate.Year To endDate.Year
            If year < dateOfBirth.Year Then Continue For
            Dim day As Integer = Math.Min(dateOfBirth.Day, Date.DaysInMonth(year, dateOfBirth.Month))
            Dim birthday As New Date(year, dateOfBirth.Month, day)
            If birthday >= startDate AndAlso birthday <= endDate Then Return birthday
        Next
        Return Date.MinValue
    End Function

End Class
