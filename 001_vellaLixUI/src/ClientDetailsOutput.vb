' Builds a two-column Field/Value table of one client's details and binds it to the report, with
' the practice name before the title and the client's name in the header. The constructor reads
' the client, health fund, addresses, phones and e-mails in one unit of work. Each value is added
' as a row through Add, which skips blanks. An unknown client GUID gives a report with no rows.
Imports DevExpress.Xpo

Namespace vellaLix.UI
''' <summary>
''' A client's details (name, birth, Medicare/DVA, health fund, addresses, phones and e-mails) as a
''' report to preview or print.
''' </summary>
Public Class ClientDetailsOutput

    Public Sub New(ClientGUID As Guid)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Dim details As New DataTable("ClientDetails")
        details.Columns.Add("Field", GetType(String))
        details.Columns.Add("Value", GetType(String))

        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As Data.Client = uow.GetObjectByKey(Of Data.Client)(ClientGUID)
            If c IsNot Nothing Then
                lblCount.Text = c.FullName
                Add(details, "Client ID", c.FriendlyClientID)
                Add(details, "Name", c.ClientFirstLastName)
                Add(details, "Preferred Name", c.PreferredName)
                ' Date.MinValue means no birth date, which is what ClientImport stores for a blank
                ' DateOfBirth, so no row is added in that case.
                If c.DateOfBirth <> Date.MinValue Then Add(details, "Date of Birth", String.Format("{0:d} (age {1})", c.DateOfBirth, c.ClientAge))
                Add(details, "Gender", c.Gender)
                ' The reference number is appended only when it is above zero; a reference of 2
                ' gives the number followed by " / 2".
                Add(details, "Medicare No", c.MedicareNo & If(c.MedicareReferenceNumber > 0, " / " & c.MedicareReferenceNumber, ""))
                Add(details, "DVA No", c.DVANumber)
                Dim fund As Data.HealthFund = uow.GetObjectByKey(Of Data.HealthFund)(c.HealthFundGUID)
                ' The fund name and member ID are joined with a space, so this row appears
                ' whenever the fund exists, even without a member ID.
                If fund IsNot Nothing Then Add(details, "Health Fund", fund.HealthFund_ & " " & c.HealthFundMemberID)
                For Each a As Data.Address In c.Addresses
                    Add(details, If(a.AddressType Is Nothing, "Address", a.AddressType.AddressType_ & " Address"),
                        String.Join(", ", {a.AddressLine1, a.AddressLine2, If(a.Postcode Is Nothing, "", a.Postcode.Suburb & " " & a.Postcode.Postcode_)}.Where(Function(s) Not String.IsNullOrWhiteSpace(s))))
                Next
                For Each p As Data.Phone In c.Phones
                    Add(details, If(p.PhoneType Is Nothing, "Phone", p.PhoneType.PhoneType_ & " Phone"), p.PhoneNo)
                Next
                For Each e As Data.Email In c.Emails
                    Add(details, "E-mail", e.EmailAddress)
                Next
                Add(details, "Notes", c.Notes)
            End If
        End Using

        Me.DataSource = details
        lblReportTitle.Text = String.Format("{0} - {1}", My.MyApplication.MPS.PracticeName, lblReportTitle.Text)
        ' The client's name goes in the report footer line only once, under the details.
        Me.ReportHeader.Controls.Add(lblCount)
        Me.ReportFooter.Controls.Remove(lblCount)
        ' lblCount, which holds the client's name, sits in the header 32 units down, below the
        ' title. The header is made 60 high to fit it.
        lblCount.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 32.0!)
        Me.ReportHeader.HeightF = 60.0!

    End Sub

    ''' <summary>
    ''' Empty values are left out.
    ''' </summary>
    Private Shared Sub Add(table As DataTable, field As String, value As String)
        If Not String.IsNullOrWhiteSpace(value) Then table.Rows.Add(field, value.Trim)
    End Sub

End Class
End Namespace
