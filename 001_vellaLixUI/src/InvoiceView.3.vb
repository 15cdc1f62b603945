' Shows one ledger record as an invoice or a quote, with its item grid, its Medicare claim and
' third-party link controls, and its print menu, and passes item edits and deletions to an
' InvoicePresenter. LoadInvoice and LoadQuote take the same path: detach the grand-total handler,
' copy client values from _parentView, create a new presenter that loads the record, set control
' text and state from the Invoice property, then reattach the handler. The Invoice setter rebinds
' InvoicesBindingSource and InvoicesItemsBindingSource and picks the current InvoiceItem. Grid
' events keep InvoiceItem and ReferencedClientGUID in step with the focused row. Both grid edits
' and deletions act on the shared presenter field.
#Region "Imports"
Imports vellaLix.MPPresenter
Imports vellaLix.Data
Imports DevExpress.Xpo
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors

#End Region

Namespace vellaLix.UI
Partial Public Class InvoiceView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IInvoice

#Region "Fields"

#End Region

#Region "Properties"

    ''' <summary>
    ''' Picks a GLGUID to reuse from the transaction list. In the split process the list comes from
    ''' DataTableBuilder for the charged client; otherwise it comes from
    ''' _parentView.TransactionList. The first transaction with InvoiceStatus 1 is returned when the
    ''' option is "true". Otherwise it must also have at least one row in the referenced-item view
    ''' for both client GUIDs. A Guid function that returns Nothing yields Guid.Empty, so callers
    ''' receive Guid.Empty when there is no match.
    ''' </summary>
    Private Function DraftThirdPartyInvoiceGUID(ByVal lClientGUIDToBeCharged As System.Guid,
                                                ByVal lReferencedClientGUID As System.Guid,
                                                ByVal SplitInvoiceProcess As Boolean) As System.Guid

        ' Typed as ICollection so either source can fill it.
        Dim lTransactionList As ICollection(Of Transactions)

        If SplitInvoiceProcess = True Then
            lTransactionList = New DataTableBuilder().GetTransactionListByClientGUIDDataTable(lClientGUIDToBeCharged)
        Else
            lTransactionList = _parentView.TransactionList
        End If

        ' Check for system default setting
        Dim SysDefault_AllowMultipleClientsPerInvoice As String = CalteBex.Config.getDBOptionValue("MultipleClientsPerInvoice", "")

        ' Validate default
        If IsNothing(SysDefault_AllowMultipleClientsPerInvoice) OrElse SysDefault_AllowMultipleClientsPerInvoice.Equals(String.Empty) Then
            ' needs to default to false
            SysDefault_AllowMultipleClientsPerInvoice = "false"
        End If

        ' The option is read before this check, so a Nothing list still costs one option lookup
        ' before it returns Guid.Empty.
        If IsNothing(lTransactionList) Then
            Return Nothing
        End If

        For Each transaction In lTransactionList
            If Not IsDBNull(transaction.InvoiceStatus) Then
                If transaction.InvoiceStatus.Equals(1) Then
                    ' Test for multiple client setting here
                    If SysDefault_AllowMultipleClientsPerInvoice.ToLower = "true" Then
                        Return transaction.GLGUID
                    Else
                        ' For example, with the option "false" or "False", a status-1 transaction
                        ' counts only if the view returns one or more rows for its GLGUID with
                        ' this charged/referenced client pair; a count of 0 moves on to the next
                        ' transaction.
                        If Data.vwGLInvoicesItemsByReferencedGLGUID_ClientGUID.GetList(transaction.GLGUID, lClientGUIDToBeCharged, lReferencedClientGUID).Count > 0 Then
                            Return transaction.GLGUID
                        End If
                    End If
                End If
            End If
        Next

        ' Reached with an empty list, with no status-1 transaction, or with no matching view rows,
        ' and gives Guid.Empty.
        Return Nothing

    End Function

    ''' <summary>
    ''' The getter returns the stored field, not the binding source's data. The setter swaps
    ''' ItemsBindingSource's data between SuspendBinding and ResumeBinding so bound controls pick up
    ''' the new list after the swap.
    ''' </summary>
    Public Property ItemList As DevExpress.Xpo.XPCollection(Of Data.Items) Implements MPPresenter.IInvoice.ItemList
        Set(value As DevExpress.Xpo.XPCollection(Of Data.Items))
            _itemList = value
            ItemsBindingSource.SuspendBinding()
            ItemsBindingSource.DataSource = value
            ItemsBindingSource.ResumeBinding()
        End Set
        Get
            Return _itemList
        End Get
    End Property

    Public Property ClientGUIDToBeCharged As Guid Implements IInvoice.ClientGUIDToBeCharged
        Get
            Return _clientGUIDToBeCharged
        End Get
        Set(value As Guid)
            _clientGUIDToBeCharged = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the application-wide user, so every view sees the same value.
    ''' </summary>
    Public ReadOnly Property CurrentUser As Data.Users Implements IInvoice.CurrentUser
        Get
            Return My.MyApplication.CurrentUser
        End Get
    End Property

