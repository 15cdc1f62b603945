' Handles user actions on an invoice or quote editing control: picking a report template, closing
' with a save prompt, colouring the status, moving part of a client consultation charge onto a
' third-party invoice, taking payments or requesting quotes, reordering items and keeping the
' layout between sessions. Saving, finding and deleting go through the lazily created
' InvoicePresenter and its uOW. The presenter hands data back through the view properties, whose
' setters rebind the matching controls. Client type, the unsaved-record check and the dummy record
' all come from _parentView, and the hosting InvoiceMasterForm loads any linked record. After each
' payment attempt the payment list is reloaded, the invoice saved and its status updated, in that
' order.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports vellaLix.Data
Imports TelriRa.TyroHealthPoint
Imports DevExpress.Xpo
Imports vellaLix.MPPresenter
Imports System.IO

Namespace vellaLix.UI

Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IInvoice

    ''' <summary>
    ''' When the dialog returns OK, the default template for the current transaction type is read
    ''' from settings: the client or third-party invoice file for invoices, the quote template for
    ''' quotes. If that default is DBNull or empty, a message is shown and templateFile and the
    ''' button text stay as they were. Otherwise templateFile becomes a full template path, or the
    ''' literal "Default" when the user picked the default template itself.
    ''' </summary>
    Private Sub btnEditTemplateSelection_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnEditTemplateSelection.ButtonClick
        Dim frmTemplateSelection As New TemplateSelection
        Dim templateName As String = ""

        If frmTemplateSelection.ShowDialog() = DialogResult.OK Then
            Select Case TransactionTypeID
                Case ApplicationEnums.GLTransactionType.Invoice
                    templateName = "Invoice"
                    Select Case _parentView.ClientEntryTypeID
                        Case ApplicationEnums.ClientType.Client
                            ' DBNull and the empty string are both treated as "no default
                            ' configured".
                            If IsDBNull(My.MyApplication.MPS.InvoiceFile) OrElse My.MyApplication.MPS.InvoiceFile = String.Empty Then
                                ShowMsgBoxNoDefaultTemplate(templateName)
                                Exit Sub
                            Else
                                templateFile = My.Computer.FileSystem.GetFileInfo(My.MyApplication.MPS.InvoiceFile).Name
                            End If
                        Case ApplicationEnums.ClientType.ThirdPartyAgency
                            If IsDBNull(My.MyApplication.MPS.ThirdPartyInvoiceFile) OrElse My.MyApplication.MPS.ThirdPartyInvoiceFile = String.Empty Then
                                ShowMsgBoxNoDefaultTemplate(templateName)
                                Exit Sub
                            Else
                                templateFile = My.Computer.FileSystem.GetFileInfo(My.MyApplication.MPS.ThirdPartyInvoiceFile).Name
                            End If
                    End Select

                Case ApplicationEnums.GLTransactionType.Quote
                    templateName = "Quote"
                    If IsDBNull(My.MyApplication.MPS.QuoteTemplate) OrElse My.MyApplication.MPS.QuoteTemplate = String.Empty Then

                        ShowMsgBoxNoDefaultTemplate(templateName)
                        Exit Sub
                    Else
                        templateFile = My.Computer.FileSystem.GetFileInfo(My.MyApplication.MPS.QuoteTemplate).Name
                    End If

            End Select
            ' Keeps only the bare file name and drops its last four characters, so
            ' "StdInvoice.repx" becomes "StdInvoice". That makes it comparable with the name the
            ' selection dialog returns.
            templateFile = Strings.Left(templateFile, Len(templateFile) - 4)

            ' Any other choice is rebuilt into a full path, e.g. "Custom" becomes
            ' InvoiceTemplateLocation\Custom.repx, and the button shows the chosen name.
            If frmTemplateSelection.SelectedTemplate <> templateFile Then
                btnEditTemplateSelection.Text = frmTemplateSelection.SelectedTemplate
                templateFile = Path.Combine(My.MyApplication.MPS.InvoiceTemplateLocation, (btnEditTemplateSelection.Text & ".repx"))
            Else
                btnEditTemplateSelection.Text = "(Default)"
                ' Choosing the default template stores the marker "Default" instead of a file
                ' path.
                templateFile = "Default"
            End If
        End If
    End Sub
    ''' <summary>
    ''' The same word goes into the text and the caption, e.g. "Quote" gives the caption "No default
    ''' Quote Selected".
    ''' </summary>
    Private Shared Sub ShowMsgBoxNoDefaultTemplate(TransactionType As String)
        XtraMessageBox.Show(String.Format("Please select a default {0} in 'Options > Invoices' before continuing", TransactionType), String.Format("No default {0} Selected", TransactionType), MessageBoxButtons.OK)
    End Sub
    ''' <summary>
    ''' Does nothing when there is no invoice or it is OverPaid or Voided. Otherwise it commits
    ''' pending bound edits to the invoice while the view's handlers are detached, so the commit
    ''' does not fire the total-field handler below and call back into this method.
    ''' </summary>
    Private Sub RecalculateBillToAmounts()
        If Me.Invoice Is Nothing OrElse Me.Invoice.InvoiceStatus = ApplicationEnums.InvoiceStatus.OverPaid OrElse Me.Invoice.InvoiceStatus = ApplicationEnums.InvoiceStatus.Voided Then
            Exit Sub
        End If

        RemoveHandlers()

        ' Finally pumps pending UI messages and reattaches the handlers even when EndEdit throws.
        ' An error is shown to the user instead of being rethrown.
        Try
            Me.InvoicesBindingSource.EndEdit()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Recalculate 'BillTo' Amounts", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Application.DoEvents()
            AddHandlers()
        End Try

    End Sub

    ''' <summary>
    ''' One handler covers the grand total, total paid and balance outstanding editors, so a change
    ''' in any of them commits the pending edit.
    ''' </summary>
    Private Sub InvoiceGrandTotalTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles InvoiceGrandTotalTextEdit.EditValueChanged, txtTotalPaid.EditValueChanged, txtBalanceOutstanding.EditValueChanged


        Try
            Me.RecalculateBillToAmounts()
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message, "Invoice Grand Total Amount Updated", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Closes the Invoice View
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click

        ' check if there are unsaved edits to save
        If _parentView.UnsavedRecordInForm() Then
            ' retVal comes back True only when the user pressed Cancel in SaveChanges. The close
            ' is then abandoned and the view stays visible.
            Dim retVal As Boolean
            Me.SaveChanges(retVal)
            If retVal = True Then Exit Sub
        End If

        ' A new invoice that still has a zero grand total is treated as empty. Its edits are
        ' cancelled, it is deleted through the presenter, and Invoice is pointed at the parent's
        ' dummy record.
        If InvoiceIsNew Then
            If Me.Invoice.InvoiceGrandTotal = 0 Then
                Me.InvoicesBindingSource.CancelEdit()
                Me.presenter.DeleteInvoice(True)
                'Added to ensure Tab Master Record stays in Sync
                Me.Invoice = _parentView.DummyGL
            End If
        End If
        ' Transactions are reloaded before the view is hidden, whether or not anything was saved
        ' or deleted.
        Me.ReloadTransactions()
        Me.Visible = False

    End Sub


    ''' <summary>
    ''' Sets passed value to True if the user cancels the save
    ''' </summary>
    ''' <param name="retVal"></param>
    ''' <remarks></remarks>
    Public Sub SaveChanges(ByRef retVal As Boolean) Implements MPPresenter.IInvoice.SaveChanges

        ' Reset first so the caller sees False for both Yes and No. No neither saves nor discards
        ' here.
        retVal = False

        ' Yes saves through UpdateInvoice, No does nothing, and Cancel reports back through
        ' retVal.
        Select Case XtraMessageBox.Show("Save Changes?", "Changes detected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes
                UpdateInvoice()
            Case DialogResult.Cancel
                'user clicked cancel - exit function
                retVal = True
        End Select

    End Sub

    Public Sub UpdateInvoice() Implements MPPresenter.IInvoice.UpdateInvoice

        ' Saves first, so the refreshed controls show the values just written, such as the updated
        ' date.
        Me.presenter.SaveInvoice()
        'refresh dateupdated on screen
        SetControlVisibilityAndText()

    End Sub

    ''' <summary>
    ''' Changes the backcolour of the control based on the status chosen from the Dropdown list
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rgrpStatus_EditValueChanged(sender As Object, e As EventArgs) Handles ddStatus.EditValueChanged

        ' An empty status arrives as DBNull, and CInt would throw on it.
        If IsDBNull(ddStatus.EditValue) Then Exit Sub

        ' The lookup's value member is "ID", so EditValue is the numeric status. OverPaid and
        ' Voided share red, Outstanding and PartPaid share orange, and any unlisted value leaves
        ' the colour unchanged.
        Select Case CInt(ddStatus.EditValue)
            Case ApplicationEnums.InvoiceStatus.Draft
                ddStatus.BackColor = Color.LightYellow
            Case ApplicationEnums.InvoiceStatus.Sent
                ddStatus.BackColor = Color.LightSteelBlue
            Case ApplicationEnums.InvoiceStatus.Outstanding, ApplicationEnums.InvoiceStatus.PartPaid
                ddStatus.BackColor = Color.Orange
            Case ApplicationEnums.InvoiceStatus.Paid
                ddStatus.BackColor = Color.PaleGreen
            Case ApplicationEnums.InvoiceStatus.OverPaid
                ddStatus.BackColor = Color.Red
            Case ApplicationEnums.InvoiceStatus.Voided
                ddStatus.BackColor = Color.Red
            Case ApplicationEnums.InvoiceStatus.Quoted
                ddStatus.BackColor = Color.Yellow
        End Select
    End Sub


    Public Property AppointmentList As XPCollection(Of Appointments) Implements IInvoice.AppointmentList
        Get
            Return _appointmentList
        End Get
        Set(value As XPCollection(Of Appointments))
            ' The setter also rebinds the appointment dropdown.
            _appointmentList = value

            ddAppointmentDate.DataSource = value
            ' The editor's value is the appointment GUID, while the user sees the appointment
            ' date.
            ddAppointmentDate.ValueMember = Appointments.Fields.AppointmentGUID.PropertyName
            ddAppointmentDate.DisplayMember = Appointments.Fields.AppointmentDate.PropertyName
        End Set
    End Property

    Private Sub btnRemove_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles btnRemove.ButtonClick
        Me.DeleteItem()
    End Sub

    ''' <summary>
    ''' No local copy is kept: reads and writes go straight to the parent view, so a change here
    ''' changes it for the whole parent.
    ''' </summary>
    Public Property ClientEntryTypeID As ApplicationEnums.ClientType Implements IInvoice.ClientEntryTypeID
        Get
            Return _parentView.ClientEntryTypeID
        End Get
        Set(value As ApplicationEnums.ClientType)
            _parentView.ClientEntryTypeID = value
        End Set
    End Property

    Public Property ReferencedClientGUID As System.Guid Implements MPPresenter.IInvoice.ReferencedClientGUID
        Get
            Return _referencedClientGUID
        End Get
        Set(value As System.Guid)
            _referencedClientGUID = value
        End Set
    End Property

    'user clicks on a link to a Appt or Invoice in the Reference Link field
    Private Sub LinkToInvoiceOrClientHyperlinkEdit_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles LinkToInvoiceOrClientHyperlinkEdit.OpenLink
        ' Marks the event handled, so the editor does not run its own open action on the link
        ' text.
        e.Handled = True

        ' Client invoices either show an already linked invoice or split the consultation charge
        ' with a third party. Third-party invoices open the referenced client's record.
        Select Case Me.ClientEntryTypeID
            Case ApplicationEnums.ClientType.Client

                'Client wants to split the invoice.
                'NB: If Gap is involved - this code wont work

                If Me.Invoice.InvoicesItems.Count = 0 Then
                    XtraMessageBox.Show("Please add a Consultation Item to the Invoice before proceeding", "No Consultation Item in this Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                Dim appointmentGUIDtoInvoice, appointmentItemGuid As Guid
                Dim gotNonBlankAppointment As Boolean = False

                ' Takes the first item whose appointment GUID is not empty, e.g. items [no
                ' appointment, apptA, apptB] select apptA. Its appointment and item GUIDs drive
                ' the split.
                For Each item As InvoicesItems In Me.Invoice.InvoicesItems
                    If Not IsNothing(item.Appointment) Then
                        If Not item.Appointment.AppointmentGUID.Equals(New Guid()) Then
                            appointmentGUIDtoInvoice = item.Appointment.AppointmentGUID
                            appointmentItemGuid = item.ItemGUID
                            gotNonBlankAppointment = True
                            Exit For
                        End If
                    End If
                Next

                If gotNonBlankAppointment = False Then
                    XtraMessageBox.Show("Please add a Consultation Item to the Invoice before proceeding", "No Consultation Item in this Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                'is this consultation on another invoice/quote - if so then show the record only
                If Not IsNothing(Me.Invoice.GLLinkToInvoice) Then
                    ' A non-empty GLLinkToInvoice means the split was already done, so the
                    ' splitter is skipped and the linked invoice is shown instead.
                    If Not (Me.Invoice.GLLinkToInvoice.Equals(New Guid)) Then
                        GoTo ShowLinkedInvoice
                    End If
                End If

                ' The splitter gets the client being charged and the grand total. It returns
                ' ClientAmount, ThirdPartyAmount, ThirdPartyGuid and ClientGUID.
                Using frmSplitInvoice As New InvoiceSplitter(ClientGUIDToBeCharged, Me.Invoice.InvoiceGrandTotal)
                    frmSplitInvoice.StartPosition = FormStartPosition.CenterScreen

                    If frmSplitInvoice.ShowDialog() = DialogResult.OK Then

                        'Move the Item from the Client to the Third Party
                        For Each itm As InvoicesItems In Me.Invoice.InvoicesItems
                            ' Only the first item on the chosen appointment is repriced before the
                            ' loop exits.
                            If (itm.Appointment.AppointmentGUID = appointmentGUIDtoInvoice) Then
                                ' ClientAmount is treated as GST-inclusive. If it is 110 and the
                                ' presenter returns 100 ex-GST, then ItemGSTAmount = 10 and
                                ' InvoiceItemSellPrice = 100.
                                Dim exclGSTAmount As Decimal = Me.presenter.GetPriceExcGST(itm.ItemGUID, frmSplitInvoice.ClientAmount)
                                itm.ItemGSTAmount = frmSplitInvoice.ClientAmount - exclGSTAmount
                                itm.InvoiceItemSellPrice = exclGSTAmount
                                ' The reduced client charge is saved before any third-party
                                ' invoice is created or changed.
                                SaveInvoice()
                                Exit For
                            End If
                        Next

                        ' An empty GUID back from the lookup means this third party has no draft
                        ' invoice for this client.
                        Dim _draftInvoiceGUID As Guid = GetDraftInvoiceGuid(ApplicationEnums.ClientType.ThirdPartyAgency, frmSplitInvoice.ThirdPartyGuid, Me.ClientGUIDToBeCharged, True)

                        If Not _draftInvoiceGUID = New System.Guid Then

                            Dim questionMsg As String = "This Third Party has an existing 'Draft' Invoice for the selected Client.  Do you want to add this Appointment to that Invoice?"

                            Dim Ans As DialogResult = XtraMessageBox.Show(questionMsg & vbCrLf & vbCrLf & "Click Yes to add the Appointment to the existing Invoice." & vbCrLf & "Click No to create a New Invoice.", "Open Invoice found", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                            ' Yes adds the appointment to the existing draft; No, or no draft at
                            ' all, creates a new third-party invoice. Both paths close this
                            ' invoice's form.
                            If Ans = DialogResult.Yes Then

                                AddToExistingDraftInvoice(appointmentGUIDtoInvoice, appointmentItemGuid, frmSplitInvoice, _draftInvoiceGUID)
                                Exit Sub

                            Else
                                'Open a New Draft Invoice and Pre-Load the Appointment into it
                                CreateNewThirdPartyInvoice(frmSplitInvoice.ThirdPartyGuid, Me.ClientGUIDToBeCharged, appointmentGUIDtoInvoice, frmSplitInvoice.ThirdPartyAmount)
                            End If
                        Else
                            CreateNewThirdPartyInvoice(frmSplitInvoice.ThirdPartyGuid, Me.ClientGUIDToBeCharged, appointmentGUIDtoInvoice, frmSplitInvoice.ThirdPartyAmount)

                        End If
                    End If
                End Using
                Exit Sub


' Reached only through the GoTo above, when a link to another invoice already exists.
ShowLinkedInvoice:

                ' Finds the client that owns the linked invoice. It then asks the hosting form,
                ' which must be an InvoiceMasterForm or the CType throws, to load that invoice.
                Me.ReferencedClientGUID = GetReferencedClientGUID(Me.Invoice.GLLinkToInvoice)
                CType(Me.ParentForm, InvoiceMasterForm).LoadGLRecord(Me.ReferencedClientGUID, Me.Invoice.GLLinkToInvoice, ApplicationEnums.GLTransactionType.Invoice)

            Case ApplicationEnums.ClientType.ThirdPartyAgency

                ' A third-party invoice with a non-empty referenced client opens that client with
                ' no specific record (Nothing and type None). Otherwise the click does nothing.
                If Not IsNothing(Me.ReferencedClientGUID) Then
                    If Not Me.ReferencedClientGUID.Equals(New Guid) Then
                        CType(Me.ParentForm, InvoiceMasterForm).LoadGLRecord(Me.ReferencedClientGUID, Nothing, ApplicationEnums.GLTransactionType.None)
                        Exit Sub

                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Opens a new InvoiceMasterForm under "MainForm" and loads the third party's draft into it. It
    ''' then drives that form's InvoiceView directly: it sets the referenced client, adds the
    ''' appointment item at ThirdPartyAmount, recalculates, copies GLID into _invoiceID and saves.
    ''' The draft must be loaded before its Invoice is read.
    ''' </summary>
    Private Sub AddToExistingDraftInvoice(InvoicedAppointmentGuid As Guid, InvoiceAppointmentItemGUID As Guid, splitter As InvoiceSplitter, _draftInvoiceGUID As Guid)
        Dim frmInvoice As New InvoiceMasterForm
        frmInvoice.MdiParent = My.Application.OpenForms("MainForm")
        frmInvoice.Show()
        Dim InvoiceMasterView As InvoiceMasterView = frmInvoice.InvMasterView

        frmInvoice.LoadGLRecord(splitter.ThirdPartyGuid, _draftInvoiceGUID, ApplicationEnums.GLTransactionType.Invoice)

        Dim _invView As InvoiceView = InvoiceMasterView.ctlInvoice
        InvoiceMasterView.ctlInvoice.ReferencedClientGUID = splitter.ClientGUID

        _invView.presenter.AddInvoiceItem(InvoicedAppointmentGuid, InvoiceAppointmentItemGUID, splitter.ThirdPartyAmount)
        _invView.RecalculateBillToAmounts()
        _invView._invoiceID = _invView.Invoice.GLID
        _invView.SaveInvoice()

        ' Links this client invoice to the draft by the draft's GLGUID and saves it, then closes
        ' this invoice's form.
        Me.Invoice.GLLinkToInvoice = frmInvoice.InvMasterView.ctlInvoice.Invoice.GLGUID
        Me.SaveInvoice()

        'Close Invoice
        Me.ParentForm.Close()
    End Sub

    Private Function GetReferencedClientGUID(InvoiceGUID As Guid) As Guid
        Return Me.presenter.GetReferencedClientGUID(InvoiceGUID)
    End Function

    ''' <summary>
    ''' Same flow as adding to a draft, but CreatePartialAppointmentInvoice builds the new
    ''' third-party invoice in a freshly shown form. This invoice is then linked to it, saved and
    ''' closed.
    ''' </summary>
    Private Sub CreateNewThirdPartyInvoice(thirdPartyGuidToBeCharged As Guid, clientGUIDToBeReferenced As Guid, invoicedAppointmentGuid As Guid, thirdPartyAmountToBeCharged As Decimal)
        Dim frmInvoice As New InvoiceMasterForm

        frmInvoice.MdiParent = My.Application.OpenForms("MainForm")
        frmInvoice.Show()
        frmInvoice.CreatePartialAppointmentInvoice(invoicedAppointmentGuid, thirdPartyGuidToBeCharged, clientGUIDToBeReferenced, thirdPartyAmountToBeCharged)
        Me.Invoice.GLLinkToInvoice = frmInvoice.InvMasterView.ctlInvoice.Invoice.GLGUID
        Me.SaveInvoice()

        'Close Invoice
        Me.ParentForm.Close()
    End Sub

    '' when the 'Location' combo is changed by the user, trigger an event to update the collection
    '' as the collection is not updated until another value in the record changes
    Private Sub InvoiceLocationIDLookUpEdit_EditValueChanged(sender As Object, e As EventArgs) Handles InvoiceLocationIDLookUpEdit.EditValueChanged
        ' A cleared lookup gives DBNull, and LocationID then keeps its previous value.
        If Not IsDBNull(InvoiceLocationIDLookUpEdit.EditValue) Then
            LocationID = CInt(InvoiceLocationIDLookUpEdit.EditValue)

        End If
    End Sub

    '' Sends the email with the default / selected template as an Attachment
    '' If an Invoice is printed - this procedure uses the template stored in the database as an 'Online' Invoice for Clients
    '' If an email is sent - a copy of the printed invoice template to the local >settings> folder is used as the stream for the template. (Used by Third Party Agenices)
    Private Sub btnEmail_Click(sender As Object, e As EventArgs) Handles btnEmail.Click
        ' All email work is done by SendEmailWithInvoice.
        Me.SendEmailWithInvoice()
    End Sub

