Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports vellaLix.Data

''' <summary>
''' Quotes and appointments: a quote is linked to an appointment when one of its items names
''' the appointment. A linked quote becomes the appointment's invoice when it is converted.
''' </summary>
Partial Public Class AppointmentBookPresenter

    Private Shared Function QuoteItemsOf(ByVal uow As Session, ByVal appointment As Appointments) As XPCollection(Of InvoicesItems)
        Return New XPCollection(Of InvoicesItems)(uow, CriteriaOperator.Parse("[Appointment.AppointmentGUID] = ? And [GeneralLedger.GLTransactionTypeID] = ?",
                                                                              appointment.AppointmentGUID, CInt(ApplicationEnums.GLTransactionType.Quote)))
    End Function

    Public Function IsAppointmentLinkedToQuote(ByVal appointment As Appointments) As Boolean
        If appointment Is Nothing Then Return False
        Return QuoteItemsOf(New UnitOfWork(XpoDefault.DataLayer), appointment).Count > 0
    End Function

    ''' <summary>
    ''' The appointment's client's quotes that no appointment is linked to yet, leaving out void ones.
    ''' </summary>
    Public Function GetUnlinkedQuotes(ByVal appointment As Appointments) As XPCollection(Of GeneralLedger)
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim quotes As New XPCollection(Of GeneralLedger)(uow, CriteriaOperator.Parse("[GLTransactionTypeID] = ? And [Client.ClientGUID] = ? And [InvoiceStatus] <> ?",
                                                                                   CInt(ApplicationEnums.GLTransactionType.Quote), appointment.Client.ClientGUID, CInt(ApplicationEnums.InvoiceStatus.Void)),
                                                         New SortProperty("GLTransactionDateTime", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each q As GeneralLedger In quotes.ToList()
            If q.InvoicesItems.Any(Function(i) i.Appointment IsNot Nothing) Then quotes.Remove(q)
        Next
        Return quotes
    End Function

    ''' <summary>
    ''' The unlinked quotes as a master table (with a Selected tick) and their items as its detail.
    ''' </summary>
    Public Function GetUnlinkedQuotesDataSet(ByVal appointment As Appointments) As DataSet
        Dim quotes As DataTable = New DataTable("Quotes")
        With quotes.Columns
            .Add("Selected", GetType(Boolean))
            .Add("GLGUID", GetType(Guid))
            .Add("ClientGUID", GetType(Guid))
            .Add("GLID", GetType(Integer))
            .Add("GLTransactionDateTime", GetType(DateTime))
            .Add("GLAmount", GetType(Decimal))
        End With
        Dim items As DataTable = New DataTable("Items")
        With items.Columns
            .Add("GLGUID", GetType(Guid))
            .Add("ItemOrder", GetType(Integer))
            .Add("InvoiceItemGuid", GetType(Guid))
            .Add("InvoiceItemCode", GetType(String))
            .Add("InvoiceItemDescription", GetType(String))
            .Add("InvoiceItemSellPrice", GetType(Decimal))
        End With
        For Each q As GeneralLedger In GetUnlinkedQuotes(appointment)
            quotes.Rows.Add(False, q.GLGUID, q.Client.ClientGUID, q.GLID, q.GLTransactionDateTime, q.GLAmount)
            For Each i As InvoicesItems In q.InvoicesItems.OrderBy(Function(x) x.ItemOrder)
                items.Rows.Add(q.GLGUID, i.ItemOrder, i.InvoiceItemGUID, i.InvoiceItemCode, i.InvoiceItemDescription, i.InvoiceItemSellPrice)
            Next
        Next
        Dim ds As New DataSet("UnlinkedQuotes")
        ds.Tables.Add(quotes)
        ds.Tables.Add(items)
        ds.Relations.Add("InvoicesItems", quotes.Columns("GLGUID"), items.Columns("GLGUID"))
        Return ds
    End Function

    ''' <summary>
    ''' The quote linked to the appointment becomes a draft invoice with the next invoice number.
    ''' False when no quote is linked.
    ''' </summary>
    Public Function ConvertQuoteToInvoice(ByVal appointment As Appointments) As Boolean
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim item As InvoicesItems = QuoteItemsOf(uow, appointment).FirstOrDefault()
        If item Is Nothing Then Return False
        Dim gl As GeneralLedger = item.GeneralLedger
        gl.GLTransactionTypeID = CInt(TransactionType.Invoice)
        gl.GLID = InvoicePresenter.NextTransactionID(uow, TransactionType.Invoice, gl.GLLocationID)
        gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Draft
        gl.GLTransactionDateTime = Now
        uow.CommitChanges()
        Return True
    End Function

    ''' <summary>
    ''' Takes the appointment off the quote items that name it; an invoiceStatus other than 0
    ''' becomes those quotes' status. False when no quote was linked.
    ''' </summary>
    Public Function UnlinkQuote(ByVal appointment As Appointments, ByVal invoiceStatus As Integer) As Boolean
        Dim uow As New UnitOfWork(XpoDefault.DataLayer)
        Dim items = QuoteItemsOf(uow, appointment).ToList()
        If items.Count = 0 Then Return False
        For Each i As InvoicesItems In items
            i.Appointment = Nothing
            If invoiceStatus <> 0 Then i.GeneralLedger.InvoiceStatus = invoiceStatus
        Next
        uow.CommitChanges()
        Return True
    End Function

End Class
