Imports DevExpress.Xpo
Imports vellaLix.Data
Imports vellaLix.UI

' The missing 001 forms of issue 21 (second half). Out of the build until 001 compiles
' (vellaLix.Tests.vbproj).
Partial Public Class FormsTests

    ' An invoice (transaction type 2) of one item dated today, with a payment of paidAmount against it.
    Private Shared Function NewInvoice(uow As UnitOfWork, client As Client, total As Decimal, paidAmount As Decimal) As Guid
        Dim invoice As New GeneralLedger(uow) With {.GLGUID = Guid.NewGuid, .Client = client, .GLTransactionTypeID = 2, .GLTransactionDateTime = Now, .GLAmount = total}
        Dim item As New InvoicesItems(uow) With {.InvoiceItemGUID = Guid.NewGuid, .GeneralLedger = invoice, .InvoiceItemCode = "C1", .InvoiceItemSellPrice = total, .ItemQuantity = 1}
        If paidAmount <> 0 Then
            Dim payment As New GeneralLedger(uow) With {.GLGUID = Guid.NewGuid, .Client = client, .GLTransactionTypeID = 1, .GLTransactionDateTime = Now, .GLAmount = paidAmount}
            Dim paid As New GeneralLedgerPayment(uow) With {.GeneralLedgerPaymentGUID = Guid.NewGuid, .GLGUID = payment, .GLPaymentForGLGUID = invoice, .AmountPaid = paidAmount}
        End If
        Return invoice.GLGUID
    End Function

    <Fact>
    Public Sub OutstandingInvoicesListsAnUnpaidInvoiceAndNotAPaidOne()
        TestDatabase.CreateDatabase("vellaLixTestFormsOutstanding")
        TestDatabase.CreateFirstUser()
        Dim unpaid, partPaid, paid As Guid
        Using uow As New UnitOfWork(XpoDefault.DataLayer)
            Dim c As New Client(uow) With {.ClientGUID = Guid.NewGuid, .FirstName = "Ann", .LastName = "Lee", .ClientEntryTypeID = CEntryType.CurrentClient}
            unpaid = NewInvoice(uow, c, 100, 0)
            partPaid = NewInvoice(uow, c, 80, 30)
            paid = NewInvoice(uow, c, 50, 50)
            uow.CommitChanges()
        End Using

        Using report As New OutstandingInvoices
            report.RunReport(Date.Today, Date.Today)
            Dim rows = report.ReportData.Rows.Cast(Of DataRow)().ToDictionary(Function(r) CType(r("GLGUID"), Guid))
            Assert.Equal(2, rows.Count)
            Assert.Equal(100D, CDec(rows(unpaid)("Outstanding")))
            Assert.Equal(50D, CDec(rows(partPaid)("Outstanding")))
            Assert.False(rows.ContainsKey(paid))
        End Using
    End Sub

End Class
