' Builds the client analysis report in one pass and hands it to the view as two datasets. The
' first is a "Client" table with one or more rows per client. The second is an "Address" table
' with one row per address, and ClientGUID is the only link between the two. GetReportData reads
' the month filter and user ID from the stored view. It then walks the current clients in a
' short-lived session, drops those the user may not see or that lack a recent appointment, and
' spreads each remaining client's lists over rows.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' The client analysis report: the current clients the user may see, with their medical
''' conditions, medications, supplements and referral reasons. With a filter value of N months
''' only clients with an appointment in the last N months (up to now) are listed; 0 lists all.
''' A client gets as many rows as its longest list, the lists side by side.
''' </summary>
Public Class ClientReportsPresenter

    Private _view As IClientReports

    Public Sub New(ByVal view As IClientReports)
        _view = view
    End Sub

    Public Sub GetReportData()
        Dim dt As New DataTable("Client")
        For Each name In {"FirstName", "LastName", "Gender", "Ethnicity", "SupplementDescription", "Medication", "MedicalConditionDescription", "ReferralReason"}
            dt.Columns.Add(name, GetType(String))
        Next
        dt.Columns.Add("ClientGUID", GetType(Guid))
        dt.Columns.Add("DateOfBirth", GetType(Date))
        dt.Columns.Add("MailingList", GetType(Boolean))
        ' Address rows are added by position at the foot of the loop, so these columns must stay
        ' in the order ClientGUID, address lines, suburb, state, postcode.
        Dim addresses As New DataTable("Address")
        addresses.Columns.Add("ClientGUID", GetType(Guid))
        For Each name In {"AddressLine1", "AddressLine2", "Suburb", "StateRegion", "Postcode"}
            addresses.Columns.Add(name, GetType(String))
        Next

        Dim months As Integer = _view.FilterValue
        ' The related collections (appointments, referrals, addresses) are all read inside this
        ' block, before the session is disposed.
        Using s As New Session(XpoDefault.DataLayer)
            Dim visible = VisibleClients(s, _view.UserID)
            For Each c As Client In SortedList(Of Client)(s, "LastName", New BinaryOperator("ClientEntryTypeID", CInt(CEntryType.CurrentClient)))
                ' When VisibleClients returns Nothing, no client is dropped for visibility.
                If visible IsNot Nothing AndAlso Not visible.Contains(c.ClientGUID) Then Continue For
                ' Only past or present appointments count. With months = 3, an appointment from
                ' midnight three months before today up to this moment keeps the client, and a
                ' future one does not. A value of 0 skips this test.
                If months > 0 AndAlso Not c.Appointments.Cast(Of Appointments).Any(Function(a) a.AppointmentDate <= Now AndAlso a.AppointmentDate >= Today.AddMonths(-months)) Then Continue For

                Dim clientCriteria = CriteriaOperator.Parse("[Client.ClientGUID] = ?", c.ClientGUID)
                Dim conditions = New XPCollection(Of ClientMedicalConditions)(s, clientCriteria).Cast(Of ClientMedicalConditions).Where(Function(x) x.MedicalConditions IsNot Nothing).Select(Function(x) x.MedicalConditions.MedicalConditionDescription).ToList
                Dim medications = New XPCollection(Of ClientMedications)(s, clientCriteria).Cast(Of ClientMedications).Where(Function(x) x.Medications IsNot Nothing).Select(Function(x) x.Medications.Medication).ToList
                Dim supplements = New XPCollection(Of ClientSupplements)(s, clientCriteria).Cast(Of ClientSupplements).Where(Function(x) x.Supplements IsNot Nothing).Select(Function(x) x.Supplements.SupplementDescription).ToList
                ' Referral reasons are de-duplicated because several referrals may share one.
                ' Conditions, medications and supplements keep any repeats.
                Dim reasons = c.Referrals.Cast(Of Referral).Where(Function(x) x.ReferralReason IsNot Nothing).Select(Function(x) x.ReferralReason.ReferralReason_).Distinct.ToList
                ' An empty EthnicityGUID means no ethnicity, so no lookup is made.
                Dim ethnicity As Ethnicity = If(c.EthnicityGUID = Guid.Empty, Nothing, s.GetObjectByKey(Of Ethnicity)(c.EthnicityGUID))

                ' Math.Max(1, …) keeps a client with empty lists on one row. With 2 conditions, 3
                ' medications, no supplements and 1 reason, 3 rows are made: row 0 holds a
                ' condition, a medication and the reason, row 1 a condition and a medication, and
                ' row 2 only a medication.
                Dim rows As Integer = Math.Max(1, {conditions.Count, medications.Count, supplements.Count, reasons.Count}.Max)
                For i As Integer = 0 To rows - 1
                    Dim row = dt.NewRow
                    row("ClientGUID") = c.ClientGUID
                    row("FirstName") = c.FirstName
                    row("LastName") = c.LastName
                    ' Date.MinValue stands for an unknown birth date and leaves the cell DBNull.
                    If c.DateOfBirth <> Date.MinValue Then row("DateOfBirth") = c.DateOfBirth
                    row("Gender") = c.Gender
                    row("MailingList") = c.MailingList
                    row("Ethnicity") = If(ethnicity Is Nothing, Nothing, ethnicity.Ethnicity_)
                    row("MedicalConditionDescription") = If(i < conditions.Count, conditions(i), Nothing)
                    row("Medication") = If(i < medications.Count, medications(i), Nothing)
                    row("SupplementDescription") = If(i < supplements.Count, supplements(i), Nothing)
                    row("ReferralReason") = If(i < reasons.Count, reasons(i), Nothing)
                    dt.Rows.Add(row)
                Next

                For Each a As Address In c.Addresses
                    ' Addresses are added once per client, not once per report row. A missing
                    ' postcode leaves suburb, state and postcode empty.
                    addresses.Rows.Add(c.ClientGUID, a.AddressLine1, a.AddressLine2,
                                       If(a.Postcode Is Nothing, Nothing, a.Postcode.Suburb),
                                       If(a.Postcode Is Nothing OrElse a.Postcode.StateRegion Is Nothing, Nothing, a.Postcode.StateRegion.StateRegion),
                                       If(a.Postcode Is Nothing, Nothing, a.Postcode.Postcode_))
                Next
            Next
        End Using

        Dim report As New DataSet("ClientReport")
        report.Tables.Add(dt)
        Dim addressSet As New DataSet("ClientAddresses")
        addressSet.Tables.Add(addresses)
        _view.AddressList = addressSet
        _view.ReportData = report
    End Sub

End Class
