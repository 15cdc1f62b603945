/*
 * Connects the invoice editing control to its InvoicePresenter. Property setters bind lookup
 * editors and grids to collections the presenter supplies. Button and link handlers turn user
 * actions into presenter calls: adding items, taking payments, filing Medicare claims, choosing a
 * print template and splitting a consultation with a third party. Some state is shared with the
 * parent view through _parentView, such as ClientEntryTypeID, the dummy ledger record and the
 * unsaved-record check. After a presenter call, handlers typically refresh a grid, append to
 * txtHistory or save the invoice again.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.Data;
using DevExpress.XtraEditors;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class InvoiceView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IInvoice
    {

        /// <summary>
        /// Write-only binding for ddPaymentType. The list shows each PaymentType text and yields
        /// PaymentTypeGUID as the selected value, with the column header hidden.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.PaymentTypes> PaymentTypeList
        {
            set
            {
                var _with6 = ddPaymentType;
                _with6.DataSource = value;
                _with6.DisplayMember = "PaymentType";
                _with6.ValueMember = "PaymentTypeGUID";
                _with6.ShowHeader = false;
            }
        }

        public Guid ClientPaymentTypeGUID
        {
            get { return new Guid(); }
            set { }
        }

        public int PractitionerID
        {
            get
            {
                // When the editor holds DBNull, reading this property first fills the editor from
                // presenter.ClientPractitionerID. So a read can change what the lookup shows
                // before the value is converted to an integer.
                if (Information.IsDBNull(ClientPractitionerIDLookUpEdit.EditValue))
                {
                    ClientPractitionerIDLookUpEdit.EditValue = presenter.ClientPractitionerID;
                }
                return Conversions.ToInteger(ClientPractitionerIDLookUpEdit.EditValue);
            }
            set
            {
                ClientPractitionerIDLookUpEdit.EditValue = value;
            }
        }

        private void btnAddNewItem_Click(object sender, System.EventArgs e)
        {
            AddInvoiceItem();
        }

        /// <summary>
        /// Opens the item-picking dialog for the current item list and charged client. When an item
        /// is chosen, it adds the item through the presenter, logs it in the history text and
        /// re-enables the controls.
        /// </summary>
        internal void AddInvoiceItem()
        {
            InvoiceItemAddition itms;
            InvoiceItem = null;
            // Properties cannot be passed by ref, so ItemList and ClientGUIDToBeCharged are copied
            // into locals for the dialog and written back afterwards, even when nothing is picked.
            var _itemList = ItemList;
            var _clientGUID = ClientGUIDToBeCharged;
            itms = new InvoiceItemAddition(ref _itemList, ref _clientGUID, ReferencedClientGUID, ClientEntryTypeID);
            ClientGUIDToBeCharged = _clientGUID;
            ItemList = _itemList;
            // An empty ItemGUID means the dialog returned no item. Apart from the values written
            // back above, the view is left as it was.
            if (itms.ItemGUID != Guid.Empty)
            {
                // Only third-party invoices keep the referenced client chosen in the dialog; every
                // other client type clears it to an empty Guid.
                if (ClientEntryTypeID == ApplicationEnums.ClientType.ThirdParty)
                {
                    ReferencedClientGUID = itms.ReferencedClientGUID;
                }
                else
                {
                    ReferencedClientGUID = new Guid();
                }
                // The returned item supplies the description and total for the history line; the
                // total is formatted as currency with the current culture through {0:c}.
                var _temp = presenter.AddInvoiceItem(itms.AppointmentGUID, itms.ItemGUID, decimal.MinusOne);
                txtHistory.Text = vellaLix.MPPresenter.TransactionHistoryFormatter.InvoiceItemAddedRemoved(txtHistory.Text, My.MyApplication.CurrentUser.UserFirstLastName, _temp.InvoiceItemDescription, "Added", string.Format("{0:c}", _temp.ItemTotal));
                gvInvoiceItems.RefreshData();
                EnableControls = true;
            }
        }

        private void btnEditTemplateSelection_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            vellaLix.UI.InvoiceSelection frm;

            frm = new vellaLix.UI.InvoiceSelection();
            if (frm.ShowDialog() == DialogResult.OK)
            {
                // A template choice is only accepted when a default invoice file is configured;
                // otherwise the user is told to set one and the selection is dropped.
                if (Information.IsDBNull(My.MyApplication.MPS.InvoiceFile) || string.IsNullOrEmpty(My.MyApplication.MPS.InvoiceFile))
                {
                    XtraMessageBox.Show("Please select a default Invoice in 'Options > Invoices' before continuing", "No default Invoice Selected", MessageBoxButtons.OK);
                    return;
                }
                else
                {
                    // Get the default file name
                    string _fname = My.MyProject.Computer.FileSystem.GetFileInfo(My.MyApplication.MPS.InvoiceFile).Name;
                    // Removes the last four characters of the default file name, so "Basic.xyz"
                    // becomes "Basic" and can be compared with the dialog's bare template name.
                    _fname = Strings.Left(_fname, Strings.Len(_fname) - 4);
                    // Picking the template that matches the default stores the marker text
                    // "Default" instead of a path.
                    if (frm.SelectedInvoice == _fname)
                    {
                        // Revert to default invoice
                        btnEditTemplateSelection.Text = "(Default)";
                        templateFile = "Default";
                    }
                    else
                    {
                        btnEditTemplateSelection.Text = frm.SelectedInvoice;
                        // Any other choice becomes a full path, so choosing "Monthly" gives
                        // Monthly.repx inside InvoiceTemplateLocation.
                        templateFile = Path.Combine(My.MyApplication.MPS.InvoiceTemplateLocation, btnEditTemplateSelection.Text + ".repx");
                        
                    }
                }
                
            }
        }

        /// <summary>
        /// Commits pending edits in InvoicesBindingSource unless there is no invoice or its status
        /// is Void or Write_off, in which case nothing happens. A failure from EndEdit is shown in
        /// a message box and not rethrown.
        /// </summary>
        private void RecalculateBillToAmounts()
        {
            if (Invoice != null)
            {
                if (Invoice.InvoiceStatus != (int)ApplicationEnums.InvoiceStatus.Void
                    && Invoice.InvoiceStatus != (int)ApplicationEnums.InvoiceStatus.Write_off)
                {
                    // Handlers are detached before EndEdit and reattached in the finally block, so
                    // they are restored even when committing the edit throws.
                    this.RemoveHandlers();
                    try
                    {
                        InvoicesBindingSource.EndEdit();
                    }
                    catch (Exception ex)
                    {
                        XtraMessageBox.Show(ex.Message, "Recalculate 'BillTo' Amounts", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    }
                    finally
                    {
                        // Pending window messages are processed while the handlers are still
                        // detached, before AddHandlers runs.
                        Application.DoEvents();
                        AddHandlers();
                    }
                }
            }
        }

        private void InvoiceGrandTotalTextEdit_EditValueChanged(object sender, EventArgs e)
        {
            try
            {
                // A change to the grand total commits the bound invoice edits. Any exception that
                // escapes is reported under its own caption instead of propagating out of the
                // event.
                RecalculateBillToAmounts();
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show(ex.Message, "Invoice Grand Total Amount Updated", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        private void btnClose_Click(object sender, EventArgs e)
        {
            bool _cancelSave = false;
            // When the parent reports unsaved changes, the user is asked whether to save. Choosing
            // Cancel sets _cancelSave and stops the close.
            if (_parentView.UnsavedRecordInForm())
            {
                SaveChanges(ref _cancelSave);
                if (_cancelSave) return;
            }
            // A new invoice whose grand total is still zero is thrown away. For example, opening a
            // new invoice and closing it with no items cancels the edit, deletes the invoice and
            // puts the parent's DummyGL record in its place.
            if (InvoiceIsNew && Invoice.InvoiceGrandTotal == 0)
            {
                InvoicesBindingSource.CancelEdit();
                presenter.DeleteInvoice(true);
                Invoice = _parentView.DummyGL;
            }

            // Transactions are reloaded before the control is hidden, whether the invoice was
            // saved, kept or deleted.
            ReloadTransactions();
            this.Visible = false;
        }

        /// <summary>
        /// Asks Yes/No/Cancel. retVal comes back true only for Cancel. Yes saves through
        /// UpdateInvoice, and No leaves changes unsaved with retVal false, so the caller carries
        /// on.
        /// </summary>
        public void SaveChanges(ref bool retVal)
        {
            retVal = false;
            DialogResult result;
            result = XtraMessageBox.Show("Save Changes?", "Changes detected", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question);
            if (result != DialogResult.Cancel)
            {
                if (result == DialogResult.Yes) UpdateInvoice();
            }
            else retVal = true;
        }

        public void UpdateInvoice()
        {
            // Saves first, then updates control visibility and text from the saved state.
            presenter.SaveInvoice();
            SetControlVisibilityAndText();
        }

        public DevExpress.Xpo.XPCollection<InvoiceStatus> InvoiceStatuses
        {
            get { return _invoiceStatuses; }
            // Keeps the collection and binds ddStatus to show Status and return ID. The status
            // handler below casts that ID to ApplicationEnums.InvoiceStatus.
            set
            {
                _invoiceStatuses = value;
                var _with40 = ddStatus.Properties;
                _with40.DataSource = value;
                _with40.DisplayMember = "Status";
                _with40.ValueMember = "ID";
            }
        }

        private void rgrpStatus_EditValueChanged(object sender, System.EventArgs e)
        {
            // Colours ddStatus by the selected status. DBNull leaves the colour alone, and so does
            // any value outside the listed cases; Void and Write_off share red.
            if (!Information.IsDBNull(ddStatus.EditValue))
            {
                switch ((ApplicationEnums.InvoiceStatus)Conversions.ToInteger(ddStatus.EditValue))
                {
                    case ApplicationEnums.InvoiceStatus.Draft:
                        ddStatus.BackColor = Color.LightYellow;
                        break;
                    case ApplicationEnums.InvoiceStatus.Issued:
                        ddStatus.BackColor = Color.LightSteelBlue;
                        break;
                    case ApplicationEnums.InvoiceStatus.Partial_Paid:
                        ddStatus.BackColor = Color.Orange;
                        break;
                    case ApplicationEnums.InvoiceStatus.Fully_Paid:
                        ddStatus.BackColor = Color.PaleGreen;
                        break;
                    case ApplicationEnums.InvoiceStatus.Void:
                        ddStatus.BackColor = Color.Red;
                        break;
                    case ApplicationEnums.InvoiceStatus.Write_off:
                        ddStatus.BackColor = Color.Red;
                        break;
                    default:
                        break;
                }
            }
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.Appointments> AppointmentList
        {
            get { return _appointmentList; }
            // Binds ddAppointmentDate through the field property names, so each appointment is
            // shown by its date and selected by its GUID.
            set
            {
                _appointmentList = value;
                var _with34 = ddAppointmentDate;
                _with34.DataSource = value;
                _with34.ValueMember = Appointments.Fields.AppointmentGUID.PropertyName;
                _with34.DisplayMember = Appointments.Fields.AppointmentDate.PropertyName;

            }
        }

        private void btnRemove_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            DeleteItem();
        }

        public vellaLix.MPPresenter.ApplicationEnums.ClientType ClientEntryTypeID
        {
            // Stored on the parent view, so this control and the parent always read and write the
            // same client type.
            get { return _parentView.ClientEntryTypeID; }
            set { _parentView.ClientEntryTypeID = value; }
        }

        public System.Guid ReferencedClientGUID
        {
            get { return _referencedClientGUID; }
            set { _referencedClientGUID = value; }
        }

        private void LinkToInvoiceOrClientHyperlinkEdit_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            // Marks the link as handled. For Client invoices this either opens the linked
            // third-party invoice or starts a split of the consultation; for ThirdParty invoices
            // it opens the referenced client.
            e.Handled = true;
            switch (ClientEntryTypeID)
            {
                case ApplicationEnums.ClientType.Client:
                    // An invoice with no items gets the same message as one whose items have no
                    // appointment.
                    if (Invoice.InvoicesItems.Count == 0)
                    {
                        XtraMessageBox.Show("Please add a Consultation Item to the Invoice before proceeding", "No Consultation Item in this Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information);
                        return;
                    }
                    bool _consultationFound = false;
                    Guid _appointmentGUID = Guid.Empty;
                    Guid _itemGUID = Guid.Empty;
                    // The first item with a non-empty appointment is taken as the consultation;
                    // its appointment and item GUIDs drive the rest of the split.
                    foreach (var itm in Invoice.InvoicesItems)
                    {
                        if (itm.Appointment != null && itm.Appointment.AppointmentGUID != Guid.Empty)
                        {
                            _appointmentGUID = itm.Appointment.AppointmentGUID;
                            _itemGUID = itm.ItemGUID;
                            _consultationFound = true;
                            break;
                        }
                    }
                    if (!_consultationFound)
                    {
                        XtraMessageBox.Show("Please add a Consultation Item to the Invoice before proceeding", "No Consultation Item in this Invoice", MessageBoxButtons.OK, MessageBoxIcon.Information);
                        return;
                    }
                    // An invoice already linked to another invoice opens that one in the parent
                    // form instead of being split again.
                    if (Invoice.GLLinkToInvoice != Guid.Empty)
                    {
                        ReferencedClientGUID = GetReferencedClientGUID(Invoice.GLLinkToInvoice);
                        ((InvoiceMasterForm)this.ParentForm).LoadGLRecord(ReferencedClientGUID, Invoice.GLLinkToInvoice, vellaLix.Data.TransactionType.Invoice);
                        return;
                    }
                    using (var splitter = new InvoiceSplitter(ClientGUIDToBeCharged, Invoice.InvoiceGrandTotal))
                    {
                        splitter.StartPosition = FormStartPosition.CenterScreen;
                        if (splitter.ShowDialog() == DialogResult.OK)
                        {
                            // Only the first item whose appointment matches is repriced and saved.
                            // For example, with a ClientAmount of 110 and GetPriceExcGST returning
                            // 100, the sell price becomes 100 and the GST amount 10.
                            foreach (var itm in Invoice.InvoicesItems)
                            {
                                if (itm.Appointment != null && itm.Appointment.AppointmentGUID == _appointmentGUID)
                                {
                                    decimal _priceExcGST = presenter.GetPriceExcGST(itm.ItemGUID, splitter.ClientAmount);
                                    itm.ItemGSTAmount = splitter.ClientAmount - _priceExcGST;
                                    itm.InvoiceItemSellPrice = _priceExcGST;
                                    SaveInvoice();
                                    break;
                                }
                            }
                            // An empty Guid here means the third party has no draft invoice for
                            // this client, so a new third-party invoice is created without asking.
                            Guid _draftInvoiceGUID = GetDraftInvoiceGuid(ApplicationEnums.ClientType.ThirdParty, splitter.ThirdPartyGuid, ClientGUIDToBeCharged, true);
                            if (_draftInvoiceGUID != new Guid())
                            {
                                string _message = "This Third Party has an existing 'Draft' Invoice for the selected Client.  Do you want to add this Appointment to that Invoice?";
                                // Yes adds the appointment to the existing draft and returns; No
                                // falls through and creates a new invoice.
                                if (XtraMessageBox.Show(string.Format("{0}{1}{1}Click Yes to add the Appointment to the existing Invoice.{1}Click No to create a New Invoice.", _message, "\r\n"), "Open Invoice found", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                                {
                                    AddToExistingDraftInvoice(_appointmentGUID, _itemGUID, splitter, _draftInvoiceGUID);
                                    return;
                                }
                            }
                            CreateNewThirdPartyInvoice(splitter.ThirdPartyGuid, ClientGUIDToBeCharged, _appointmentGUID, splitter.ThirdPartyAmount);
                        }
                    }
                    break;
                case ApplicationEnums.ClientType.ThirdParty:
                    if (ReferencedClientGUID != null)
                    {
                        // Opens the referenced client's record only when a referenced client is
                        // set.
                        if (new Guid() != ReferencedClientGUID)
                        {
                            ((InvoiceMasterForm)this.ParentForm).LoadGLRecord(ReferencedClientGUID, new Guid(), vellaLix.Data.TransactionType.Client);
                        }
                    }
                    break;
            }                
        }

        /// <summary>
        /// Opens the third party's draft invoice in a new MDI child of MainForm. It adds the
        /// appointment item at the third-party share, recalculates and saves that draft, links this
        /// invoice to it and closes this form.
        /// </summary>
        private void AddToExistingDraftInvoice(Guid InvoicedAppointmentGuid, Guid InvoiceAppointmentItemGUID, InvoiceSplitter splitter, Guid _draftInvoiceGUID)
        {
            var frmInvoice = new InvoiceMasterForm();
            frmInvoice.MdiParent = My.MyProject.Application.OpenForms["MainForm"];
            frmInvoice.Show();
            var masterView = frmInvoice.InvMasterView;
            // The draft must be loaded before ctlInvoice is used; the next lines work on the
            // invoice it contains.
            frmInvoice.LoadGLRecord(splitter.ThirdPartyGuid, _draftInvoiceGUID, vellaLix.Data.TransactionType.Invoice);
            var draftInvoiceView = masterView.ctlInvoice;
            masterView.ctlInvoice.ReferencedClientGUID = splitter.ClientGUID;
            draftInvoiceView.presenter.AddInvoiceItem(InvoicedAppointmentGuid, InvoiceAppointmentItemGUID, splitter.ThirdPartyAmount);
            draftInvoiceView.RecalculateBillToAmounts();
            // _invoiceID is set from the loaded draft's GLID before the draft is saved.
            draftInvoiceView._invoiceID = draftInvoiceView.Invoice.GLID;
            draftInvoiceView.SaveInvoice();
            // The link is written only after the draft has been saved. This invoice is then saved
            // again so it carries the link before its form closes.
            Invoice.GLLinkToInvoice = frmInvoice.InvMasterView.ctlInvoice.Invoice.GLGUID;
            SaveInvoice();
            this.ParentForm.Close();
        }

        private Guid GetReferencedClientGUID(Guid InvoiceGUID)
        {
            return presenter.GetReferencedClientGUID(InvoiceGUID);
        }

        private void CreateNewThirdPartyInvoice(Guid thirdPartyGuidToBeCharged, Guid clientGUIDToBeReferenced, Guid invoicedAppointmentGuid, decimal thirdPartyAmountToBeCharged)
        {
            // Creates the third party's invoice for the appointment share in a new MDI child of
            // MainForm. It then links this invoice to the new one and saves before closing this
            // form.
            var frmInvoice = new InvoiceMasterForm();
            frmInvoice.MdiParent = My.MyProject.Application.OpenForms["MainForm"];
            frmInvoice.Show();
            frmInvoice.CreatePartialAppointmentInvoice(invoicedAppointmentGuid, thirdPartyGuidToBeCharged, clientGUIDToBeReferenced, thirdPartyAmountToBeCharged);
            Invoice.GLLinkToInvoice = frmInvoice.InvMasterView.ctlInvoice.Invoice.GLGUID;
            SaveInvoice();
            this.ParentForm.Close();
        }

        /// <summary>
        /// Passed to both payment dialogs, ProcessPayment and ProcessMedicarePatientClaim.
        /// </summary>
        private System.Guid FailedClaimID
        {
            get { return _FailedClaimID; }
            set { _FailedClaimID = value; }
        }

        private void btnNewPayment_Click(object sender, System.EventArgs e)
        {
            // The invoice is saved before the payment dialog opens, so the dialog is given the
            // stored invoice state.
            presenter.SaveInvoice();
            ProcessPayment();
        }

        /// <summary>
        /// Cancelling the payment dialog returns before anything is refreshed. After OK, payments
        /// are reloaded, the grid refreshed and the status updated, even when GeneratePayment
        /// reports failure.
        /// </summary>
        private void ProcessPayment()
        {
            using (var frmProcessPayment = new PaymentProcessing(ClientGUIDToBeCharged, presenter.ClientPreferredPaymentTypeGUID, null, Invoice, FailedClaimID))
            {
                if (frmProcessPayment.ShowDialog() == DialogResult.OK)
                {
                    var result = presenter.GeneratePayment((int)ClientEntryTypeID, frmProcessPayment.payDetails);
                    // A negative result skips the save and both history entries, but the payment
                    // list below is still reloaded.
                    if (result > -1)
                    {
                        SaveInvoice();
                        txtHistory.Text = vellaLix.MPPresenter.TransactionHistoryFormatter.TransactionAddedRemovedFromExisting(txtHistory.Text, vellaLix.UI.My.MyApplication.CurrentUser.UserFirstLastName, "Payment", "Added", frmProcessPayment.payDetails.GLRecord.GLID.ToString(), string.Format("{0:c}", frmProcessPayment.payDetails.GLRecord.GLAmount));
                        // Records the same payment in the payment record's own history, naming
                        // this invoice's GLID.
                        vellaLix.MPPresenter.TransactionHistoryFormatter.TransactionAddedRemovedFromExisting_UpdateOpposite(frmProcessPayment.payDetails.GLRecord.GLGUID, vellaLix.UI.My.MyApplication.CurrentUser.UserFirstLastName, "Invoice", "Added", Invoice.GLID.ToString(), string.Format("{0:c}", frmProcessPayment.payDetails.GLRecord.GLAmount));
                    }
                }
                else
                {
                    return;
                }
            }

            Payments = presenter.PaymentRecordsForInvoice(Invoice.GLGUID);
            gvPaymentDetails.RefreshData();
            
            UpdateInvoiceStatus();
        }

        private void btnItmUp_Click(object sender, System.EventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.GridView view;
            view = gvInvoiceItems;
            view.GridControl.Focus();
            var _with26 = view;
            int current;
            current = _with26.FocusedRowHandle;
            // Row handle 0 is the top row and cannot move up. For example, with orders 1, 2, 3 and
            // focus on the second row, the first two rows swap orders to 2, 1, 3 and focus moves
            // to row 0.
            if (current > 0)
            {
                vellaLix.Data.InvoicesItems p1;
                vellaLix.Data.InvoicesItems p2;
                int _o;
                int _p;
                p1 = (vellaLix.Data.InvoicesItems)_with26.GetRow(current);
                p2 = (vellaLix.Data.InvoicesItems)_with26.GetRow(current - 1);
                // Both rows must return an InvoicesItems object before their ItemOrder values are
                // swapped.
                if ((p1 != null & p2 != null))
                {
                    _o = p1.ItemOrder;
                    _p = p2.ItemOrder;
                    p1.ItemOrder = _p;
                    p2.ItemOrder = _o;
                    _with26.FocusedRowHandle = current - 1;
                }
            }
        }

        private void btnItmDown_Click(object sender, System.EventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.GridView view;
            view = gvInvoiceItems;
            view.GridControl.Focus();
            var _with28 = view;
            int current;
            current = _with28.FocusedRowHandle;
            // The last data row, at DataRowCount - 1, cannot move down; otherwise the focused row
            // swaps ItemOrder with the row below and focus follows it.
            if (current < _with28.DataRowCount - 1)
            {
                vellaLix.Data.InvoicesItems p1;
                vellaLix.Data.InvoicesItems p2;
                int _o;
                int _p;
                p1 = (vellaLix.Data.InvoicesItems)_with28.GetRow(current);
                p2 = (vellaLix.Data.InvoicesItems)_with28.GetRow(current + 1);
                if ((p1 != null & p2 != null))
                {
                    _o = p1.ItemOrder;
                    _p = p2.ItemOrder;
                    p1.ItemOrder = _p;
                    p2.ItemOrder = _o;
                    _with28.FocusedRowHandle = current + 1;
                }
            }
        }

        private void ddPaymentNoLink_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            // Takes the payment GUID from the focused payment row. With no value, an empty Guid is
            // passed to the parent's LoadTransaction.
            var _paymentGUID = gvPaymentDetails.GetFocusedRowCellValue(colPaymentGUID);
            _parentView.LoadTransaction(_paymentGUID == null ? new Guid() : (Guid)_paymentGUID);
        }

        private void ddStatus_KeyDown(object sender, KeyEventArgs e)
        {
            // Up and Down are marked handled, so arrow keys are not processed further by the
            // status editor.
            if (e.KeyCode == Keys.Down | e.KeyCode == Keys.Up)
            {
                e.Handled = true;
            }
        }

        private void InvoiceLocationIDLookUpEdit_EditValueChanged(object sender, EventArgs e)
        {
            // LocationID is only updated when the editor holds a value; DBNull leaves the previous
            // LocationID.
            if (!Information.IsDBNull(InvoiceLocationIDLookUpEdit.EditValue))
            {
                LocationID = Conversions.ToInteger(InvoiceLocationIDLookUpEdit.EditValue);
            }
        }

        private void btnEmail_Click(object sender, EventArgs e)
        {
            SendEmailWithInvoice();
        }

        private void InvoiceView_Load(object sender, EventArgs e)
        {
            // Restores the saved layout, then builds the print drop-down with the Print and
            // Preview items and attaches it to btnPrint.
            LayoutControl1.RestoreLayoutFromRegistry(regKeyInvoiceLayout);
            mnuPrint = new DevExpress.Utils.Menu.DXPopupMenu();

            mnuitmPrint = new DevExpress.Utils.Menu.DXMenuItem("Print");
            mnuitmPrintPreview = new DevExpress.Utils.Menu.DXMenuItem("Preview...");

            var _with1 = mnuPrint;
            _with1.Items.Add(mnuitmPrint);
            _with1.Items.Add(mnuitmPrintPreview);
            btnPrint.DropDownControl = mnuPrint;
        }

        private void LayoutControl1_HideCustomization(object sender, EventArgs e)
        {
            // The layout is stored under regKeyInvoiceLayout when customization ends, which is
            // where InvoiceView_Load reads it back.
            LayoutControl1.SaveLayoutToRegistry(regKeyInvoiceLayout);
        }

        private void LayoutControl1_LayoutUpgrade(object sender, DevExpress.Utils.LayoutUpgradeEventArgs e)
        {
            // On a layout upgrade the whole stored registry subtree is deleted, so the saved
            // layout is dropped.
            My.MyProject.Computer.Registry.CurrentUser.DeleteSubKeyTree(regKeyInvoiceLayout);
        }

        private string StripIllegalChars(string fname)
        {
            string strList;

            // Joins the invalid file-name and path characters into one list; a character that
            // appears in both lists is simply removed twice.
            strList = new string(Path.GetInvalidFileNameChars()) + new string(Path.GetInvalidPathChars());

            for (Int32 i = 0; i < strList.Length; i += 1)
            {
                var c = strList[i];
                // Every occurrence is removed rather than replaced, so "Smith/Jones: May" becomes
                // "SmithJones May".
                fname = fname.Replace(c.ToString(), "");
            }
            return fname;
        }

        public DevExpress.Xpo.XPCollection<GeneralLedgerPayment> Payments
        {
            get { return _payments; }
            set
            {
                _payments = value;
                // An empty DataMember binds the grid to the collection itself.
                grdPaymentDetails.DataSource = _payments;
                grdPaymentDetails.DataMember = "";
            }
        }

        public MPSettings MPS
        {
            get { return My.MyApplication.MPS; }
        }

        public InvoicePresenter presenter
        {
            get
            {
                // The presenter is created on first read with this view, so handlers can use it
                // without separate set-up. A value assigned through the setter replaces it.
                if (_presenter == null)
                {
                    _presenter = new vellaLix.MPPresenter.InvoicePresenter(this);
                }
                return _presenter;
            }
            set
            {
                _presenter = value;
            }
        }

        public void AddNewPayment()
        {
            // Only a Yes answer opens the payment workflow.
            if (XtraMessageBox.Show("Accept a Payment now?", "Payment Processing", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
            {
                ProcessPayment();
            }
        }

        private void mnuitmPrint_Click(object sender, EventArgs e)
        {
            PrintProcess();
        }

        private void mnuitmPrintPreview_Click(object sender, EventArgs e)
        {
            PrintPreviewProcess();
        }

        private void MedicareClaimHyperlinkEdit_OpenLink(object sender, DevExpress.XtraEditors.Controls.OpenLinkEventArgs e)
        {
            // The link's Tag decides the action. "Status" followed by a claim reference shows that
            // claim's status, taking the text from character 7 on, so "Status12345" passes
            // "12345". "Claim" saves, runs the claim dialog and reloads the invoice. Any other Tag
            // does nothing.
            var _option = MedicareClaimHyperlinkEdit.Tag.ToString();
            if (_option.StartsWith("Status"))
            {
                XtraMessageBox.Show("Claim Status: " + presenter.GetClaimStatus(Strings.Mid(_option, 7)));
            }
            else
            {
                switch (_option)
                {
                    case "Claim":
                        presenter.SaveInvoice();    // Make sure the invoice is saved first
                        ProcessMedicarePatientClaim();
                        LoadInvoice(Invoice.GLGUID);
                        break;
                }
            }
        }

        private void ProcessMedicarePatientClaim()
        {
            // Opens the payment dialog with the text "Medicare" and the invoice's first payment in
            // the second and third arguments. The dialog's result is not checked; the caller
            // reloads the invoice afterwards.
            var frmProcessPayment = new PaymentProcessing(ClientGUIDToBeCharged, "Medicare", presenter.FirstPaymentForInvoice(Invoice.GLGUID), Invoice, FailedClaimID);
            frmProcessPayment.ShowDialog();
        }

        private void InvoicesBindingSource_ListChanged(object sender, ListChangedEventArgs e)
        {
            // Any change in the bound invoice list enables Save.
            btnSave.Enabled = true;
        }

        public void PrepareForResubmission(Guid invoiceGUID, string claimType, string originalClaimID, Guid medicareClaimHistoryGUID)
        {
            // Passes the claim details straight to the presenter.
            presenter.PrepareForResubmission(invoiceGUID, claimType, originalClaimID, medicareClaimHistoryGUID);
        }
    }
}