#Region "Layout Persistance"
    Private Sub InvoiceView_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The layout saved under regKeyInvoiceLayout is restored every time the control loads.
        LayoutControl1.RestoreLayoutFromRegistry(regKeyInvoiceLayout)
    End Sub
    Private Sub LayoutControl1_HideCustomization(sender As Object, e As EventArgs) Handles LayoutControl1.HideCustomization
        ' The layout is saved when the user closes layout customization, not when the control
        ' closes.
        LayoutControl1.SaveLayoutToRegistry(regKeyInvoiceLayout)
    End Sub

    Private Sub LayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles LayoutControl1.LayoutUpgrade
        ' On a layout upgrade the whole saved subtree is deleted, so an old layout is not restored
        ' over the new one.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree(regKeyInvoiceLayout)
    End Sub
    ''' <summary>
    ''' Removes every invalid file-name or path character by plain string replacement, e.g.
    ''' "INV:12/3?.pdf" becomes "INV123.pdf" on Windows.
    ''' </summary>
    Private Function StripIllegalChars(fname As String) As String
        Dim regexpIllegalChars As String = New String(Path.GetInvalidFileNameChars()) + New String(Path.GetInvalidPathChars())
        Dim c As Char

        For Each c In regexpIllegalChars
            fname = fname.Replace(c.ToString, "")
        Next

        Return fname

    End Function
