/*
 * Shows and edits one invoice inside a parent InvoiceMasterView. The invoice is a GeneralLedger
 * record with its InvoicesItems, bound to DevExpress controls through binding sources. Creating,
 * loading, updating items, saving and emailing are handed to an InvoicePresenter that the view
 * builds with itself as the IInvoice. New invoices come from the AddNewInvoice overloads, which
 * either reuse a matching 'Draft' invoice or ask the presenter to create one, then save it and add
 * a line to the history text. LoadInvoice opens an existing invoice. The entry points detach
 * handlers, build a fresh presenter and reattach handlers, so setup does not fire change events.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Windows.Forms;

using DevExpress.Xpo;
using DevExpress.XtraBars;
using DevExpress.XtraCharts;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Base;

using vellaLix.Data;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    public partial class InvoiceView : DevExpress.XtraEditors.XtraUserControl, IInvoice
    {
        /// <summary>
        /// Exposes the print drop-down button. Assigning a new button moves btnPrint_Click from the
        /// old instance to the new one, so the handler is neither left behind nor attached twice.
        /// Assigning null only detaches it.
        /// </summary>
        internal virtual global::DevExpress.XtraEditors.DropDownButton btnPrint
        {
            get { return _btnPrint; }
            // For an instance member, Synchronized locks on this instance, so concurrent
            // assignments to any of these synchronized setters run one at a time.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // A delegate built from the same method and instance compares equal to the one
                // attached earlier, which is why -= below can remove it.
                global::System.EventHandler eventHandler = this.btnPrint_Click;
                if (_btnPrint != null)
                {
                    _btnPrint.Click -= eventHandler;
                }
                _btnPrint = value;
                if (_btnPrint != null)
                {
                    _btnPrint.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// This setter only stores the layout item, because it has no event to rewire.
        /// </summary>
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem LayoutControlItem25
        {
            get { return _LayoutControlItem25; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem25 = value;
            }
        }
        internal virtual global::DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem7
        {
            get { return _EmptySpaceItem7; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem7 = value;
            }
        }
        /// <summary>
        /// Same rewiring pattern as btnPrint, but for the OpenLink event, which is handled by
        /// MedicareClaimHyperlinkEdit_OpenLink.
        /// </summary>
        internal virtual global::DevExpress.XtraEditors.HyperLinkEdit MedicareClaimHyperlinkEdit
        {
            get { return _MedicareClaimHyperlinkEdit; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::DevExpress.XtraEditors.Controls.OpenLinkEventHandler eventHandler = this.MedicareClaimHyperlinkEdit_OpenLink;
                if (_MedicareClaimHyperlinkEdit != null)
                {
                    _MedicareClaimHyperlinkEdit.OpenLink -= eventHandler;
                }
                _MedicareClaimHyperlinkEdit = value;
                if (_MedicareClaimHyperlinkEdit != null)
                {
                    _MedicareClaimHyperlinkEdit.OpenLink += eventHandler;
                }
            }
        }
        internal virtual global::DevExpress.XtraLayout.LayoutControlItem lciMedicareClaim
        {
            get { return _lciMedicareClaim; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lciMedicareClaim = value;
            }
        }
        internal virtual global::DevExpress.XtraGrid.Columns.GridColumn colStatus
        {
            get { return _colStatus; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colStatus = value;
            }
        }
        /// <summary>
        /// Holds the print popup menu itself. Its Click events belong to the two menu items below,
        /// so this setter only stores the value.
        /// </summary>
        private global::DevExpress.Utils.Menu.DXPopupMenu mnuPrint
        {
            get { return _mnuPrint; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _mnuPrint = value;
            }
        }
        /// <summary>
        /// Moves mnuitmPrint_Click onto whichever menu item is assigned, following the same
        /// detach-then-attach order as the other event-carrying setters.
        /// </summary>
        private global::DevExpress.Utils.Menu.DXMenuItem mnuitmPrint
        {
            get { return _mnuitmPrint; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler eventHandler = this.mnuitmPrint_Click;
                if (_mnuitmPrint != null)
                {
                    _mnuitmPrint.Click -= eventHandler;
                }
                _mnuitmPrint = value;
                if (_mnuitmPrint != null)
                {
                    _mnuitmPrint.Click += eventHandler;
                }
            }
        }
        /// <summary>
        /// Moves mnuitmPrintPreview_Click onto the assigned item in the same way.
        /// </summary>
        private global::DevExpress.Utils.Menu.DXMenuItem mnuitmPrintPreview
        {
            get { return _mnuitmPrintPreview; }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                global::System.EventHandler eventHandler = this.mnuitmPrintPreview_Click;
                if (_mnuitmPrintPreview != null)
                {
                    _mnuitmPrintPreview.Click -= eventHandler;
                }
                _mnuitmPrintPreview = value;
                if (_mnuitmPrintPreview != null)
                {
                    _mnuitmPrintPreview.Click += eventHandler;
                }
            }
        }

        #region Constructor

        /// <summary>
        /// Flags and the template name are set before InitializeComponent. The parent must be
        /// stored before Invoice is assigned, because the Invoice value is read from
        /// _parentView.DummyGL.
        /// </summary>
        public InvoiceView(InvoiceMasterView ParentView)
        {
            this.Load += InvoiceView_Load;
            InvoiceIsNew = false;
            templateFile = "Default";
            InitializeComponent();

            _parentView = ParentView;
            // The Invoice setter binds InvoicesBindingSource and moves its currency manager to the
            // first row, so it needs the controls that InitializeComponent has created.
            Invoice = _parentView.DummyGL;
            this.GetUserList();
        }

        /// <summary>
        /// Reassigning UserList rebinds the practitioner lookup to MyApplication.ActiveUserList, so
        /// calling this again refreshes the list.
        /// </summary>
        private void GetUserList()
        {
            UserList = UI.My.MyApplication.ActiveUserList;
        }

        #endregion // Constructor

        #region Invoice Adding

        /// <summary>
        /// Creates a blank invoice for the client being charged. It resets the view state, picks a
        /// location and asks the presenter to create the record. On success it saves, writes an
        /// "added" history line and enables the controls. It returns the new ID, or -1 if creation
        /// failed. In that case nothing is saved, but the price-edit setting, the disabled Save
        /// button and the handlers are still applied.
        /// </summary>
        public int AddNewInvoice(Guid lClientGUIDToBeCharged, Guid lReferencedClientGUID)
        {
            RemoveHandlers();
            InvoiceIsNew = true;
            // Writes the backing field directly, bypassing the Invoice setter, so the binding
            // sources are not touched here.
            _invoice = null;
            _invoiceID = 0;
            _clientGUIDToBeCharged = lClientGUIDToBeCharged;
            _referencedClientGUID = lReferencedClientGUID;
            _transactionTypeID = 2;
            presenter = new InvoicePresenter(this);
            this.GetUserList();
            // When numbering runs per location, the user picks the location in a dialog. Otherwise
            // the user's current location is used.
            if (InvoicePresenter.InvoiceNumberingPerLocation)
            {
                LocationID = GetLocation();
            }
            else
            {
                LocationID = MyApplication.MPS.UserCurrentLocation;
            }

            // The presenter signals failure with -1, which is the value tested below.
            _invoiceID = presenter.CreateNewInvoice(LocationID);
            if (_invoiceID != -1)
            {
                SaveInvoice();
                // GLAmount is formatted as currency in the current culture. For example, 120
                // becomes "$120.00" under an en-US culture.
                txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(txtHistory.Text, MyApplication.CurrentUser.UserFirstLastName, string.Format("{0:c}", Invoice.GLAmount));
                EnableControls = true;
            }
            colInvoiceItemSellPrice.OptionsColumn.AllowEdit = _parentView.AllowInvoiceItemPriceEdit;
            // Save starts disabled because the invoice was just saved and nothing is pending.
            btnSave.Enabled = false;
            AddHandlers();

            return _invoiceID;
        }

        /// <summary>
        /// Builds a PDF of the invoice and emails it through the presenter. Before anything else it
        /// requires a client to be charged, because the email details are stored against that
        /// client. The EmailDetails dialog collects the subject, body, attachments and recipients.
        /// A wait dialog is shown while the email is processed and is hidden again on every exit
        /// path.
        /// </summary>
        private void SendEmailWithInvoice()
        {
            if (Information.IsNothing(ClientGUIDToBeCharged) || ClientGUIDToBeCharged == Guid.Empty)
            {
                XtraMessageBox.Show("An email can be to a Client OR any other Recipient, however,\r\na Client must be selected (email details will be saved against the selected Client Record)", "No Client Selected", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                return;
            }

            string emailAddress = presenter.ClientEmailAddress(ClientGUIDToBeCharged);
            string refClientEmailAddress = presenter.ClientEmailAddress(_referencedClientGUID);
            // Both the charged client's address and the referenced client's address are looked up
            // up front. The dialog is told whether this is a third-party invoice and whether that
            // invoice spans several clients.
            EmailDetails frmEmail = new EmailDetails("Client Invoice", ClientGUIDToBeCharged, emailAddress, true, true, true, _parentView.ClientEntryTypeID == ApplicationEnums.ClientType.THIRD_PARTY, presenter.ThirdPartyInvoiceHasMultipleClients(), _referencedClientGUID, refClientEmailAddress);
            frmEmail.StartPosition = FormStartPosition.CenterParent;
            string filename = default;
            bool dmada = default;
            if (frmEmail.ShowDialog(this) == DialogResult.OK)
            {
                try
                {
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("E-mailing invoice...");

                    // If ProcessInvoice sets the flag to true, the email is abandoned. The finally
                    // block still hides the wait dialog.
                    ProcessInvoice(ref dmada);
                    if (dmada == true)
                        return;

                    // The file name comes from the subject: spaces become underscores, then
                    // StripIllegalChars is applied. For example, "Invoice 42" becomes "Invoice_42"
                    // before stripping, so the file is Invoice_42.pdf in the temp folder. Two
                    // sends with the same subject write to the same path.
                    filename = System.IO.Path.Combine(My.MyProject.Computer.FileSystem.SpecialDirectories.Temp, string.Format("{0}.pdf", StripIllegalChars(frmEmail.txtSubject.Text.Replace(" ", "_"))));
                    // If the export fails, the method returns without a message. Only the finally
                    // block runs.
                    if (!invoicePrint.ExportInvoice(filename))
                        return;

                    // At least one target is required: the charged client, the referenced client,
                    // or an extra recipient.
                    if (frmEmail.chkSendToClient.Checked || frmEmail.chkSendToReferenced.Checked || frmEmail.Recipients.Length > 0)
                    {
                        if (!(presenter.EmailInvoice(MyApplication.MPS, frmEmail.txtSubject.Text, frmEmail.MessageBody, ClientGUIDToBeCharged, _referencedClientGUID, frmEmail.AttachmentList, frmEmail.chkSendToClient.Checked, emailAddress, frmEmail.chkSendToReferenced.Checked, refClientEmailAddress, frmEmail.Recipients, filename)))
                        {
                            My.MyProject.Forms.MainForm.HideNewWaitDialog();
                            XtraMessageBox.Show("An error has occured while sending message.", "Email not sent", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                            return;
                        }
                    }
                    else
                    {
                        My.MyProject.Forms.MainForm.HideNewWaitDialog();
                        XtraMessageBox.Show("No Recipients entered - Message Cancelled.", "Cancelled", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                        return;
                    }

                    // The wait dialog is hidden before each message box so it does not cover the
                    // box. The finally block hides it a second time on these paths.
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    XtraMessageBox.Show("Email successfully Sent", "Bp Allied", MessageBoxButtons.OK);
                }
                catch (Exception ex)
                {
                    // SetProjectError and ClearProjectError record and then reset the exception in
                    // the Visual Basic Err object around the error message.
                    ProjectData.SetProjectError(ex);
                    Exception exc = ex;
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    // Processes pending window messages so the hidden wait dialog repaints away
                    // before the error box appears.
                    Application.DoEvents();
                    XtraMessageBox.Show("ERROR:  " + exc.Message, "E-mail Not Sent", MessageBoxButtons.OK, MessageBoxIcon.Asterisk);
                    ProjectData.ClearProjectError();
                }
                finally
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                }
            }
        }
        /// <summary>
        /// Shows the location selector as a modal dialog. A LocationID of -1 from the dialog means
        /// no choice was made, so the user's current location is used instead.
        /// </summary>
        private int GetLocation()
        {
            int returnValue;
            InvoiceLocationSelector Dlg = new InvoiceLocationSelector(LocationList);
            Dlg.StartPosition = FormStartPosition.CenterScreen;
            Dlg.ShowDialog();
            if (Dlg.LocationID == -1)
            {
                returnValue = MyApplication.MPS.UserCurrentLocation;
            }
            else
            {
                returnValue = Dlg.LocationID;
            }
            return returnValue;
        }

        int _transactionTypeID;

        /// <summary>
        /// Both AddNewInvoice(Guid, Guid) and AddNewPartialInvoice write 2 into the backing field
        /// behind this property.
        /// </summary>
        public int TransactionTypeID
        {
            get
            {
                return _transactionTypeID;
            }
            set
            {
                _transactionTypeID = value;
            }
        }

        /// <summary>
        /// Invoices an appointment. The location comes from the appointment's LabelID. If a
        /// matching 'Draft' invoice exists and the user answers Yes, the appointment is added to
        /// that draft and its ID is returned. Otherwise a new appointment invoice is created.
        /// </summary>
        public int AddNewInvoice(vellaLix.Data.Appointments Appointment)
        {
            LocationID = Appointment.LabelID;
            Guid guid = GetDraftInvoiceGuid(ClientEntryTypeID, _parentView.ClientGUID, _parentView.ReferencedClientGUID);
            // A non-empty GUID means a draft was found for this client, or for this third party
            // and client.
            if (!(guid == default(Guid)) && !Guid.Empty.Equals(guid))
            {
                string msgText = string.Empty;
                // The wording depends on the entry type. Any type other than CLIENT or THIRD_PARTY
                // leaves the message text empty.
                switch (ClientEntryTypeID)
                {
                    case ApplicationEnums.ClientType.CLIENT:
                        {
                            msgText = "This client has an existing 'Draft' Invoice.  Do you want to add this Appointment to that Invoice?";
                            break;
                        }
                    case ApplicationEnums.ClientType.THIRD_PARTY:
                        {
                            // The option text is compared in lower case with a binary compare.
                            // Only a value equal to "false" gives the per-client wording. For
                            // example, "TRUE" becomes "true", which does not equal "false", so the
                            // second wording is shown.
                            string multipleClientsPerInvoice = CalteBex.Config.getDBOptionValue("MultipleClientsPerInvoice", "");
                            if (Information.IsNothing(multipleClientsPerInvoice))
                            {
                                multipleClientsPerInvoice = "false";
                            }

                            if (Operators.CompareString(multipleClientsPerInvoice.ToLower(), "false", false) == 0)
                            {
                                msgText = "This Third Party has an existing 'Draft' Invoice for the selected Client.  Do you want to add this Appointment to that Invoice?";
                            }
                            else
                            {
                                msgText = "This Third Party has an existing 'Draft' Invoice.  Do you want to add this Appointment to that Invoice?";
                            }
                            break;
                        }
                }
                // {1} is "\r\n". The prompt is the message, a blank line, the Yes instruction, a
                // line break, then the No instruction.
                if (XtraMessageBox.Show(string.Format("{0}{1}{1}Click Yes to add the Appointment to the existing Invoice.{1}Click No to create a New Invoice.", msgText, "\r\n"), "Draft Invoice found", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.Yes)
                {
                    // LoadInvoice builds a new presenter and rebinds the view. The referenced
                    // client is then taken from the parent rather than from the loaded items.
                    LoadInvoice(guid);
                    ReferencedClientGUID = _parentView.ReferencedClientGUID;
                    InvoicesItems newAppt = presenter.AddInvoiceItem(Appointment.AppointmentGUID, Appointment.AppointmentItemGUID.ItemGUID, -1m);
                    // Amounts are recalculated before saving so the saved totals include the new
                    // item.
                    RecalculateBillToAmounts();
                    // The draft keeps its own ID. GLID of the loaded record is what gets returned.
                    _invoiceID = Invoice.GLID;
                    SaveInvoice();
                    txtHistory.Text = TransactionHistoryFormatter.InvoiceItemAddedRemoved(txtHistory.Text, MyApplication.CurrentUser.UserFirstLastName, newAppt.InvoiceItemDescription, "Added", string.Format("{0:c}", newAppt.ItemTotal));
                    return _invoiceID;
                }
            }
            // Save is disabled before creation starts. InitialiseNewAppointmentInvoice disables it
            // again once creation is done.
            btnSave.Enabled = false;
            return InitialiseNewAppointmentInvoice(_parentView.ClientGUID, _parentView.ReferencedClientGUID, -1m, Appointment);
        }

        /// <summary>
        /// Creates a third-party invoice for part of an appointment's amount. The appointment is
        /// read in a new UnitOfWork from the default XPO data layer. This path skips the draft
        /// lookup and always starts a new invoice.
        /// </summary>
        public int AddNewPartialInvoice(Guid lAppointmentGUID, Guid lThirdPartyGUIDToBeCharged, Guid lReferencedClientGUID, decimal lAmountToBeCharged)
        {
            UnitOfWork uow = new UnitOfWork(XpoDefault.DataLayer);
            Appointments lAppintment = uow.GetObjectByKey<Appointments>(lAppointmentGUID);
            LocationID = lAppintment.LabelID;
            ClientEntryTypeID = ApplicationEnums.ClientType.THIRD_PARTY;
            _transactionTypeID = 2;
            return InitialiseNewAppointmentInvoice(lThirdPartyGUIDToBeCharged, lReferencedClientGUID, lAmountToBeCharged, lAppintment);
        }

        /// <summary>
        /// Creates the invoice through the presenter, showing a wait dialog and status bar captions
        /// meanwhile. Only a positive ID counts as success, so 0 or -1 skip the save and the
        /// history line. The returned ID is the presenter's value either way.
        /// </summary>
        private int InitialiseNewAppointmentInvoice(Guid lGUIDToBeCharged, Guid lReferencedClientGUID, decimal lAmountToBeCharged, Appointments _appt)
        {
            RemoveHandlers();
            InvoiceIsNew = true;
            My.MyProject.Forms.MainForm.ShowNewWaitDialog("Creating Invoice...");
            _invoiceID = 0;
            _clientGUIDToBeCharged = lGUIDToBeCharged;
            _referencedClientGUID = lReferencedClientGUID;
            presenter = new InvoicePresenter(this);
            _invoiceID = presenter.CreateNewAppointmentInvoice(_appt, lAmountToBeCharged);
            if (_invoiceID > 0)
            {
                EnableControls = true;
                ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft.Caption = "Saving Invoice...";
                SaveInvoice();
                txtHistory.Text = TransactionHistoryFormatter.TransactionAdded(txtHistory.Text, MyApplication.CurrentUser.UserFirstLastName, string.Format("{0:c}", Invoice.GLAmount));
            }
            colInvoiceItemSellPrice.OptionsColumn.AllowEdit = _parentView.AllowInvoiceItemPriceEdit;
            btnSave.Enabled = false;
            AddHandlers();
            My.MyProject.Forms.MainForm.HideNewWaitDialog();
            ((MainForm)My.MyProject.Application.OpenForms["MainForm"]).statBarLeft.Caption = "Ready...";
            return _invoiceID;
        }

        /// <summary>
        /// Dispatches on the entry type. Types other than CLIENT and THIRD_PARTY return Guid.Empty.
        /// SplitInvoiceProcess only affects the third-party search.
        /// </summary>
        private Guid GetDraftInvoiceGuid(ApplicationEnums.ClientType lClientEntryTypeID, Guid lClientGuidToBeCharged, Guid lReferencedClientGUID, bool SplitInvoiceProcess = false)
        {
            Guid returnValue = default;
            switch (lClientEntryTypeID)
            {
                case ApplicationEnums.ClientType.CLIENT:
                    {
                        returnValue = DraftClientInvoiceGuid();
                        break;
                    }
                case ApplicationEnums.ClientType.THIRD_PARTY:
                    {
                        returnValue = DraftThirdPartyInvoiceGUID(lClientGuidToBeCharged, lReferencedClientGUID, SplitInvoiceProcess);
                        break;
                    }
            }
            return returnValue;
        }

        /// <summary>
        /// Returns the GLGUID of the first transaction, in collection order, whose InvoiceStatus
        /// equals 1. A null list, or no match, gives Guid.Empty.
        /// </summary>
        private Guid DraftClientInvoiceGuid()
        {
            ICollection<vellaLix.Data.Transactions> coll = _parentView.TransactionList;
            if (Information.IsNothing(coll))
            {
                return default;
            }

            foreach (vellaLix.Data.Transactions gl in coll)
            {
                if (!Information.IsDBNull(gl.InvoiceStatus))
                {
                    if ((gl.InvoiceStatus.Equals(1)))
                    {
                        return gl.GLGUID;
                    }
                }
            }
            return default;
        }

        /// <summary>
        /// Picks a 'Draft' invoice for a third party. With SplitInvoiceProcess, the list is built
        /// fresh for the charged GUID. Otherwise the parent's list is used.
        /// </summary>
        private Guid DraftThirdPartyInvoiceGUID(Guid lClientGUIDToBeCharged, Guid lReferencedClientGUID, bool SplitInvoiceProcess)
        {
            ICollection<vellaLix.Data.Transactions> coll;
            string multipleClientsPerInvoice;
            if (SplitInvoiceProcess == true)
            {
                coll = new vellaLix.MPPresenter.DataTableBuilder().GetTransactionListByClientGUIDDataTable(lClientGUIDToBeCharged);
            }
            else
            {
                coll = _parentView.TransactionList;
            }

            multipleClientsPerInvoice = CalteBex.Config.getDBOptionValue("MultipleClientsPerInvoice", "");
            // A null or empty option value is treated as "false".
            if (Information.IsNothing(multipleClientsPerInvoice) || multipleClientsPerInvoice.Equals(string.Empty))
            {
                multipleClientsPerInvoice = "false";
            }
            if (!Information.IsNothing(coll))
            {
                foreach (vellaLix.Data.Transactions gl in coll)
                {
                    if (!Information.IsDBNull(gl.InvoiceStatus))
                    {
                        if ((gl.InvoiceStatus.Equals(1)))
                        {
                            // With the option set to "true" in any case, the first draft is reused
                            // whatever clients it covers. With any other value, a draft is
                            // returned only if vwGLInvoicesItemsByReferencedGLGUID_ClientGUID
                            // finds at least one row for it with both the charged and the
                            // referenced client. For example, "True" reuses the first draft, while
                            // "false" requires a match.
                            if (Operators.CompareString(multipleClientsPerInvoice.ToLower(), "true", false) == 0)
                            {
                                return gl.GLGUID;
                            }
                            else if (vwGLInvoicesItemsByReferencedGLGUID_ClientGUID.GetList(gl.GLGUID, lClientGUIDToBeCharged, lReferencedClientGUID).Count > 0)
                            {
                                return gl.GLGUID;
                            }
                        }
                    }
                }
            }
            return default;
        }

        #endregion // Invoice Adding

        #region "Properties"

        /// <summary>
        /// Binding is suspended while the data source is swapped, so the bound controls re-read
        /// once on resume rather than mid-change.
        /// </summary>
        public XPCollection<Items> ItemList
        {
            set
            {
                _itemList = value;
                ItemsBindingSource.SuspendBinding();
                ItemsBindingSource.DataSource = value;
                ItemsBindingSource.ResumeBinding();
            }

            get
            {
                return _itemList;
            }
        }

        public Guid ClientGUIDToBeCharged
        {
            get
            {
                return _clientGUIDToBeCharged;
            }
            set
            {
                _clientGUIDToBeCharged = value;
            }
        }

        /// <summary>
        /// Read from the application each time, so it always reflects the currently signed-in user.
        /// </summary>
        public Users CurrentUser
        {
            get
            {
                return MyApplication.CurrentUser;
            }
        }

        /// <summary>
        /// Only the price, discount, GST, quantity and nett columns trigger an update. Both binding
        /// sources are ended first so the edited value is committed before the presenter
        /// recalculates the focused item. A null item GUID is passed as Guid.Empty.
        /// </summary>
        private void InvoiceItems_ValueChanged(object sender, CellValueChangedEventArgs e)
        {
            if (e.Column == colInvoiceItemSellPrice | e.Column == colItemDiscount | e.Column == colItemGSTAmount | e.Column == colItemQuantity | e.Column == colItemNettPrice)
            {
                InvoicesBindingSource.EndEdit();
                InvoicesItemsBindingSource.EndEdit();
                // GetDataSourceRowIndex maps the visual row handle to the list index. Sorting or
                // grouping makes the two differ.
                InvoiceItem = Invoice.InvoicesItems[gvInvoiceItems.GetDataSourceRowIndex(gvInvoiceItems.FocusedRowHandle)];
                presenter.ItemGUID = gvInvoiceItems.GetFocusedRowCellValue(colItemGUID) != null ? (Guid)gvInvoiceItems.GetFocusedRowCellValue(colItemGUID) : default(Guid);
                presenter.UpdateInvoiceItem(false);
            }
        }

        /// <summary>
        /// Binds the invoice and its items. If the invoice has items, the first one becomes
        /// InvoiceItem. If it has none, the items source is cleared and InvoiceItem is set to null.
        /// The currency manager is then moved to position 0 and the current item reset so the bound
        /// editors refresh. Assigning null only clears InvoicesBindingSource and leaves InvoiceItem
        /// as it was.
        /// </summary>
        public GeneralLedger Invoice
        {
            get
            {
                return _invoice;
            }
            set
            {
                _invoice = value;
                InvoicesBindingSource.DataSource = _invoice;
                if (!Information.IsNothing(_invoice))
                {
                    InvoicesItemsBindingSource.DataSource = _invoice.InvoicesItems;
                    if (_invoice.InvoicesItems.Count > 0)
                    {
                        InvoiceItem = _invoice.InvoicesItems[0];
                    }
                    else
                    {
                        InvoicesItemsBindingSource.DataSource = null;
                        InvoiceItem = null;
                    }

                    cm.Position = 0;
                    InvoicesBindingSource.ResetCurrentItem();
                }
            }
        }

        public InvoicesItems InvoiceItem
        {
            get
            {
                return _invoiceItem;
            }
            set
            {
                _invoiceItem = value;
            }
        }

        /// <summary>
        /// Keeps InvoiceItem and ReferencedClientGUID in step with the focused grid row. Negative
        /// handles are ignored. If reading the row throws, the previous list index is used instead,
        /// provided the handle is above 0. For example, a failure at index 3 falls back to index 2.
        /// </summary>
        private void gvInvoiceItems_FocusedRowChanged(object sender, FocusedRowChangedEventArgs e)
        {
            if (e.FocusedRowHandle >= 0)
            {
                int pos = gvInvoiceItems.GetDataSourceRowIndex(e.FocusedRowHandle);
                try
                {
                    InvoiceItem = ((GeneralLedger)InvoicesBindingSource.DataSource).InvoicesItems[pos];
                    ReferencedClientGUID = InvoiceItem.InvoiceItemReferencedClientGUID;
                }
                catch (Exception ex)
                {
                    ProjectData.SetProjectError(ex);
                    if (e.FocusedRowHandle > 0)
                    {
                        InvoiceItem = ((GeneralLedger)InvoicesBindingSource.DataSource).InvoicesItems[pos - 1];
                        ReferencedClientGUID = InvoiceItem.InvoiceItemReferencedClientGUID;
                    }
                    ProjectData.ClearProjectError();
                }
            }
        }

        /// <summary>
        /// Read from the application settings on every access rather than cached.
        /// </summary>
        public double GSTRate
        {
            get
            {
                return MyApplication.MPS.GSTRate;
            }
        }
        /// <summary>
        /// Write-only. It rebinds the users and configures the practitioner lookup to show
        /// UserFirstLastName while storing UserID. Columns are cleared first, so repeated
        /// assignments do not add duplicate "Practitioner" columns.
        /// </summary>
        public XPCollection<Users> UserList
        {
            set
            {
                UsersBindingSource.SuspendBinding();
                UsersBindingSource.DataSource = value;
                UsersBindingSource.ResumeBinding();
                var _with1 = ClientPractitionerIDLookUpEdit.Properties;
                _with1.DisplayMember = "UserFirstLastName";
                _with1.ValueMember = "UserID";
                _with1.DataSource = UsersBindingSource;
                _with1.Columns.Clear();
                _with1.Columns.Add(new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "Practitioner"));
            }
        }

        #endregion "Properties"

        #region "Private Sub and Functions"

        /// <summary>
        /// The currency manager for InvoicesBindingSource in this control's BindingContext. The
        /// Invoice setter uses it to move to the first record.
        /// </summary>
        System.Windows.Forms.BindingManagerBase cm
        {
            get
            {
                return this.BindingContext[InvoicesBindingSource];
            }
        }

        private void gvInvoiceItems_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete) DeleteItem();
        }

        /// <summary>
        /// Deletes the focused item after an OK confirmation. If the item's appointment GUID is
        /// neither DBNull nor empty, the appointment's invoiced flag is cleared. The invoice is
        /// then saved at once, so the deletion persists without using the Save button.
        /// </summary>
        private void DeleteItem()
        {
            var confirm = XtraMessageBox.Show("Delete Item?", "Confirm Delete", MessageBoxButtons.OKCancel);
            if (confirm != DialogResult.OK) return;
            Guid apptguid;
            if (!(DBNull.Value.Equals(gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID)) || Guid.Empty.Equals(gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID))))
            {
                apptguid = gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID) != null ? (Guid)gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemAppointmentGUID) : default(Guid);
            }
            else
            {
                apptguid = default;
            }

            // The history line is written before the deletion because it reads the description and
            // total from the focused row, which is gone afterwards.
            txtHistory.Text = TransactionHistoryFormatter.InvoiceItemAddedRemoved(txtHistory.Text, MyApplication.CurrentUser.UserFirstLastName, gvInvoiceItems.GetFocusedRowCellValue(colInvoiceItemDescription).ToString(), "Removed", string.Format("{0:c}", gvInvoiceItems.GetFocusedRowCellValue(colItemTotal)));
            int pos = gvInvoiceItems.GetDataSourceRowIndex(gvInvoiceItems.FocusedRowHandle);
            // The item is deleted by its data-source index, not its row handle, so sorted or
            // grouped grids delete the correct item.
            Invoice.InvoicesItems[pos].Delete();
            if (!apptguid.Equals(Guid.Empty))
            {
                presenter.RemoveAppointmentInvoicedFlagWhenDeletingInvoiceItem(apptguid);
            }
            presenter.SaveInvoice();
        }

        /// <summary>
        /// Opens an existing invoice. The parent's values are copied first, then a new presenter
        /// loads the record. Visibility, text and column widths are set afterwards so they reflect
        /// the loaded data. Handlers are reattached only after loading, so the load itself fires no
        /// change events.
        /// </summary>
        public void LoadInvoice(Guid InvoiceGUID)
        {
            RemoveHandlers();
            GetParentViewValues();
            presenter = new InvoicePresenter(this);
            // FailedClaimID is cleared so a value from the previously shown invoice does not carry
            // over.
            FailedClaimID = Guid.Empty;
            presenter.LoadInvoice(InvoiceGUID);
            SetControlVisibilityAndText();
            gvInvoiceItems.BestFitColumns();
            AddHandlers();
            EnableControls = true;
            btnSave.Enabled = false;
        }

        /// <summary>
        /// Attaches only the grand-total change handler. Each call adds it once more, so callers
        /// pair it with an earlier RemoveHandlers call. An unpaired call would make the handler run
        /// twice per change.
        /// </summary>
        private void AddHandlers()
        {
            InvoiceGrandTotalTextEdit.EditValueChanged += InvoiceGrandTotalTextEdit_EditValueChanged;
        }
        #endregion  // Private Subs and Functions
    }
}
