' Fills the view's quote list on demand. FillQuoteList reads the Quote entries in the view's date
' range through a fresh unit of work. For each quote it adds up its items' rebate, counts the
' items with no benefit, takes the first booked appointment and looks up the practitioner and
' location by ID. It adds one row per quote to a table that the view receives inside a DataSet.
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

''' <summary>
''' The quotes (general ledger entries of type Quote) made between the view's dates, with their
''' status, the appointment booked against them and the Medicare rebate of their items.
''' </summary>
Public Class QuotesPresenter

    Private _view As IQuotes

    Public Sub New(ByVal view As IQuotes)
        _view = view
    End Sub

    Public Sub FillQuoteList()
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim fromDate As Date = CDate(_view.FromDate).Date
        ' The upper bound is the day after ToDate and is compared with < below, so the whole last
        ' day is included: 1 March to 3 March covers times up to, but not including, 4 March
        ' 00:00.
        Dim toDate As Date = CDate(_view.ToDate).Date.AddDays(1)
        Dim table As New DataTable("Quotes")
        With table.Columns
            .Add("GLGUID", GetType(Guid))
            .Add("GLID", GetType(Integer))
            .Add("FirstName", GetType(String))
            .Add("LastName", GetType(String))
            .Add("GLTransactionDateTime", GetType(DateTime))
            .Add("Status", GetType(String))
            .Add("BookedDate", GetType(DateTime))
            .Add("GLAmount", GetType(Decimal))
            .Add("RebateAmount", GetType(Decimal))
            .Add("NoClaimItems", GetType(Integer))
            .Add("Practitioner", GetType(String))
            .Add("Location", GetType(String))
            .Add("HealthFund", GetType(String))
        End With
        Dim quotes As New XPCollection(Of GeneralLedger)(uow,
            CriteriaOperator.Parse("[GLTransactionTypeID] = ? And [GLTransactionDateTime] >= ? And [GLTransactionDateTime] < ?", CInt(ApplicationEnums.GLTransactionType.Quote), fromDate, toDate),
            New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
        For Each q As GeneralLedger In quotes
            Dim items As New XPCollection(Of InvoicesItems)(uow, CriteriaOperator.Parse("[GeneralLedger.GLGUID] = ?", q.GLGUID))
            Dim rebate As Decimal = 0
            Dim noClaim As Integer = 0
            Dim booked As Object = DBNull.Value
            For Each ii As InvoicesItems In items
                Dim item = uow.GetObjectByKey(Of Items)(ii.ItemGUID)
                ' An item missing from Items, or with a zero MBSBenefit85, counts as not
                ' claimable; otherwise its benefit times the quantity adds to the rebate, so a
                ' benefit of 40 with quantity 2 adds 80.
                If item Is Nothing OrElse item.MBSBenefit85 = 0 Then
                    noClaim += 1
                Else
                    rebate += item.MBSBenefit85 * ii.ItemQuantity
                End If
                ' Only the first item with an appointment sets BookedDate, which stays DBNull when
                ' no item is booked.
                If ii.Appointment IsNot Nothing AndAlso booked Is DBNull.Value Then booked = ii.Appointment.AppointmentStartTime
            Next
            Dim practitioner = uow.FindObject(Of Users)(CriteriaOperator.Parse("[UserID] = ?", q.GLPractitionerID))
            Dim location = uow.FindObject(Of Locations)(CriteriaOperator.Parse("[LocationID] = ?", q.GLLocationID))
            table.Rows.Add(q.GLGUID, q.GLID, If(q.Client Is Nothing, "", q.Client.FirstName), If(q.Client Is Nothing, "", q.Client.LastName), q.GLTransactionDateTime,
                           CType(q.InvoiceStatus, ApplicationEnums.InvoiceStatus).ToString(), booked, q.GLAmount, rebate, noClaim,
                           If(practitioner Is Nothing, "", practitioner.UserFirstLastName), If(location Is Nothing, "", location.Location),
                           If(q.HealthFund Is Nothing, "", q.HealthFund.HealthFund_))
        Next
        Dim ds As New DataSet("QuoteList")
        ds.Tables.Add(table)
        _view.QuoteList = ds
    End Sub

End Class