#End Region

#Region "Control Events"

    ''' <summary>
    ''' Reacts only to the price, discount, GST, quantity and nett columns. It commits pending edits
    ''' on both binding sources so the entity holds the new cell value. It then points InvoiceItem
    ''' and presenter.ItemGUID at the focused row and asks the presenter to update that item,
    ''' passing False.
    ''' </summary>
    Private Sub InvoiceItems_ValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles gvInvoiceItems.CellValueChanged
        If e.Column Is colInvoiceItemSellPrice Or
            e.Column Is colItemDiscount Or
            e.Column Is colItemGSTAmount Or
            e.Column Is colItemQuantity Or
            e.Column Is colItemNettPrice Then
            InvoicesBindingSource.EndEdit()
            InvoicesItemsBindingSource.EndEdit()
            ' GetDataSourceRowIndex maps the grid's row handle to the list position, because
            ' sorting can make them differ; for example, row handle 0 may be list index 3.
            InvoiceItem = Invoice.InvoicesItems(Me.gvInvoiceItems.GetDataSourceRowIndex(Me.gvInvoiceItems.FocusedRowHandle))
            presenter.ItemGUID = CType(Me.gvInvoiceItems.GetFocusedRowCellValue(colItemGUID), Guid)
            presenter.UpdateInvoiceItem(False)
        End If
    End Sub

    ''' <summary>
    ''' Assigning Nothing binds InvoicesBindingSource to Nothing but leaves the item binding,
    ''' InvoiceItem and the position unchanged. A non-null value selects its first item, or clears
    ''' the item binding when there are none. It then moves the binding manager back to position 0
    ''' and refreshes the current item.
    ''' </summary>
    Public Property Invoice As GeneralLedger Implements IInvoice.Invoice
        Get
            Return _invoice
        End Get
        Set(value As GeneralLedger)
            _invoice = value
            InvoicesBindingSource.DataSource = _invoice
            If Not IsNothing(_invoice) Then
                InvoicesItemsBindingSource.DataSource = _invoice.InvoicesItems
                If _invoice.InvoicesItems.Count > 0 Then
                    InvoiceItem = _invoice.InvoicesItems(0)
                Else
                    ' With zero items the item source is set to Nothing, not to the empty
                    ' collection.
                    InvoicesItemsBindingSource.DataSource = Nothing
                    InvoiceItem = Nothing
                End If
                cm.Position = 0
                InvoicesBindingSource.ResetCurrentItem()
            End If
        End Set
    End Property

    Public Property InvoiceItem As InvoicesItems Implements IInvoice.InvoiceItem
        Get
            Return _invoiceItem
        End Get
        Set(value As InvoicesItems)
            _invoiceItem = value
        End Set
    End Property

    ''' <summary>
    ''' Negative handles are DevExpress group or new-item rows, which have no data-source row, so
    ''' they are ignored.
    ''' </summary>
    Private Sub gvInvoiceItems_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvInvoiceItems.FocusedRowChanged
        If e.FocusedRowHandle >= 0 Then
            Dim invoiceItemRow As Integer = Me.gvInvoiceItems.GetDataSourceRowIndex(e.FocusedRowHandle)
            Try
                ' Reads the item through InvoicesBindingSource's data, so it follows the Invoice
                ' setter's latest binding. ReferencedClientGUID is then taken from the selected
                ' item.
                InvoiceItem = CType(InvoicesBindingSource.DataSource, GeneralLedger).InvoicesItems(invoiceItemRow)
                ReferencedClientGUID = InvoiceItem.InvoiceItemReferencedClientGUID
            Catch
                ' If the lookup throws, for example when the index is past the end of the list,
                ' the item one position earlier is used instead. The handle-0 row has no earlier
                ' item, so InvoiceItem keeps its old value.
                If e.FocusedRowHandle > 0 Then
                    InvoiceItem = CType(InvoicesBindingSource.DataSource, GeneralLedger).InvoicesItems(invoiceItemRow - 1)
                    ReferencedClientGUID = InvoiceItem.InvoiceItemReferencedClientGUID
                End If
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Comes from the application-wide MPS settings, not from the invoice.
    ''' </summary>
    Public ReadOnly Property GSTRate As Double Implements IInvoice.GSTRate
        Get
            Return My.MyApplication.MPS.GSTRate
        End Get
    End Property

    ''' <summary>
    ''' Binds the practitioner lookup to users: it shows UserFirstLastName, stores UserID, and has
    ''' one "Practitioner" column. Columns.Clear keeps repeated assignments from stacking columns.
    ''' </summary>
    Public WriteOnly Property UserList As XPCollection(Of Data.Users) Implements IInvoice.UserList
        Set(value As XPCollection(Of Data.Users))
            UsersBindingSource.SuspendBinding()
            UsersBindingSource.DataSource = value
            UsersBindingSource.ResumeBinding()

            With ClientPractitionerIDLookUpEdit.Properties
                .DisplayMember = "UserFirstLastName"
                .ValueMember = "UserID"
                .DataSource = UsersBindingSource
                .Columns.Clear()
                .Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Practitioner"))
            End With
        End Set
    End Property

    ''' <summary>
    ''' Binding manager for InvoicesBindingSource in this control's BindingContext; the Invoice
    ''' setter uses it to reset the position to 0.
    ''' </summary>
    Private ReadOnly Property cm As System.Windows.Forms.BindingManagerBase
        Get
            Return Me.BindingContext(InvoicesBindingSource)
        End Get
    End Property

#End Region

#Region "Item Grid events"
    ''' <summary>
    ''' Delete is honoured only while the grid is editable, so a read-only grid ignores the key.
    ''' </summary>
    Private Sub gvInvoiceItems_KeyDown(sender As Object, e As KeyEventArgs) Handles gvInvoiceItems.KeyDown
        If e.KeyCode = Keys.Delete Then
            If Me.gvInvoiceItems.OptionsBehavior.Editable Then
                DeleteItem()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, and anything but OK leaves the item alone. It then records the
    ''' removal in the history box, deletes the focused item and clears the appointment's invoiced
    ''' flag when the item was linked to one. Finally it saves the invoice at once through the
    ''' presenter.
    ''' </summary>
    Private Sub DeleteItem()
        Dim response As System.Windows.Forms.DialogResult = XtraMessageBox.Show("Delete Item?", "Confirm Delete", MessageBoxButtons.OKCancel)
        If response <> System.Windows.Forms.DialogResult.OK Then Exit Sub

        ' DBNull and Guid.Empty cell values both end as Guid.Empty, which later skips the
        ' appointment update.
        Dim AppointmentGuid As Guid
        If Not IsDBNull(Me.gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID)) Then
            If Guid.Empty.Equals(Me.gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID)) = False Then
                AppointmentGuid = CType(Me.gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID), Guid)
            Else
                AppointmentGuid = Guid.Empty
            End If
        Else
            AppointmentGuid = Guid.Empty
        End If

        ' Built while the focused row still holds its values; the total is formatted as currency
        ' in the current culture.
        txtHistory.Text = TransactionHistoryFormatter.InvoiceItemAddedRemoved(txtHistory.Text,
                                                                              My.MyApplication.CurrentUser.UserFirstLastName,
                                                                              Me.gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemDescription).ToString,
                                                                              "Removed",
                                                                              String.Format("{0:c}", Me.gvInvoiceItems.GetFocusedRowCellValue(colItemTotal)))

        ' Uses the list index, not the row handle, for the same sort-order reason as in the
        ' cell-change handler.
        Dim i = Me.gvInvoiceItems.GetDataSourceRowIndex(Me.gvInvoiceItems.FocusedRowHandle)
        Me.Invoice.InvoicesItems(i).Delete()

        ' Only items tied to an appointment change appointment state.
        If AppointmentGuid.Equals(Guid.Empty) = False Then
            presenter.RemoveAppointmentInvoicedFlagWhenDeletingInvoiceItem(AppointmentGuid)
        End If

        ' The deletion is persisted at once, without waiting for the Save button.
        presenter.SaveInvoice()

    End Sub