#End Region

    Public Property Payments As XPCollection(Of GeneralLedgerPayment) Implements IInvoice.Payments
        Get
            Return _payments
        End Get
        Set(value As XPCollection(Of GeneralLedgerPayment))
            ' Rebinding the grid with an empty DataMember makes it show the collection itself.
            _payments = value
            grdPaymentDetails.DataSource = _payments
            grdPaymentDetails.DataMember = ""
        End Set
    End Property

    Public Property InvoiceStatuses As XPCollection(Of InvoiceStatus) Implements IInvoice.InvoiceStatuses
        Get
            Return _invoiceStatuses
        End Get
        Set(value As XPCollection(Of InvoiceStatus))
            _invoiceStatuses = value

            ' Display "Status" and value "ID" make EditValue the numeric ID that the status colour
            ' handler casts.
            ddStatus.Properties.DataSource = value
            ddStatus.Properties.DisplayMember = "Status"
            ddStatus.Properties.ValueMember = "ID"
        End Set
    End Property

    ''' <summary>
    ''' Returns the Application Settings Object to the Presenter
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property MPS As MPPresenter.MPSettings Implements MPPresenter.IInvoice.MPS
        Get
            ' Returns the application-wide settings object, not a copy owned by this view.
            Return My.MyApplication.MPS
        End Get
    End Property

