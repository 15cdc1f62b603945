' Builds the table for an NDIS bulk payment request and later marks the invoices it claimed as
' sent. GetNDISReport reads the invoice items of the view's period through one UOWBPA unit of
' work, resolves each item's participant and fills one row per item. PostProcess takes that table
' back, finds each distinct invoice by GLGUID in the same unit of work and commits the status
' change.
Imports System.Linq
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CalteBex
Imports vellaLix.Data

''' <summary>
''' Presenter for the NDIS bulk payment request: one row per invoice item of the period billed for
''' a client with an NDIS number, in the columns of the NDIS upload file.
''' </summary>
Public Class NDISReportPresenter

    Private _view As INDISReport
    Private _uow As UOWBPA

    Public Sub New(ByVal view As INDISReport)
        _view = view
        _uow = New UOWBPA(XpoDefault.DataLayer)
    End Sub

    ''' <summary>
    ''' The invoice items from StartDate to EndDate (whole days) of clients with an NDIS number;
    ''' when a third party biller has been chosen on the report (NDISReportThirdPartyBiller), only
    ''' the invoices billed to it.
    ''' </summary>
    Public Sub GetNDISReport()
        Dim t As New DataTable("NDIS")
        For Each c As String In {"RegistrationNumber", "NDISNumber", "SupportsDeliveredFrom", "SupportsDeliveredTo", "SupportNumber", "ClaimReference", "Quantity", "Hours",
                                 "UnitPrice", "GSTCode", "AuthorisedBy", "ParticipantApproved", "InKindFundingProgram", "ClaimType", "CancellationReason",
                                 "Remove Column - ClientLastName", "Remove Column - ClientFirstName", "Remove Column - PractitionerFullName", "Remove Column - Item Description"}
            t.Columns.Add(c, GetType(String))
        Next
        ' GLGUID keeps each row's invoice key; PostProcess reads it from every row to find the
        ' invoices again.
        t.Columns.Add("GLGUID", GetType(Guid))
        Dim registration As String = Config.getDBOptionValue("NDISRegistrationNumber", "")
        Dim biller As Guid
        ' When the registry value is missing or not a Guid, TryParse leaves biller empty, and no
        ' biller filter is added.
        Guid.TryParse(CStr(MPSettings.GetRegistryValue("String", "NDISReportThirdPartyBiller", Guid.Empty.ToString)), biller)

        ' The end bound is the day after EndDate and is exclusive, so all of EndDate counts: a
        ' StartDate of the 1st and an EndDate of the 7th take the 1st 00:00 up to, but not
        ' including, the 8th 00:00. Deleted and voided invoices are left out.
        Dim criteria As CriteriaOperator = CriteriaOperator.Parse("GeneralLedger.GLTransactionTypeID = ? And GeneralLedger.GLTransactionDateTime >= ? And GeneralLedger.GLTransactionDateTime < ? And GeneralLedger.InvoiceStatus <> ? And GeneralLedger.InvoiceStatus <> ?",
                                                                  CInt(TransactionType.Invoice), _view.StartDate.Date, _view.EndDate.Date.AddDays(1), InvoicePresenter.StatusDeleted, CInt(ApplicationEnums.InvoiceStatus.Voided))
        If biller <> Guid.Empty Then criteria = CriteriaOperator.And(criteria, New BinaryOperator("GeneralLedger.Client.ClientGUID", biller))
        ' Dropping the identity map makes the read fetch fresh objects rather than ones cached by
        ' an earlier run.
        _uow.DropIdentityMap()
        For Each ii As InvoicesItems In New XPCollection(Of InvoicesItems)(_uow, criteria, New SortProperty("GeneralLedger.GLID", DevExpress.Xpo.DB.SortingDirection.Ascending), New SortProperty("ItemOrder", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Dim gl As GeneralLedger = ii.GeneralLedger
            ' The participant is the client referenced on the item, else the client referenced on
            ' the invoice, else the invoice's own client.
            Dim participant As Client = If(ii.InvoiceItemReferencedClientGUID <> Guid.Empty, _uow.GetObjectByKey(Of Client)(ii.InvoiceItemReferencedClientGUID), If(gl.GLReferenceToClientGUID <> Guid.Empty, _uow.GetObjectByKey(Of Client)(gl.GLReferenceToClientGUID), gl.Client))
            If participant Is Nothing OrElse String.IsNullOrWhiteSpace(participant.NDISNumber) Then Continue For
            Dim delivered As Date = If(ii.Appointment Is Nothing, gl.GLTransactionDateTime, ii.Appointment.AppointmentDate)
            Dim itm As Items = _uow.GetObjectByKey(Of Items)(ii.ItemGUID)
            Dim hours As String = ""
            If itm IsNot Nothing AndAlso itm.IsPerHour AndAlso ii.Appointment IsNot Nothing Then
                hours = Format((ii.Appointment.AppointmentEndTime - ii.Appointment.AppointmentStartTime).TotalHours, "0.00")
            End If
            Dim practitioner As Users = _uow.GetObjectByKey(Of Users)(gl.GLPractitionerID)
            ' ClaimReference is the invoice number plus ItemOrder + 1, so ItemOrder 2 on invoice
            ' 1500 gives "1500-3". Unit price is sell price less discount plus GST, and any GST
            ' sets code P1, none P2.
            t.Rows.Add(registration, participant.NDISNumber, Format(delivered, "yyyy-MM-dd"), Format(delivered, "yyyy-MM-dd"), ii.InvoiceItemCode,
                       String.Format("{0}-{1}", gl.GLID, ii.ItemOrder + 1), Format(ii.ItemQuantity, "0.##"), hours, Format(ii.InvoiceItemSellPrice - ii.ItemDiscount + ii.ItemGSTAmount, "0.00"),
                       If(ii.ItemGSTAmount <> 0, "P1", "P2"), "", "", "", "", "",
                       participant.LastName, participant.FirstName, If(practitioner Is Nothing, "", practitioner.UserFirstLastName), ii.InvoiceItemDescription, gl.GLGUID)
        Next
        _view.NDISData = t
    End Sub

    ''' <summary>
    ''' After the request is made: the draft invoices it claims for count as sent.
    ''' </summary>
    Public Sub PostProcess(ByVal data As DataTable)
        If data Is Nothing Then Exit Sub
        For Each glGUID As Guid In data.Rows.Cast(Of DataRow)().Select(Function(r) CType(r("GLGUID"), Guid)).Distinct()
            Dim gl As GeneralLedger = _uow.GetObjectByKey(Of GeneralLedger)(glGUID)
            ' Only drafts change to sent; every other status is kept, and a single commit saves
            ' all the changes.
            If gl IsNot Nothing AndAlso gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Draft Then gl.InvoiceStatus = ApplicationEnums.InvoiceStatus.Sent
        Next
        _uow.CommitChanges()
    End Sub

End Class
