Imports System.Collections.Generic
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter for one invoice or quote (a GeneralLedger row with its InvoicesItems). The invoice,
''' its items and the payments made from it share the presenter's unit of work, so one commit
''' saves them together.
''' </summary>
Public Class InvoicePresenter

    ' Status 5 marks a deleted ledger row (RefundPresenter, StatementHelper).
    Friend Const StatusDeleted As Integer = 5

    Private _view As IInvoice
    Private _uOW As UnitOfWork
    Private _itemGUID As Guid
    Private _itemList As XPCollection(Of Items)
    Private _appointmentGUID As Guid

    Public Sub New(ByVal view As IInvoice)
        _view = view
        _uOW = New UOWBPA(XpoDefault.DataLayer)
        Init()
    End Sub

    ''' <summary>
    ''' Without a view: used to pay an invoice from outside the invoice screen (HealthPoint claims).
    ''' </summary>
    Public Sub New(ByVal invoiceGUID As Guid)
        _uOW = New UnitOfWork(XpoDefault.DataLayer)
    End Sub

    Private Sub Init()
        _itemList = New XPCollection(Of Items)(_uOW, New BinaryOperator("ItemInactive", False), New SortProperty("ItemCode", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.ItemList = _itemList
        _view.UserList = New XPCollection(Of Users)(_uOW, Nothing, New SortProperty("UserFirstLastName", DevExpress.Xpo.DB.SortingDirection.Ascending))
        _view.InvoiceStatuses = New XPCollection(Of Data.InvoiceStatus)(_uOW, Nothing, New SortProperty("InvoiceStatusID", DevExpress.Xpo.DB.SortingDirection.Ascending))
    End Sub

    Public ReadOnly Property uOW As UnitOfWork
        Get
            Return _uOW
        End Get
    End Property

    ''' <summary>
    ''' The item chosen on the focused invoice line; UpdateInvoiceItem prices the line from it.
    ''' </summary>
    Public Property ItemGUID As Guid
        Get
            Return _itemGUID
        End Get
        Set(value As Guid)
            _itemGUID = value
        End Set
    End Property

    ''' <summary>
    ''' The items that can be invoiced (not inactive), by code.
    ''' </summary>
    Public ReadOnly Property ItemList As XPCollection(Of Items)
        Get
            Return _itemList
        End Get
    End Property

    ''' <summary>
    ''' The appointment a quote is being linked to (QuoteAppointmentSelector).
    ''' </summary>
    Public Property AppointmentGUID As Guid
        Get
            Return _appointmentGUID
        End Get
        Set(value As Guid)
            _appointmentGUID = value
        End Set
    End Property

    Public Shared ReadOnly Property InvoiceNumberingPerLocation As Boolean
        Get
            Return Config.GetInvoiceNumberingPerLocation()
        End Get
    End Property

#Region " Numbers "

    ''' <summary>
    ''' The next number of a transaction type. GeneralLedgerNextID keeps the next number per type
    ''' (and per location when invoices are numbered per location, otherwise location -1); the first
    ''' time a type is numbered it starts from CalteBex.Config's next-ID functions. The stored next
    ''' number moves on in the same unit of work, so it is kept only when the transaction is saved.
    ''' </summary>
    Public Shared Function NextTransactionID(ByVal uow As UnitOfWork, ByVal type As TransactionType, ByVal locationID As Integer) As Integer
        Dim perLocation As Boolean = InvoiceNumberingPerLocation
        Dim loc As Integer = If(perLocation, locationID, -1)
        ' A row made earlier in this unit of work and not saved yet counts as well.
        Dim nextID As GeneralLedgerNextID = uow.GetObjectsToSave().OfType(Of GeneralLedgerNextID)().FirstOrDefault(Function(n) n.GLNextIDTransactionTypeID = CInt(type) AndAlso n.GLNextIDLocationID = loc)
        If nextID Is Nothing Then nextID = uow.FindObject(Of GeneralLedgerNextID)(CriteriaOperator.Parse("GLNextIDTransactionTypeID = ? And GLNextIDLocationID = ?", CInt(type), loc))
        Dim id As Integer
        If nextID Is Nothing Then
            Select Case type
                Case TransactionType.Invoice
                    id = If(perLocation, Config.GetNextInvoiceIDByLocationID(loc), Config.GetNextInvoiceID())
                Case TransactionType.Payment
                    id = If(perLocation, Config.GetNextPaymentIDByLocationID(loc), Config.GetNextPaymentID())
                Case TransactionType.Refund
                    id = If(perLocation, Config.GetNextRefundIDByLocationID(loc), Config.GetNextRefundID())
                Case Else
                    id = 1
            End Select
            ' Numbers already used in the ledger are never given again.
            Dim used As Object = uow.Evaluate(Of GeneralLedger)(CriteriaOperator.Parse("Max(GLID)"), If(perLocation, CriteriaOperator.Parse("GLTransactionTypeID = ? And GLLocationID = ?", CInt(type), loc), CriteriaOperator.Parse("GLTransactionTypeID = ?", CInt(type))))
            If used IsNot Nothing AndAlso Not IsDBNull(used) AndAlso CInt(used) >= id Then id = CInt(used) + 1
            nextID = New GeneralLedgerNextID(uow)
            nextID.PKGLNextID = Guid.NewGuid
            nextID.GLNextIDTransactionTypeID = CInt(type)
            nextID.GLNextIDLocationID = loc
        Else
            id = nextID.GLNextID
        End If
        nextID.GLNextID = id + 1
        Return id
    End Function

#End Region

#Region " Create "

    Private Function NewLedgerRow(ByVal type As TransactionType, ByVal locationID As Integer) As GeneralLedger
        Dim gl As New GeneralLedger(_uOW)
        gl.GLGUID = Guid.NewGuid
        gl.GLTransactionTypeID = CInt(type)
        gl.GLID = NextTransactionID(_uOW, type, locationID)
        gl.GLLocationID = locationID
        gl.GLTransactionDateTime = Now
        gl.Client = _uOW.GetObjectByKey(Of Client)(_view.ClientGUIDToBeCharged)
        gl.GLReferenceToClientGUID = _view.ReferencedClientGUID
        gl.GLPaidByClientEntryTypeID = CInt(_view.ClientEntryTypeID)
        If _view.CurrentUser IsNot Nothing Then
            gl.GLEntryCreatedBy = _view.CurrentUser.UserID
            gl.GLPractitionerID = _view.CurrentUser.UserID
        End If
        gl.InvoiceStatus = If(type = TransactionType.Quote, ApplicationEnums.InvoiceStatus.Quoted, ApplicationEnums.InvoiceStatus.Draft)
        _view.Invoice = gl
        _view.Payments = PaymentRecordsForInvoice(gl.GLGUID)
        Return gl
    End Function

    ''' <summary>
    ''' A new empty invoice (or quote, by the view's TransactionTypeID) numbered at the location;
    ''' returns its number, or -1 when no client is to be charged.
    ''' </summary>
    Public Function CreateNewInvoice(ByVal LocationID As Integer) As Integer
        If _view.ClientGUIDToBeCharged = Guid.Empty Then Return -1
        Dim type As TransactionType = If(_view.TransactionTypeID = CInt(TransactionType.Quote), TransactionType.Quote, TransactionType.Invoice)
        Return NewLedgerRow(type, LocationID).GLID
    End Function

    Public Function CreateNewAppointmentInvoice(ByVal appt As Appointments, ByVal amountToBeCharged As Decimal) As Integer
        Return CreateForAppointment(appt, amountToBeCharged, TransactionType.Invoice)
    End Function

    Public Function CreateNewAppointmentQuote(ByVal appt As Appointments, ByVal amountToBeCharged As Decimal) As Integer
        Return CreateForAppointment(appt, amountToBeCharged, TransactionType.Quote)
    End Function

    Private Function CreateForAppointment(ByVal appt As Appointments, ByVal amountToBeCharged As Decimal, ByVal type As TransactionType) As Integer
        If appt Is Nothing OrElse _view.ClientGUIDToBeCharged = Guid.Empty Then Return -1
        Dim gl As GeneralLedger = NewLedgerRow(type, appt.LabelID)
        gl.GLPractitionerID = appt.PractitionerID
        Dim itemGUID As Guid = If(appt.AppointmentItemGUID Is Nothing, Guid.Empty, appt.AppointmentItemGUID.ItemGUID)
        AddInvoiceItem(appt.AppointmentGUID, itemGUID, amountToBeCharged)
        Return gl.GLID
    End Function

    ''' <summary>
    ''' A new invoice for the appointment made from the quote's lines; the quote is marked as
    ''' converted (Paid) so it no longer shows as open.
    ''' </summary>
    Public Function LinkAppointmentToQuote(ByVal appt As Appointments, ByVal quote As GeneralLedger) As Integer
        If appt Is Nothing OrElse quote Is Nothing Then Return -1
        Dim q As GeneralLedger = _uOW.GetObjectByKey(Of GeneralLedger)(quote.GLGUID)
        Dim gl As GeneralLedger = NewLedgerRow(TransactionType.Invoice, appt.LabelID)
        gl.GLPractitionerID = appt.PractitionerID
        For Each qi As InvoicesItems In q.InvoicesItems.ToList()
            Dim ii As InvoicesItems = CopyItem(qi, gl)
            ii.Appointment = _uOW.GetObjectByKey(Of Appointments)(appt.AppointmentGUID)
        Next
        q.InvoiceStatus = ApplicationEnums.InvoiceStatus.Paid
        gl.GLAmount = gl.InvoiceGrandTotal
        Return gl.GLID
    End Function

    Private Function CopyItem(ByVal source As InvoicesItems, ByVal target As GeneralLedger) As InvoicesItems
        Dim ii As New InvoicesItems(_uOW)
        ii.GeneralLedger = target
        ii.ItemGUID = source.ItemGUID
        ii.InvoiceItemCode = source.InvoiceItemCode
        ii.InvoiceItemDescription = source.InvoiceItemDescription
        ii.InvoiceItemSellPrice = source.InvoiceItemSellPrice
        ii.ItemGSTAmount = source.ItemGSTAmount
        ii.ItemDiscount = source.ItemDiscount
        ii.ItemQuantity = source.ItemQuantity
        ii.ItemOrder = source.ItemOrder
        ii.InvoiceItemReferencedClientGUID = source.InvoiceItemReferencedClientGUID
        Return ii
    End Function

    ''' <summary>
    ''' The quote becomes an invoice with the next invoice number.
    ''' </summary>
    Public Sub ConvertToInvoice()
        Dim gl As GeneralLedger = _view.Invoice
        gl.GLTransactionTypeID = CInt(TransactionType.Invoice)
        gl.GLID = NextTransactionID(_uOW, TransactionType.Invoice, gl.GLLocationID)
        gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Draft
        gl.GLTransactionDateTime = Now
        SaveInvoice()
    End Sub

    ''' <summary>
    ''' Links the appointment to the quote's line for the appointment's item (with none, to its first
    ''' line not linked yet) and saves.
    ''' </summary>
    Public Sub LinkToAppointment(ByVal appointmentGUID As Guid)
        Dim appt As Appointments = _uOW.GetObjectByKey(Of Appointments)(appointmentGUID)
        If appt Is Nothing OrElse _view.Invoice Is Nothing Then Exit Sub
        Dim itemGUID As Guid = If(appt.AppointmentItemGUID Is Nothing, Guid.Empty, appt.AppointmentItemGUID.ItemGUID)
        Dim unlinked As List(Of InvoicesItems) = _view.Invoice.InvoicesItems.Where(Function(i) i.Appointment Is Nothing).ToList()
        Dim line As InvoicesItems = unlinked.FirstOrDefault(Function(i) i.ItemGUID = itemGUID)
        If line Is Nothing Then line = unlinked.FirstOrDefault()
        If line IsNot Nothing Then line.Appointment = appt
        SaveInvoice()
    End Sub

    Public Function IsInvoiceLinkedToAppointment(ByVal invoice As GeneralLedger) As Boolean
        Return invoice IsNot Nothing AndAlso invoice.InvoicesItems.Any(Function(i) i.Appointment IsNot Nothing)
    End Function

    ''' <summary>
    ''' The charged client's appointments that no invoice bills yet, oldest first.
    ''' </summary>
    Public Function GetUninvoicedAppointments() As List(Of Appointments)
        Dim appts As New XPCollection(Of Appointments)(_uOW, CriteriaOperator.Parse("Client.ClientGUID = ? And AppointmentCancelled = False", _view.ClientGUIDToBeCharged), New SortProperty("AppointmentStartTime", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim invoiced As New HashSet(Of Guid)(New XPCollection(Of InvoicesItems)(_uOW, CriteriaOperator.Parse("Not IsNull(Appointment) And GeneralLedger.GLTransactionTypeID = ? And GeneralLedger.InvoiceStatus <> ?", CInt(TransactionType.Invoice), StatusDeleted)).Select(Function(i) i.Appointment.AppointmentGUID))
        Return appts.Where(Function(a) Not invoiced.Contains(a.AppointmentGUID)).ToList()
    End Function

#End Region

#Region " Items "

    ''' <summary>
    ''' Adds a line for the item to the current invoice. A negative amount takes the item's own
    ''' sell price; otherwise the amount is the GST-inclusive price to charge.
    ''' </summary>
    Public Function AddInvoiceItem(ByVal appointmentGUID As Guid, ByVal itemGUID As Guid, ByVal amount As Decimal) As InvoicesItems
        Dim gl As GeneralLedger = _view.Invoice
        Dim ii As New InvoicesItems(_uOW)
        ii.GeneralLedger = gl
        ii.ItemQuantity = 1
        ii.ItemOrder = gl.InvoicesItems.Count
        ii.InvoiceItemReferencedClientGUID = _view.ReferencedClientGUID
        If appointmentGUID <> Guid.Empty Then ii.Appointment = _uOW.GetObjectByKey(Of Appointments)(appointmentGUID)
        _view.InvoiceItem = ii
        _itemGUID = itemGUID
        UpdateInvoiceItem(True)
        If amount >= 0 AndAlso itemGUID <> Guid.Empty Then
            Dim exc As Decimal = GetPriceExcGST(itemGUID, amount)
            ii.InvoiceItemSellPrice = exc
            ii.ItemGSTAmount = amount - exc
        End If
        gl.GLAmount = gl.InvoiceGrandTotal
        Return ii
    End Function

    ''' <summary>
    ''' Prices the view's current line from ItemGUID: code, description, sell price and GST. With
    ''' keepQuantity False the quantity goes back to one.
    ''' </summary>
    Public Sub UpdateInvoiceItem(ByVal keepQuantity As Boolean)
        Dim ii As InvoicesItems = _view.InvoiceItem
        If ii Is Nothing Then Exit Sub
        Dim itm As Items = _uOW.GetObjectByKey(Of Items)(_itemGUID)
        If itm Is Nothing Then Exit Sub
        ii.ItemGUID = itm.ItemGUID
        ii.InvoiceItemCode = itm.ItemCode
        ii.InvoiceItemDescription = itm.ItemDescription
        Dim exc As Decimal = PriceExcGST(itm, itm.ItemSellPrice)
        ii.InvoiceItemSellPrice = exc
        ii.ItemGSTAmount = If(itm.GSTApplicable, If(itm.SellPriceIncludesGST, itm.ItemSellPrice - exc, Math.Round(exc * CDec(_view.GSTRate) / 100D, 2)), 0D)
        ii.ItemDiscount = 0
        If Not keepQuantity OrElse ii.ItemQuantity = 0 Then ii.ItemQuantity = 1
        If ii.GeneralLedger IsNot Nothing Then ii.GeneralLedger.GLAmount = ii.GeneralLedger.InvoiceGrandTotal
    End Sub

    ''' <summary>
    ''' The price without GST of a GST-inclusive amount for the item (the amount itself when the item
    ''' carries no GST).
    ''' </summary>
    Public Function GetPriceExcGST(ByVal itemGUID As Guid, ByVal amount As Decimal) As Decimal
        Dim itm As Items = _uOW.GetObjectByKey(Of Items)(itemGUID)
        If itm Is Nothing OrElse Not itm.GSTApplicable Then Return amount
        Return Math.Round(amount / (1D + CDec(GSTRatePercent) / 100D), 2)
    End Function

    Private Function PriceExcGST(ByVal itm As Items, ByVal price As Decimal) As Decimal
        If itm.GSTApplicable AndAlso itm.SellPriceIncludesGST Then
            Return Math.Round(price / (1D + CDec(GSTRatePercent) / 100D), 2)
        End If
        Return price
    End Function

    Private ReadOnly Property GSTRatePercent As Double
        Get
            If _view IsNot Nothing Then Return _view.GSTRate
            Return 10.0R
        End Get
    End Property

    ''' <summary>
    ''' When an appointment's line is removed, the appointment counts as not invoiced again unless
    ''' another invoice line still bills it.
    ''' </summary>
    Public Sub RemoveAppointmentInvoicedFlagWhenDeletingInvoiceItem(ByVal appointmentGUID As Guid)
        For Each ii As InvoicesItems In New XPCollection(Of InvoicesItems)(_uOW, CriteriaOperator.Parse("Appointment.AppointmentGUID = ? And GeneralLedger.GLGUID = ?", appointmentGUID, _view.Invoice.GLGUID)).ToList()
            If _uOW.IsObjectToDelete(ii) = False Then ii.Appointment = Nothing
        Next
    End Sub

#End Region

#Region " Load, save, delete "

    Public Sub Load(ByVal invoiceGUID As Guid)
        Dim gl As GeneralLedger = _uOW.GetObjectByKey(Of GeneralLedger)(invoiceGUID)
        _view.Invoice = gl
        If gl IsNot Nothing Then
            _view.Payments = PaymentRecordsForInvoice(gl.GLGUID)
            _view.TransactionTypeID = gl.GLTransactionTypeID
        End If
    End Sub

    ''' <summary>
    ''' Saves the invoice: its amount is the total of its lines, and a draft with lines becomes
    ''' outstanding, part paid or paid by what has been paid on it.
    ''' </summary>
    Public Sub SaveInvoice()
        Dim gl As GeneralLedger = _view.Invoice
        If gl IsNot Nothing AndAlso Not gl.IsDeleted Then
            gl.GLAmount = gl.InvoiceGrandTotal
            If gl.GLTransactionTypeID = CInt(TransactionType.Invoice) Then UpdateStatus(gl)
        End If
        _uOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' The status an invoice takes from its payments; void, deleted and write-off stay as they are.
    ''' </summary>
    Friend Shared Sub UpdateStatus(ByVal gl As GeneralLedger)
        Select Case gl.InvoiceStatus
            Case ApplicationEnums.InvoiceStatus.Voided, StatusDeleted, ApplicationEnums.InvoiceStatus.Write_off
                Exit Sub
        End Select
        Dim total As Decimal = gl.InvoiceGrandTotal
        If total = 0 AndAlso gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Draft Then Exit Sub
        Dim paid As Decimal = gl.InvoiceAmountPaid
        If paid = 0 Then
            If gl.InvoiceStatus <> ApplicationEnums.InvoiceStatus.Draft Then gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Outstanding
        ElseIf paid < total Then
            gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.PartPaid
        Else
            gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Paid
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current invoice. With removeFromDatabase the row and its lines are removed (an
    ''' empty new invoice); otherwise the row is kept with status 5 (deleted).
    ''' </summary>
    Public Sub DeleteInvoice(ByVal removeFromDatabase As Boolean)
        Dim gl As GeneralLedger = _view.Invoice
        If gl Is Nothing Then Exit Sub
        If removeFromDatabase Then
            _uOW.Delete(gl.InvoicesItems)
            _uOW.Delete(gl)
        Else
            gl.InvoiceStatus = StatusDeleted
        End If
        _uOW.CommitChanges()
    End Sub

    Public Function GetReferencedClientGUID(ByVal invoiceGUID As Guid) As Guid
        Dim gl As GeneralLedger = _uOW.GetObjectByKey(Of GeneralLedger)(invoiceGUID)
        If gl Is Nothing Then Return Guid.Empty
        Return gl.GLReferenceToClientGUID
    End Function

    ''' <summary>
    ''' True when the third party's invoice bills more than one client.
    ''' </summary>
    Public Function ThirdPartyInvoiceHasMultipleClients() As Boolean
        If _view.Invoice Is Nothing Then Return False
        Return _view.Invoice.InvoicesItems.Select(Function(i) i.InvoiceItemReferencedClientGUID).Where(Function(g) g <> Guid.Empty).Distinct().Count() > 1
    End Function

#End Region

#Region " Payments "

    Public Function PaymentRecordsForInvoice(ByVal invoiceGUID As Guid) As XPCollection(Of GeneralLedgerPayment)
        Return New XPCollection(Of GeneralLedgerPayment)(_uOW, CriteriaOperator.Parse("GLPaymentForGLGUID.GLGUID = ?", invoiceGUID))
    End Function

    ''' <summary>
    ''' The first payment made on the invoice, or Nothing.
    ''' </summary>
    Public Function FirstPaymentForInvoice(ByVal invoiceGUID As Guid) As GeneralLedger
        Dim first As GeneralLedgerPayment = PaymentRecordsForInvoice(invoiceGUID).Where(Function(p) p.GLGUID IsNot Nothing).OrderBy(Function(p) p.GLGUID.GLTransactionDateTime).FirstOrDefault()
        Return If(first Is Nothing, Nothing, first.GLGUID)
    End Function

    ''' <summary>
    ''' A payment of the view's invoice by the details the payment dialog gave; returns the payment
    ''' number, or -1 when there is nothing to pay.
    ''' </summary>
    Public Function GeneratePayment(ByVal clientEntryTypeID As ApplicationEnums.ClientType, ByVal payDetails As PaymentDetails) As Integer
        If payDetails Is Nothing OrElse _view.Invoice Is Nothing Then Return -1
        ' The dialog's own record carries the health fund, the Tyro transaction and the cheque
        ' number. New in this unit of work (its GLGUID already in the EFTPOS row of a Tyro
        ' purchase), it becomes the payment; otherwise the payment made here takes them over.
        Dim dialogRecord As GeneralLedger = payDetails.GLRecord
        Dim record As GeneralLedger = If(dialogRecord IsNot Nothing AndAlso dialogRecord.Session Is _uOW AndAlso _uOW.IsNewObject(dialogRecord), dialogRecord, Nothing)
        Dim pay As GeneralLedger = PayInvoice(_view.Invoice, payDetails.Amount, payDetails.Method, payDetails.LocationID, payDetails.PractitionerID, CInt(clientEntryTypeID), record)
        If pay Is Nothing Then Return -1
        If dialogRecord IsNot Nothing AndAlso record Is Nothing Then
            If dialogRecord.HealthFund IsNot Nothing Then pay.HealthFund = _uOW.GetObjectByKey(Of HealthFund)(dialogRecord.HealthFund.HealthFundGUID)
            pay.GLTyroTransactionID = dialogRecord.GLTyroTransactionID
            pay.ChequeNumber = dialogRecord.ChequeNumber
        End If
        If payDetails.ProcessedBy <> 0 Then pay.GLEntryCreatedBy = payDetails.ProcessedBy
        payDetails.GLRecord = pay
        Return pay.GLID
    End Function

    ''' <summary>
    ''' Pays the invoice with the amount (a health fund benefit) and saves; returns the payment
    ''' number, or -1.
    ''' </summary>
    Public Function GeneratePayment(ByVal invoiceGUID As Guid, ByVal amount As Decimal) As Integer
        Dim inv As GeneralLedger = _uOW.GetObjectByKey(Of GeneralLedger)(invoiceGUID)
        If inv Is Nothing Then Return -1
        Dim pay As GeneralLedger = PayInvoice(inv, amount, Guid.Empty, inv.GLLocationID, inv.GLPractitionerID, inv.GLPaidByClientEntryTypeID)
        If pay Is Nothing Then Return -1
        UpdateStatus(inv)
        _uOW.CommitChanges()
        Return pay.GLID
    End Function

    ''' <summary>
    ''' A payment row for the amount, allocated to the invoice up to its balance. An amount above the
    ''' balance is not allocated to the invoice: the rest stays on the payment as the client's
    ''' credit. The row is record when one is given (new, in this unit of work).
    ''' </summary>
    Private Function PayInvoice(ByVal inv As GeneralLedger, ByVal amount As Decimal, ByVal method As Guid, ByVal locationID As Integer, ByVal practitionerID As Integer, ByVal entryType As Integer, Optional ByVal record As GeneralLedger = Nothing) As GeneralLedger
        If amount <= 0 Then Return Nothing
        Dim pay As GeneralLedger = If(record, New GeneralLedger(_uOW))
        If record Is Nothing Then pay.GLGUID = Guid.NewGuid
        pay.GLTransactionTypeID = CInt(TransactionType.Payment)
        pay.GLID = NextTransactionID(_uOW, TransactionType.Payment, locationID)
        pay.GLLocationID = locationID
        pay.GLTransactionDateTime = Now
        pay.Client = inv.Client
        pay.GLReferenceToClientGUID = inv.GLReferenceToClientGUID
        pay.GLPaidByClientEntryTypeID = entryType
        pay.GLAmount = amount
        pay.GLPaymentTypeGUID = method
        pay.GLPractitionerID = practitionerID
        pay.GLLinkToInvoice = inv.GLGUID
        If _view IsNot Nothing AndAlso _view.CurrentUser IsNot Nothing Then pay.GLEntryCreatedBy = _view.CurrentUser.UserID
        pay.InvoiceStatus = ApplicationEnums.InvoiceStatus.Paid
        Dim allocate As Decimal = Math.Min(amount, Math.Max(inv.InvoiceBalanceOwing, 0D))
        If allocate > 0 Then
            Dim glp As New GeneralLedgerPayment(_uOW)
            glp.GeneralLedgerPaymentGUID = Guid.NewGuid
            glp.GLGUID = pay
            glp.GLPaymentForGLGUID = inv
            glp.AmountPaid = allocate
            glp.GeneralLedgerPaymentGST = GSTShare(inv, allocate)
        End If
        Return pay
    End Function

    ''' <summary>
    ''' The part of a payment that is GST: the invoice's GST in proportion to the amount paid.
    ''' </summary>
    Friend Shared Function GSTShare(ByVal inv As GeneralLedger, ByVal amountPaid As Decimal) As Decimal
        Dim total As Decimal = inv.InvoiceGrandTotal
        If total = 0 Then Return 0
        Dim gst As Decimal = inv.InvoicesItems.Sum(Function(i) i.InvoiceItemGSTTotal)
        Return Math.Round(gst * amountPaid / total, 2)
    End Function

    ''' <summary>
    ''' The payment to print again on the voucher: the invoice's first payment.
    ''' </summary>
    Public Function ReprintPayment() As GeneralLedger
        Return FirstPaymentForInvoice(_view.Invoice.GLGUID)
    End Function

#End Region

#Region " Medicare claims "

    Private Function ClaimsOf(ByVal item As InvoicesItems) As IEnumerable(Of MedicareClaimHistory)
        Return New XPCollection(Of MedicareClaimHistory)(_uOW, CriteriaOperator.Parse("InvoiceItem.InvoiceItemGUID = ?", item.InvoiceItemGUID)).OrderBy(Function(c) c.LastStatusCheck)
    End Function

    Public Function HasBeenClaimed(ByVal item As InvoicesItems) As Boolean
        Return ClaimsOf(item).Any()
    End Function

    Public Function ClaimID(ByVal item As InvoicesItems) As String
        Dim c As MedicareClaimHistory = ClaimsOf(item).LastOrDefault()
        Return If(c Is Nothing, "", c.ClaimID)
    End Function

    Public ReadOnly Property InvoiceHasMedicareClaim As Boolean
        Get
            Return _view.Invoice IsNot Nothing AndAlso _view.Invoice.InvoicesItems.Any(Function(i) HasBeenClaimed(i))
        End Get
    End Property

    ''' <summary>
    ''' The recorded status of the claim with that ID.
    ''' </summary>
    Public Function GetClaimStatus(ByVal claimID As String) As String
        Dim c As MedicareClaimHistory = _uOW.FindObject(Of MedicareClaimHistory)(CriteriaOperator.Parse("ClaimID = ?", claimID))
        Return If(c Is Nothing, "Unknown claim", c.ClaimStatus)
    End Function

    ''' <summary>
    ''' Marks the claim history row for resubmission and notes it on the invoice.
    ''' </summary>
    Public Sub PrepareForResubmission(ByVal invoiceGUID As Guid, ByVal claimType As String, ByVal originalClaimID As String, ByVal medicareClaimHistoryGUID As Guid)
        Dim c As MedicareClaimHistory = _uOW.GetObjectByKey(Of MedicareClaimHistory)(medicareClaimHistoryGUID)
        If c IsNot Nothing Then c.ClaimStatus = MedicareClaimReportPresenter.StatusResubmit
        Dim gl As GeneralLedger = _uOW.GetObjectByKey(Of GeneralLedger)(invoiceGUID)
        If gl IsNot Nothing Then gl.GLHistory = String.Format("{0}{1:g} {2} claim {3} prepared for resubmission{4}", gl.GLHistory, Now, claimType, originalClaimID, vbNewLine)
        _uOW.CommitChanges()
    End Sub

#End Region

#Region " E-mail "

    ''' <summary>
    ''' The client's primary e-mail address (or the first one), or an empty string.
    ''' </summary>
    Public Function ClientEmailAddress(ByVal clientGUID As Guid) As String
        If clientGUID = Guid.Empty Then Return ""
        Dim emails As New XPCollection(Of Email)(_uOW, CriteriaOperator.Parse("Client.ClientGUID = ? And Unsubscribed = False", clientGUID))
        Dim e As Email = emails.OrderByDescending(Function(x) x.PrimaryEmail).FirstOrDefault()
        Return If(e Is Nothing, "", e.EmailAddress)
    End Function

    ''' <summary>
    ''' Sends the invoice PDF with the attachments to the chosen recipients through the practice's
    ''' SMTP settings; False when it could not be sent.
    ''' </summary>
    Public Function EmailInvoice(ByVal mps As MPSettings, ByVal subject As String, ByVal body As String, ByVal clientGUID As Guid, ByVal referencedClientGUID As Guid, ByVal attachments As DataTable, ByVal sendToClient As Boolean, ByVal clientEmail As String, ByVal sendToReferenced As Boolean, ByVal referencedEmail As String, ByVal recipients As String(), ByVal invoiceFile As String) As Boolean
        Try
            Using msg As New System.Net.Mail.MailMessage()
                msg.From = New System.Net.Mail.MailAddress(If(String.IsNullOrEmpty(mps.UserEmailAddress), mps.SMTPUsername, mps.UserEmailAddress))
                If sendToClient AndAlso Not String.IsNullOrEmpty(clientEmail) Then msg.To.Add(clientEmail)
                If sendToReferenced AndAlso Not String.IsNullOrEmpty(referencedEmail) Then msg.To.Add(referencedEmail)
                If recipients IsNot Nothing Then
                    For Each r As String In recipients
                        If Not String.IsNullOrWhiteSpace(r) Then msg.To.Add(r.Trim)
                    Next
                End If
                If msg.To.Count = 0 Then Return False
                msg.Subject = subject
                msg.Body = body
                msg.IsBodyHtml = body IsNot Nothing AndAlso body.TrimStart.StartsWith("<")
                If Not String.IsNullOrEmpty(invoiceFile) AndAlso IO.File.Exists(invoiceFile) Then msg.Attachments.Add(New System.Net.Mail.Attachment(invoiceFile))
                If attachments IsNot Nothing Then
                    For Each row As DataRow In attachments.Rows
                        Dim f As String = CStr(row(0))
                        If IO.File.Exists(f) Then msg.Attachments.Add(New System.Net.Mail.Attachment(f))
                    Next
                End If
                Using smtp As New System.Net.Mail.SmtpClient(mps.SMTPServer, mps.SMTPPort)
                    smtp.EnableSsl = mps.SMTPUseSSL
                    If Not String.IsNullOrEmpty(mps.SMTPUsername) Then smtp.Credentials = New System.Net.NetworkCredential(mps.SMTPUsername, mps.SMTPPassword)
                    smtp.Send(msg)
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

End Class