#Region " Code Generation "

    Public Property presenter As MPPresenter.InvoicePresenter
        Get
            ' Created on first access with this view passed in. ProcessPayment reads _presenter
            ' directly and relies on the getter having run already, which btnNewPayment_Click
            ' ensures by calling presenter.SaveInvoice first.
            If IsNothing(_presenter) Then
                _presenter = New MPPresenter.InvoicePresenter(Me)
            End If
            Return _presenter
        End Get
        Set(value As MPPresenter.InvoicePresenter)
            _presenter = value
        End Set
    End Property

#End Region



    ''' <summary>
    ''' Method to allow user to add 'Payment' against Invoice
    ''' If Client is insured - the Insured amount is calculated - this is allowed to be changed by the user.  An amount for 'Gap' is then calculated
    ''' Program calls Eftpos Terminal for authorisation
    ''' Method then creates new GL record of type 'Payment' corresponding to the Client's private health fund.  This record is deemed to be a negative figure and offsets the acount
    ''' Code must also create a corresponding Transaction Record against the Health Fund Account for the current Financial Year.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnNewPayment_Click(sender As Object, e As EventArgs) Handles btnNewPayment.Click

        ' An invoice is saved and then paid. A quote is saved, sent for a quote request, then
        ' saved again. Other transaction types do nothing.
        If Me.Invoice.GLTransactionTypeID = ApplicationEnums.GLTransactionType.Invoice Then

            'check if existing record is not saved - change to saved
            presenter.SaveInvoice()

            ProcessPayment()

        ElseIf Me.Invoice.GLTransactionTypeID = ApplicationEnums.GLTransactionType.Quote Then
            presenter.SaveInvoice()
            RequestQuote()
            SaveInvoice()

        End If

    End Sub

    ''' <summary>
    ''' Process's payments through Tyro
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ProcessPayment()

        'Call Payment Screen
        Using _frmPay As New PaymentProcessing(ClientGUIDToBeCharged, Me.Invoice.Client.PreferredPaymentType, Nothing, Invoice)

            ' On OK with the fixed payment-method GUID checked here, the health fund is looked up
            ' by the first claim's HFDigits, or left as Nothing when there are no claims. The
            ' payment amount is then replaced by the rebate total plus the loyalty total.
            If _frmPay.ShowDialog() = DialogResult.OK Then
                'if paid by health fund, record the health fund on the GL
                If _frmPay.paymentMethod = New Guid("11111111-1111-1111-1111-111111111112") Then
                    Dim _hf As HealthFund = Nothing
                    If Me.Invoice.HealthFundClaims.Count > 0 Then
                        _hf = _presenter.uOW.FindObject(Of HealthFund)(CriteriaOperator.Parse("HFDigits = ?", Me.Invoice.HealthFundClaims(0).HealthFundDigits))
                    End If
                    Me.Invoice.HealthFund = _hf
                    _frmPay.payDetails.Amount = Me.Invoice.InvoiceRebateTotal + Me.Invoice.InvoiceLoyaltyTotal
                    _frmPay.payDetails.GLRecord.HealthFund = _hf
                End If

                ' A GeneratePayment result above -1 counts as success. Only then is the invoice
                ' saved and history written.
                If presenter.GeneratePayment(ClientEntryTypeID, _frmPay.payDetails) > -1 Then

                    SaveInvoice()

                    ' Records the payment on this invoice's history text, and the invoice on the
                    ' payment record's history. Both entries use the payment amount formatted as
                    ' currency.
                    txtHistory.Text = TransactionHistoryFormatter.TransactionAddedRemovedFromExisting(txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, "Payment", "Added", _frmPay.payDetails.GLRecord.GLID.ToString(), String.Format("{0:c}", _frmPay.payDetails.GLRecord.GLAmount))
                    TransactionHistoryFormatter.TransactionAddedRemovedFromExisting_UpdateOpposite(_frmPay.payDetails.GLRecord.GLGUID, My.MyApplication.CurrentUser.UserFirstLastName, "Invoice", "Added", Me.Invoice.GLID.ToString(), String.Format("{0:c}", _frmPay.payDetails.GLRecord.GLAmount))

                    'process gap payment
                    If _frmPay.paymentMethod = New Guid("11111111-1111-1111-1111-111111111112") AndAlso Me.Invoice.GLTransactionTypeID = ApplicationEnums.GLTransactionType.Invoice AndAlso Me.Invoice.InvoiceGapTotal > 0 AndAlso Me.Invoice.HealthFundClaims.Count > 0 Then
                        ' The gap is offered only when the first claim is not VOIDED or CAN.
                        ' Answering Yes calls ProcessPayment again, which opens a second payment
                        ' dialog, while No and Cancel skip it.
                        If Me.Invoice.HealthFundClaims(0).ClaimStatus <> "VOIDED" AndAlso Me.Invoice.HealthFundClaims(0).ClaimStatus <> "CAN" Then
                            If XtraMessageBox.Show("Do you want to pay the GAP Amount now?", "Pay GAP Amount", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                                ProcessPayment()
                            End If
                        End If

                    End If
                End If
            Else

                'not success
                'get a list of payments that have not been saved
                Dim arL As New ArrayList
                ' When the dialog is not OK, new unsaved payment GL records are first gathered
                ' from the unit of work. They are deleted afterwards, so its pending objects do
                ' not change while being enumerated.
                For Each p As Object In presenter.uOW.GetObjectsToSave()
                    If presenter.uOW.IsNewObject(p) AndAlso p.GetType() Is GetType(GeneralLedger) AndAlso DirectCast(p, GeneralLedger).GLTransactionTypeID = ApplicationEnums.GLTransactionType.Payment Then
                        arL.Add(p)
                    End If
                Next

                'delete any payments not saved in db
                For Each pay As GeneralLedger In arL
                    presenter.uOW.Delete(pay)
                Next

            End If
        End Using

        'Reload Payment Collection
        Payments = presenter.PaymentRecordsForInvoice(Invoice.GLGUID)
        ' Runs after every payment attempt, successful or not: the reloaded payments are saved
        ' with the invoice, the grid refreshed and the status recalculated.
        Me.SaveInvoice()

        'refresh
        gvPaymentDetails.RefreshData()

        UpdateInvoiceStatus()
    End Sub

    Private Sub RequestQuote()
        ' The merchant ID comes from the invoice's practitioner and the terminal ID from settings.
        Dim _mId As String = PaymentProcessing.GetMerchantID(_invoice.GLPractitionerID)
        Dim _tTId = My.MyApplication.MPS.TyroTerminalID

        Dim anInvoice As GeneralLedger = Me.Invoice
        ProcessClaim(_mId, _tTId, anInvoice, "", False)
        ' Assigning Invoice back goes through the property setter with whatever ProcessClaim left
        ' in anInvoice.
        Me.Invoice = anInvoice
        'get a list of new health fund claims on the quote
        Dim arL As New ArrayList
        ' New, unsaved health fund claims attached to a quote are gathered and then deleted. The
        ' SaveInvoice that follows in btnNewPayment_Click therefore does not persist them.
        For Each HFC As Object In presenter.uOW.GetObjectsToSave()
            If presenter.uOW.IsNewObject(HFC) AndAlso HFC.GetType() Is GetType(HealthFundClaims) AndAlso DirectCast(HFC, HealthFundClaims).GeneralLedger.GLTransactionTypeID = ApplicationEnums.GLTransactionType.Quote Then
                arL.Add(HFC)
            End If
        Next

        'delete any HFC not saved in db
        For Each hfClaim As HealthFundClaims In arL
            presenter.uOW.Delete(hfClaim)
        Next

    End Sub
    ''' <summary>
    ''' Focuses the grid first so FocusedRowHandle is current. It then swaps ItemOrder with the row
    ''' above: focused handle 2 with order 3 and the row above with order 2 become 2 and 3, and
    ''' focus moves to handle 1. The top row does nothing.
    ''' </summary>
    Private Sub btnItmUp_Click(sender As Object, e As EventArgs) Handles btnItmUp.Click
        With gvInvoiceItems
            .GridControl.Focus()
            Dim fRH As Integer = .FocusedRowHandle
            If fRH > 0 Then
                Dim item1 = CType(.GetRow(fRH), InvoicesItems)
                Dim item2 = CType(.GetRow(fRH - 1), InvoicesItems)
                If Not (IsNothing(item1) Or IsNothing(item2)) Then
                    Dim tempOrder = item1.ItemOrder
                    item1.ItemOrder = item2.ItemOrder
                    item2.ItemOrder = tempOrder
                    .FocusedRowHandle = fRH - 1
                End If
            End If
        End With
    End Sub

    Private Sub btnItmDown_Click(sender As Object, e As EventArgs) Handles btnItmDown.Click
        With gvInvoiceItems
            .GridControl.Focus()
            Dim fRH As Integer = .FocusedRowHandle
            ' The last data row, handle DataRowCount - 1, cannot move down. Otherwise the order
            ' swap mirrors the move-up button.
            If fRH < .DataRowCount - 1 Then
                Dim item1 = CType(.GetRow(fRH), InvoicesItems)
                Dim item2 = CType(.GetRow(fRH + 1), InvoicesItems)
                If Not (IsNothing(item1) Or IsNothing(item2)) Then
                    Dim tempOrder = item1.ItemOrder
                    item1.ItemOrder = item2.ItemOrder
                    item2.ItemOrder = tempOrder
                    .FocusedRowHandle = fRH + 1
                End If
            End If
        End With
    End Sub

    Private Sub ddPaymentNoLink_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles ddPaymentNoLink.OpenLink
        ' Opens the payment in the focused row through the parent view, using its colPaymentGUID
        ' value.
        _parentView.LoadTransaction(CType(gvPaymentDetails.GetFocusedRowCellValue(colPaymentGUID), Guid))
    End Sub
End Class
End Namespace
