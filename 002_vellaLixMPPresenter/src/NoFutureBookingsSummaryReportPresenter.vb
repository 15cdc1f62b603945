' Lists clients whose latest booked appointment lies in the view's date range and has already
' started, so nothing is booked for them after it. GetNoFutureAppointmentList loads every
' uncancelled type-1 appointment that has a client and groups them by client. It keeps each
' group's latest appointment and fills one row with it and the client's contact details, then
' hands the table to the view.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' The clients whose last appointment falls between the view's dates and who have nothing booked
''' after it: one row per client with that last appointment and the client's contact details.
''' </summary>
Public Class NoFutureBookingsSummaryReportPresenter

    Private _view As IAppointmentSummaryReport

    Public Sub New(ByVal view As IAppointmentSummaryReport)
        _view = view
    End Sub

    Public Sub GetNoFutureAppointmentList(ByVal includeInactiveClients As Boolean)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim table As New DataTable("Appointments")
        With table.Columns
            .Add("AppointmentGUID", GetType(Guid))
            .Add("ClientGUID", GetType(Guid))
            .Add("ClientFirstLastName", GetType(String))
            .Add("DateOfBirth", GetType(DateTime))
            .Add("AppointmentDate", GetType(DateTime))
            .Add("AppointmentStartTime", GetType(DateTime))
            .Add("AppointmentEndTime", GetType(DateTime))
            .Add("Item", GetType(Guid))
            .Add("ItemDescription", GetType(String))
            .Add("Location", GetType(String))
            .Add("PractitionerFullName", GetType(String))
            .Add("EmailAddress", GetType(String))
            .Add("HomePhoneNo", GetType(String))
            .Add("WorkPhoneNo", GetType(String))
            .Add("MobilePhoneNo", GetType(String))
            .Add("HomeAddress", GetType(String))
            .Add("Inactive", GetType(Boolean))
        End With
        ' All matching appointments are loaded into memory; the grouping and the latest-per-client
        ' choice are done in LINQ, not in the database.
        Dim appointments As New XPCollection(Of Appointments)(uow, CriteriaOperator.Parse("[AppointmentCancelled] = False And Not IsNull([Client]) And [AppointmentTypeID] = 1"))
        For Each byClient In appointments.GroupBy(Function(a) a.Client.ClientGUID)
            Dim last = byClient.OrderByDescending(Function(a) a.AppointmentStartTime).First()
            ' The range test uses whole days at both ends, so a last appointment at 16:00 on
            ' EndDate is kept.
            If last.AppointmentStartTime.Date < _view.StartDate.Date OrElse last.AppointmentStartTime.Date > _view.EndDate.Date Then Continue For
            ' A latest appointment still to come means the client has a future booking, so the
            ' client is skipped.
            If last.AppointmentStartTime > Now Then Continue For
            Dim c = last.Client
            ' Only clients with the Archived entry type count as inactive, and they are dropped
            ' unless includeInactiveClients is set.
            Dim inactive = (c.ClientEntryTypeID = CEntryType.Archived)
            If inactive AndAlso Not includeInactiveClients Then Continue For
            Dim practitioner = uow.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", last.PractitionerID))
            Dim location = uow.FindObject(Of Locations)(CriteriaOperator.Parse("[LocationID] = ?", last.AppointmentLocationID))
            ' With no item on the appointment, the Item column gets DBNull and the description an
            ' empty string.
            table.Rows.Add(last.AppointmentGUID, c.ClientGUID, c.ClientFirstLastName, c.DateOfBirth, last.AppointmentDate, last.AppointmentStartTime, last.AppointmentEndTime,
                           If(last.AppointmentItemGUID Is Nothing, CObj(DBNull.Value), last.AppointmentItemGUID.ItemGUID),
                           If(last.AppointmentItemGUID Is Nothing, "", last.AppointmentItemGUID.ItemDescription),
                           If(location Is Nothing, "", location.Location), If(practitioner Is Nothing, "", practitioner.UserFirstLastName),
                           ReminderSender.EmailAddress(c), PhoneOfType(c, "home"), PhoneOfType(c, "work"), ReminderSender.MobileNumber(c),
                           c.HomeAddress_SingleLine, inactive)
        Next
        _view.AppointmentList = table
    End Sub

    ''' <summary>
    ''' The client's first number whose phone type's name holds the word (home, work), or "".
    ''' </summary>
    Private Shared Function PhoneOfType(ByVal client As Client, ByVal word As String) As String
        For Each p As Phone In client.Phones
            ' The match is a lowercase substring of the type name, so a type named "Home Phone"
            ' matches "home". Empty types or numbers are skipped, and the first match in Phones
            ' order wins.
            If p.PhoneType IsNot Nothing AndAlso If(p.PhoneType.PhoneType_, "").ToLowerInvariant().Contains(word) AndAlso Not String.IsNullOrEmpty(p.PhoneNo) Then Return p.PhoneNo
        Next
        Return ""
    End Function

End Class
