' Handles user actions on an invoice view. Menu clicks go to the print, preview and voucher
' reprint routines, and any edit to the invoice or its items enables Save. Medicare and Tyro claim
' actions run through the presenter and a payment dialog, then reload or save the invoice so the
' view shows the updated data. Converting to an invoice needs an appointment link; without one,
' the user picks from the uninvoiced appointments.
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports TelriRa
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors

Namespace vellaLix.UI
Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IInvoice

#Region "Fields and Properties"

#End Region

    Private Sub ddStatus_KeyDown(sender As Object, e As KeyEventArgs) Handles ddStatus.KeyDown
        ' Swallowing the arrow keys stops them from cycling the selected status while the dropdown
        ' has focus.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            e.Handled = True
        End If
    End Sub

    Public Sub AddNewPayment()
        If XtraMessageBox.Show("Accept a Payment now?", "Payment Processing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ProcessPayment()
        End If
    End Sub

    Private Sub mnuitmPrint_Click(sender As Object, e As EventArgs) Handles mnuitmPrint.Click
        PrintProcess()
    End Sub

    Private Sub mnuitmPrintPreview_Click(sender As Object, e As EventArgs) Handles mnuitmPrintPreview.Click
        PrintPreviewProcess()
    End Sub
    Private Sub mnuitmReprintMedicareVoucher_Click(sender As Object, e As EventArgs) Handles mnuitmReprintMedicareVoucher.Click
        ReprintVoucherProcess()
    End Sub

    Private Sub MedicareClaimHyperlinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles MedicareClaimHyperlinkEdit.OpenLink
        Dim tagStr As String = MedicareClaimHyperlinkEdit.Tag.ToString()
        ' A tag such as "Status123" asks for that claim's status: Mid from position 7 skips the
        ' six-character "Status" prefix and passes "123". A tag of "Claim" saves first, so the
        ' claim works on stored data, and then reloads to show what the dialog changed.
        If tagStr.StartsWith("Status") Then
            XtraMessageBox.Show("Claim Status: " & presenter.GetClaimStatus(Mid(tagStr, 7)))
        ElseIf tagStr = "Claim" Then
            'Save Invoice
            presenter.SaveInvoice()
            'Process Claim
            ProcessMedicarePatientClaim()
            'Reload Invoice
            LoadInvoice(Invoice.GLGUID)
        End If
    End Sub

    Private Sub ProcessMedicarePatientClaim()
        'Process a payment first
        Dim payClaimProc As New PaymentProcessing(ClientGUIDToBeCharged, "Medicare", presenter.FirstPaymentForInvoice(Invoice.GLGUID), Invoice)
        ' The dialog is modal, so the caller's reload only runs after it closes.
        payClaimProc.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both binding sources share this handler, so a change to the header or to any line item
    ''' enables Save.
    ''' </summary>
    Private Sub InvoicesBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles InvoicesBindingSource.ListChanged, InvoicesItemsBindingSource.ListChanged
        btnSave.Enabled = True
    End Sub

    Public Sub PrepareForResubmission(invoiceGUID As Guid, claimType As String, originalClaimID As String, medicareClaimHistoryGUID As Guid) Implements IInvoice.PrepareForResubmission
        presenter.PrepareForResubmission(invoiceGUID, claimType, originalClaimID, medicareClaimHistoryGUID)
    End Sub

    Private Sub btnViewClaimDetails_Click(sender As Object, e As EventArgs) Handles btnViewClaimDetails.Click
        Dim intResult As Integer
        Dim merchantID As String = GetMerchantID(Invoice.GLPractitionerID)
        Dim terminalID As String = My.MyApplication.MPS.TyroTerminalID

        ' Only a result of 0 leads to a save. Any other result leaves changes the claim made to
        ' the invoice unsaved.
        intResult = TyroHealthPoint.ProcessClaim(merchantID, terminalID, Invoice, "", True)
        'Save the Invoice after data update
        If intResult = 0 Then
            SaveInvoice()
        End If
    End Sub

    ''' <summary>
    ''' Opens its own unit of work on the default data layer. It returns an empty string when no
    ''' user matches the ID. Otherwise it returns the business merchant ID when the user's flag is
    ''' set or the user's own ID is null or empty.
    ''' </summary>
    Public Shared Function GetMerchantID(PractitionerID As Integer) As String
        Dim uow As New UOWBPA(DevExpress.Xpo.XpoDefault.DataLayer)
        Dim strMerchantID As String = ""
        Dim UserRec As Users = uow.GetObjectByKey(Of Users)(PractitionerID)
        If UserRec IsNot Nothing Then
            If UserRec.UseBusinessTyroMerchantID = True Then
                strMerchantID = My.MyApplication.MPS.TyroMerchantID
            Else
                Dim obj As Object = UserRec.UserTyroMerchantID
                If IsNothing(obj) OrElse String.IsNullOrEmpty(obj.ToString) Then
                    strMerchantID = My.MyApplication.MPS.TyroMerchantID
                Else
                    strMerchantID = obj.ToString
                End If
            End If
        End If
        Return strMerchantID
    End Function

    Private Sub btnConvertToInvoice_Click(sender As Object, e As EventArgs) Handles btnConvertToInvoice.Click
        ' A linked invoice converts right away and reloads. An unlinked one must be linked to a
        ' booking first.
        If _presenter.IsInvoiceLinkedToAppointment(_invoice) Then
            _presenter.ConvertToInvoice()
            LoadInvoice(_invoice.GLGUID)
            ReloadTransactions()
        Else
            LinkToBooking()
        End If
    End Sub

    Public Sub LinkToBooking()
        Dim apps As List(Of Appointments) = _presenter.GetUninvoicedAppointments()
        ' When there are no uninvoiced appointments, only a message is shown and the invoice is
        ' left as it is.
        If apps.Count > 0 Then
            Dim appLink As New QuoteAppointmentSelector(Me)
            ' On OK the invoice and its transactions reload. Otherwise CancelEdit drops the
            ' pending edits in the invoice binding source.
            If appLink.ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadInvoice(_invoice.GLGUID)
                ReloadTransactions()
            Else
                InvoicesBindingSource.CancelEdit()
            End If
        Else
            XtraMessageBox.Show("There are no Un-Invoiced Appointments available to link, Please create an appointment to link and then Convert to Invoice.", "No Un-Invoiced Appointments", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub ReprintVoucherProcess()
        ' The voucher is built from the presenter's reprint payment and the current invoice.
        Dim vp As New VoucherPrint(presenter.ReprintPayment, Invoice)
        vp.PrintVoucher()
    End Sub

End Class
End Namespace