#End Region

#Region "Methods"

    ''' <summary>
    ''' Handlers are removed first, so value changes during loading do not fire the grand-total
    ''' handler. A new presenter is built on each call. The print menu is rebuilt each time and gets
    ''' Reprint Voucher only when the presenter reports a Medicare claim.
    ''' </summary>
    Public Sub LoadInvoice(InvoiceGUID As Guid)
        RemoveHandlers()
        GetParentViewValues()
        presenter = New InvoicePresenter(Me)
        presenter.Load(InvoiceGUID)

        ' Create the PopUp menu and Menu Items for Print.
        mnuPrint = New DXPopupMenu
        mnuitmPrint = New DXMenuItem("Print")
        mnuitmPrintPreview = New DXMenuItem("Preview...")

        ' Add Menu Items to the PopupMenu
        mnuPrint.Items.Add(mnuitmPrint)
        mnuPrint.Items.Add(mnuitmPrintPreview)
        ' The presenter has loaded by this point, so the claim check reflects the invoice just
        ' loaded.
        If presenter.InvoiceHasMedicareClaim Then
            mnuitmReprintMedicareVoucher = New DXMenuItem("Reprint Voucher...")
            mnuPrint.Items.Add(mnuitmReprintMedicareVoucher)
        End If
        ' Attaches the fresh menu to the print button's drop-down.
        btnPrint.DropDownControl = mnuPrint

        ' Runs after presenter.Load and reads the Invoice property.
        SetControlVisibilityAndText()
        gvInvoiceItems.BestFitColumns()
        AddHandlers()
        EnableControls = True
        ' An invoice opens with Save disabled, while LoadQuote leaves it enabled.
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Follows the same order as LoadInvoice but builds no print menu and leaves Save enabled.
    ''' </summary>
    Public Sub LoadQuote(QuoteGUID As Guid)
        RemoveHandlers()
        GetParentViewValues()
        presenter = New InvoicePresenter(Me)
        presenter.Load(QuoteGUID)
        SetControlVisibilityAndText()
        gvInvoiceItems.BestFitColumns()
        AddHandlers()
        EnableControls = True
        btnSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Paired with RemoveHandlers, this keeps a single subscription across repeated loads, because
    ''' removing an unattached handler does nothing.
    ''' </summary>
    Private Sub AddHandlers()
        AddHandler InvoiceGrandTotalTextEdit.EditValueChanged, AddressOf InvoiceGrandTotalTextEdit_EditValueChanged
    End Sub

    Private Sub RemoveHandlers()
        RemoveHandler InvoiceGrandTotalTextEdit.EditValueChanged, AddressOf InvoiceGrandTotalTextEdit_EditValueChanged
    End Sub

    ''' <summary>
    ''' Copies the parent's client values before the presenter is created, so they are already set
    ''' while it loads.
    ''' </summary>
    Private Sub GetParentViewValues()
        ClientGUIDToBeCharged = _parentView.ClientGUID
        ReferencedClientGUID = _parentView.ReferencedClientGUID
        ClientEntryTypeID = _parentView.ClientEntryTypeID
    End Sub

    ''' <summary>
    ''' Acts on the link and Medicare controls only for InvoiceTo and ThirdParty; any other client
    ''' type leaves them unchanged. The ID and date labels and the payment-details item are always
    ''' set from GLTransactionTypeID.
    ''' </summary>
    Private Sub SetControlVisibilityAndText()

        With MedicareClaimHyperlinkEdit
            Select Case ClientEntryTypeID
                Case MPPresenter.ApplicationEnums.ClientType.InvoiceTo

#Region "Medicare/Linked to Invoice Button - Set Text, Mode and State"
                    ' For InvoiceTo the link control is always shown; its text and enabled state
                    ' depend on GLLinkToInvoice.
                    LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Text = "Linked to Invoice..."

                    ' A non-empty link gets its text from GetInvoiceInfo, which disables the link
                    ' and clears GLLinkToInvoice when the linked record is not found.
                    If Not IsNothing(Invoice.GLLinkToInvoice) Then
                        If Not Guid.Empty.Equals(Invoice.GLLinkToInvoice) Then
                            LinkToInvoiceOrClientHyperlinkEdit.Text = GetInvoiceInfo(Invoice.GLLinkToInvoice)
                            LinkToInvoiceOrClientHyperlinkEdit.Enabled = True
                            MedicareClaimHyperlinkEdit.Enabled = False
                        Else
                            LinkToInvoiceOrClientHyperlinkEdit.Text = "None: Click to Split Invoice with a Third Party."
                            LinkToInvoiceOrClientHyperlinkEdit.Enabled = False
                        End If
                    Else
                        LinkToInvoiceOrClientHyperlinkEdit.Text = "None: Click to Split Invoice with a Third Party."
                        LinkToInvoiceOrClientHyperlinkEdit.Enabled = False
                    End If

                    ' If the Invoice has no Medicare Items, display "Not applicable" (Disabled), 
                    ' else process as below.
                    If HasMedicareItems() Then
                        ' Medicare Claim button shows the claim status with the claim ID
                        If HasBeenClaimed() Then
                            ' The claim button is enabled and tagged with "Status" followed by the
                            ' claim ID; for example, ID "X1" gives the tag "StatusX1".
                            With MedicareClaimHyperlinkEdit
                                ' The ID comes from the first claimed item.
                                Dim claimtext As String = GetClaimID()
                                .Text = String.Format("Claim Status - {0}", claimtext)
                                .Enabled = True
                                .Tag = String.Format("Status{0}", claimtext)

                                ' A claimed invoice cannot be linked.
                                LinkToInvoiceOrClientHyperlinkEdit.Enabled = False
                            End With
                        Else
                            ' Medicare Claim button needs to show "Process Patient Claim" [Tag = "Claim"]
                            With MedicareClaimHyperlinkEdit
                                .Text = "Process Patient Claim"
                                .Enabled = True
                                .Tag = "Claim"

                                'need to disable if split invoice - i.e. there is a Link To Invoice.
                                If Not IsNothing(Invoice.GLLinkToInvoice) Then
                                    ' A linked invoice keeps the claim button disabled.
                                    If Not Guid.Empty.Equals(Invoice.GLLinkToInvoice) Then
                                        MedicareClaimHyperlinkEdit.Enabled = False
                                    End If
                                End If

                                ' Any nonzero balance, positive or negative, disables the claim
                                ' button.
                                If Invoice.InvoiceBalanceOwing <> 0 Then
                                    MedicareClaimHyperlinkEdit.Enabled = False
                                End If
                            End With
                        End If
                    Else
                        ' Medicare Claim button needs to show "Not applicable" [Enabled = False, Tag = "NA"]
                        With MedicareClaimHyperlinkEdit
                            .Text = "Not applicable"
                            .Enabled = False
                            .Tag = "NA"
                        End With
                    End If

                    ' if transaction is a Claim, then don't allow a link to Invoice
                    If Invoice.GLTransactionTypeID = 5 Then
                        ' These assignments come after the earlier enabling, so they override it.
                        MedicareClaimHyperlinkEdit.Enabled = False
                        LinkToInvoiceOrClientHyperlinkEdit.Enabled = False
                    End If

                    ' if invoice has Medicare health fund claim(s), show ViewClaimDetail layout control item, Rebate line and Loyalty line and Reset button text
                    If Invoice.HealthFundClaims.Count > 0 Or Invoice.InvoiceRebateTotal > 0 Or Invoice.InvoiceLoyaltyTotal > 0 Then
                        ' Any one of claims, a positive rebate or a positive loyalty total shows
                        ' all four layout items.
                        ViewClaimLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        RebateLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        LoyaltyLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                        GapLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        ' The status text comes from the invoice entity.
                        ViewClaimLayoutControlItem.Text = Invoice.GetTyroClaimStatus
                        ' Invoice
                        If Invoice.GLTransactionTypeID = 2 Then
                            ' Transaction type 2 gets the claim wording; every other type gets the
                            ' claim-request wording.
                            btnViewClaimDetails.Text = "View Claim Details"
                        Else
                            btnViewClaimDetails.Text = "View Claim Request Details"
                        End If

                    Else
                        ViewClaimLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        RebateLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        LoyaltyLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        GapLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    End If

#End Region

                Case MPPresenter.ApplicationEnums.ClientType.ThirdParty

#Region "Medicare/Linked to Invoice Button - Set Text, Mode and State"
                    ' not relevant for third party invoices
                    LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    ' The third-party branch hides the link control and marks the claim button as
                    ' not applicable.
                    LinkToInvoiceOrClientHyperlinkEditLayoutControlItem.Text = ""

                    ' Medicare Claim button needs to show "Not applicable" [Enabled = False, Tag = "NA"]
                    .Text = "Not applicable"
                    .Enabled = False
                    .Tag = "NA"
#End Region

            End Select
        End With

        ' The payment details layout control item is enabled only for invoices
        If Invoice.GLTransactionTypeID = 2 Then
            ' Only type 2 is labelled as an invoice and enables payment details; every other value
            ' is labelled as a quote.
            lciInvoiceId.Text = "Invoice ID:"
            lciInvoiceDate.Text = "Invoice Date"
            PaymentDetailsLayoutItem.Enabled = True
        Else
            lciInvoiceId.Text = "Quote ID:"
            lciInvoiceDate.Text = "Quote Date"
            PaymentDetailsLayoutItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns True at the first item whose catalogue record qualifies under IsMedicareClaimItem,
    ''' and False for an invoice with no items.
    ''' </summary>
    Private Function HasMedicareItems() As Boolean

        For Each thisItem As InvoicesItems In Invoice.InvoicesItems
            If IsMedicareClaimItem(thisItem.ItemGUID) Then
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' Stops at the first item the presenter reports as claimed.
    ''' </summary>
    Private Function HasBeenClaimed() As Boolean
        For Each thisItem As InvoicesItems In Invoice.InvoicesItems
            If presenter.HasBeenClaimed(thisItem) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Uses the same loop as HasBeenClaimed, returning that item's claim ID, or "" when no item
    ''' qualifies.
    ''' </summary>
    Private Function GetClaimID() As String
        For Each thisItem As InvoicesItems In Invoice.InvoicesItems
            If presenter.HasBeenClaimed(thisItem) Then
                Return presenter.ClaimID(thisItem)
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Opens a new UOWBPA on the default data layer for each call. A missing item, or one whose
    ''' ToString is empty, is not a claim item.
    ''' </summary>
    Private Function IsMedicareClaimItem(ByVal itemGUID As System.Guid) As Boolean
        Dim uow = New UOWBPA(XpoDefault.DataLayer)

        Dim lItems = uow.GetObjectByKey(Of Items)(itemGUID)
        If IsNothing(lItems) OrElse String.IsNullOrEmpty(lItems.ToString) Then
            Return False
        Else

            ' An item qualifies if either fee is nonzero; for example, MBSScheduleFee 0 and DVAFee
            ' 45 gives True.
            If lItems.MBSScheduleFee = 0 And lItems.DVAFee = 0 Then
                Return False
            End If
            Return True
        End If

    End Function

    ''' <summary>
    ''' Looks up the linked ledger record by GLGUID. With no match it returns the split prompt,
    ''' disables the link and clears the current invoice's GLLinkToInvoice. With one match it
    ''' formats "Invoice GLID - client name - short date", stores the client in
    ''' linkedInvoiceClientGUID and enables the link. Any other count returns an empty string.
    ''' </summary>
    Private Function GetInvoiceInfo(gLLinkToInvoice As Guid) As String
        Dim uow = New UOWBPA(XpoDefault.DataLayer)
        Dim invoiceList As XPCollection(Of GeneralLedger)
        invoiceList = New XPCollection(Of GeneralLedger)(uow, GeneralLedger.Fields.GLGUID = gLLinkToInvoice)
        Dim invoiceInformation As String = String.Empty
        Select Case invoiceList.Count
            Case 0
                invoiceInformation = "None: Click to Split Invoice with a Third Party."
                LinkToInvoiceOrClientHyperlinkEdit.Enabled = False
                Invoice.GLLinkToInvoice = Nothing
            Case 1
                ' Inside this case the local Invoice is the linked record, not the Invoice
                ' property.
                Dim Invoice As GeneralLedger = invoiceList(0)
                invoiceInformation = String.Format("Invoice {0} - {1} - {2}", Invoice.GLID, Invoice.Client.ClientFirstLastName, Invoice.GLTransactionDateTime.ToShortDateString)
                linkedInvoiceClientGUID = Invoice.Client.ClientGUID
                LinkToInvoiceOrClientHyperlinkEdit.Enabled = True
        End Select
        Return invoiceInformation
    End Function

#End Region

End Class
End Namespace
