using vellaLix.Repository;
using System;
using System.Linq;
using System.Runtime.CompilerServices;
using DevExpress.Xpo;
using vellaLix.Data;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.Utils.Menu;
using DevExpress.Utils.Drawing;
using DevExpress.XtraLayout;
using DevExpress.XtraLayout.Utils;
using DevExpress.XtraPrinting;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using CustomUtils;

namespace vellaLix.UI
{
    public partial class PaymentView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IPaymentView
    {
        internal virtual LayoutControlItem LayoutControlItem25
        {
            get { return _LayoutControlItem25; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem25 = value; }
        }

        internal virtual EmptySpaceItem EmptySpaceItem4
        {
            get { return _EmptySpaceItem4; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _EmptySpaceItem4 = value; }
        }

        internal virtual EmptySpaceItem EmptySpaceItem5
        {
            get { return _EmptySpaceItem5; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _EmptySpaceItem5 = value; }
        }

        internal virtual SplitterItem SplitterItem1
        {
            get { return _SplitterItem1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _SplitterItem1 = value; }
        }

        internal virtual EmptySpaceItem EmptySpaceItem7
        {
            get { return _EmptySpaceItem7; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _EmptySpaceItem7 = value; }
        }

        internal virtual SimpleButton btnRefund
        {
            get { return _btnRefund; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnRefund_Click;
                if (_btnRefund != null)
                    _btnRefund.Click -= handler;
                _btnRefund = value;
                if (_btnRefund != null)
                    _btnRefund.Click += handler;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem19
        {
            get { return _LayoutControlItem19; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem19 = value; }
        }

        internal virtual LayoutControlItem LayoutControlItem20
        {
            get { return _LayoutControlItem20; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem20 = value; }
        }

        internal virtual RepositoryItemHyperLinkEdit InvoiceNoHyperLinkEdit
        {
            get { return _InvoiceNoHyperLinkEdit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OpenLinkEventHandler handler = InvoiceNoHyperLinkEdit_OpenLink;
                if (_InvoiceNoHyperLinkEdit != null)
                    _InvoiceNoHyperLinkEdit.OpenLink -= handler;
                _InvoiceNoHyperLinkEdit = value;
                if (_InvoiceNoHyperLinkEdit != null)
                    _InvoiceNoHyperLinkEdit.OpenLink += handler;
            }
        }

        internal virtual PopupContainerControl RefundsPopupContainer
        {
            get { return _RefundsPopupContainer; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _RefundsPopupContainer = value; }
        }

        internal virtual GridControl grdRefunds
        {
            get { return _grdRefunds; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _grdRefunds = value; }
        }

        internal virtual GridView gvRefunds
        {
            get { return _gvRefunds; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _gvRefunds = value; }
        }

        internal virtual GridColumn colRefGLGUID
        {
            get { return _colRefGLGUID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colRefGLGUID = value; }
        }

        internal virtual GridColumn colRefGLID
        {
            get { return _colRefGLID; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colRefGLID = value; }
        }

        internal virtual RepositoryItemHyperLinkEdit RefGLIDHyperLinkEdit
        {
            get { return _RefGLIDHyperLinkEdit; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OpenLinkEventHandler handler = RefGLIDHyperLinkEdit_OpenLink;
                if (_RefGLIDHyperLinkEdit != null)
                    _RefGLIDHyperLinkEdit.OpenLink -= handler;
                _RefGLIDHyperLinkEdit = value;
                if (_RefGLIDHyperLinkEdit != null)
                    _RefGLIDHyperLinkEdit.OpenLink += handler;
            }
        }

        internal virtual GridColumn colRefAmount
        {
            get { return _colRefAmount; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _colRefAmount = value; }
        }

        internal virtual PopupContainerEdit txtRefundsTotal
        {
            get { return _txtRefundsTotal; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                CustomDisplayTextEventHandler handler = txtRefundsTotal_CustomDisplayText;
                if (_txtRefundsTotal != null)
                    _txtRefundsTotal.CustomDisplayText -= handler;
                _txtRefundsTotal = value;
                if (_txtRefundsTotal != null)
                    _txtRefundsTotal.CustomDisplayText += handler;
            }
        }

        internal virtual MemoEdit txtHistory
        {
            get { return _txtHistory; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _txtHistory = value; }
        }

        internal virtual LayoutControlItem LayoutControlItem21
        {
            get { return _LayoutControlItem21; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem21 = value; }
        }

        internal virtual EmptySpaceItem EmptySpaceItem6
        {
            get { return _EmptySpaceItem6; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _EmptySpaceItem6 = value; }
        }

        internal virtual DropDownButton btnPrint
        {
            get { return _btnPrint; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnPrint_Click;
                if (_btnPrint != null)
                    _btnPrint.Click -= handler;
                _btnPrint = value;
                if (_btnPrint != null)
                    _btnPrint.Click += handler;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem22
        {
            get { return _LayoutControlItem22; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _LayoutControlItem22 = value; }
        }

        private DXPopupMenu mnuPrint
        {
            get { return _mnuPrint; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { _mnuPrint = value; }
        }

        private DXMenuItem mnuitmPrint
        {
            get { return _mnuitmPrint; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = mnuitmPrint_Click;
                if (_mnuitmPrint != null)
                    _mnuitmPrint.Click -= handler;
                _mnuitmPrint = value;
                if (_mnuitmPrint != null)
                    _mnuitmPrint.Click += handler;
            }
        }

        private DXMenuItem mnuitmPrintPreview
        {
            get { return _mnuitmPrintPreview; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = mnuitmPrintPreview_Click;
                if (_mnuitmPrintPreview != null)
                    _mnuitmPrintPreview.Click -= handler;
                _mnuitmPrintPreview = value;
                if (_mnuitmPrintPreview != null)
                    _mnuitmPrintPreview.Click += handler;
            }
        }

        public PaymentView(InvoiceMasterView ParentView)
        {
            InitializeComponent();
            _locationID = My.MyApplication.MPS.UserCurrentLocation;
            this.Load += new EventHandler(this.PaymentView_Load);
            _parentView = ParentView;
            Payment = _parentView.DummyGL;
        }

        public int AddNewPayment(GeneralLedger Invoice = null)
        { return AddNewPayment(Guid.Empty, Invoice); }

        public int AddNewPayment(Guid clientGUID, vellaLix.Data.GeneralLedger Invoice = null, int? glLocationID = null)
        {
            PaymentIsNew = true;
            PaymentID = 0;
            PaymentAmount = 0;
            AccountCredit = 0;
            AssignedToInvoices = 0;
            Payment = null;
            RefundAmount = 0;
            InvoicesToBePaid = null;
            this.ClientGUID = clientGUID;
            presenter = new vellaLix.MPPresenter.PaymentPresenter(this);
            if (glLocationID == null)
            {
                if (ReferenceEquals(Invoice, null))
                {
                    if (presenter.InvoiceNumberingPerLocation)
                    {
                        this._locationID = this.GetLocation();
                    }
                    else
                    {
                        this._locationID = My.MyApplication.MPS.UserCurrentLocation;
                    }
                }
                else
                {
                    this._locationID = Invoice.GLLocationID;
                }
            }
            else
            {
                this._locationID = (int)glLocationID;
            }
            ddLocation.EditValue = this._locationID;
            this._paymentID = presenter.CreateNewPayment();
            if (this._paymentID == -1)
            {
                return -1;
            }
            else
            { // Add Payment Edit Fields
                PaymentAcceptedByLookUpEdit.EditValue = My.MyApplication.CurrentUser.UserID;
                presenter.GetInvoicesToBePaidList();
                if (!ReferenceEquals(Invoice, null))
                {
                    if (Invoice.InvoiceGrandTotal == 0 && Conversions.ToDouble(_parentView.OutstandingBalanceLabel.Text) < 0.0d)
                    {
                        // deal with the situation for a nil invoice on an account that has a negative balance e.g pymnts for an invoice exceed the total
                        PaymentAmountTextEdit.EditValue = Conversions.ToDecimal(_parentView.OutstandingBalanceLabel.Text);
                    }
                    else
                    {
                        PaymentAmountTextEdit.EditValue = Invoice.InvoiceGrandTotal;
                    }
                }
                else
                {
                    _failedClaimID = GetFailedClaimID(Invoice);

                    PaymentProcessing prc = new PaymentProcessing(clientGUID, presenter.PreferredPaymentTypeGUID, Payment, Invoice, this._failedClaimID, this._locationID);
                    prc.StartPosition = FormStartPosition.CenterScreen;
                    DialogResult isOK = prc.ShowDialog();
                    if (isOK == DialogResult.OK)
                    {
                        PaymentAmountTextEdit.EditValue = prc.payDetails.Amount;
                        PaymentTypeGUIDLookUpEdit.EditValue = prc.payDetails.Method;
                        Payment.GLAmount = (decimal)prc.payDetails.Amount;
                        Payment.GLPaymentTypeGUID = prc.payDetails.Method;
                        Payment.GLLocationID = prc.payDetails.LocationID;
                        Payment.GLPractitionerID = prc.payDetails.PractitionerID;
                        AddInvoice();
                    }
                    else
                    {
                        PaymentAmountTextEdit.EditValue = 0;
                        PaymentTypeGUIDLookUpEdit.EditValue = null;
                        Payment.GLAmount = 0;
                        Payment.GLPaymentTypeGUID = Guid.Empty;
                        if (_parentView.IsNewPayment)
                        {
                            presenter.DeletePaymentAndReset();
                            ReloadTransactions();
                            EnableControls = false;
                            this.Visible = false;
                            _parentView.IsNewPayment = false;
                            return _paymentID;
                        }
                    }
                }

                ReloadTransactions();

                EnableControls = true;
            }

            return _paymentID;
        }

        private int GetLocation()
        {
            InvoiceLocationSelector selectLoc = new InvoiceLocationSelector(LocationList);
            selectLoc.StartPosition = FormStartPosition.CenterScreen;
            selectLoc.ShowDialog();
            if (selectLoc.LocationID == -1)
            {
                return My.MyApplication.MPS.UserCurrentLocation;
            }
            else
            {
                return selectLoc.LocationID;
            }
        }

        public XPCollection<Locations> LocationList
        {
            get { return _locationList; }
            set
            {
                _locationList = value;
                var repoItemLookUpEdit = this.ddLocation.Properties;
                repoItemLookUpEdit.DataSource = value;
                repoItemLookUpEdit.ValueMember = "LocationID";
                repoItemLookUpEdit.DisplayMember = "Location";
            }
        }

        public Users CurrentUser
        {
            get { return My.MyApplication.CurrentUser; }
        }

        public int AddNewInvoicePayment(GeneralLedger Invoice)
        { // this method is called when an payment is added from an existing invoice
            // populate the payment screen it the invoice is new and has no transactions
            if (Information.IsDBNull(Invoice.InvoiceGrandTotal))
                return AddNewPayment(Invoice.Client.ClientGUID);
            else
                return AddNewPayment(Invoice.Client.ClientGUID, Invoice);
        }
       
        public XPCollection<Users> UsersList
        {
            set
            {
                PaymentAcceptedByLookUpEdit.Properties.DataSource = value;
            }
        }

        public XPCollection<PaymentTypes> PaymentTypesList
        {
            set
            {
                PaymentTypeGUIDLookUpEdit.Properties.DataSource = value;
            }
        }

        public GeneralLedger Payment
        {
            get
            {
                return _payment;
            }
            set
            {
                PaymentTypeGUIDLookUpEdit.EditValueChanged -= PaymentAmountTextEdit_EditValueChanged;
                try
                {
                    PaymentsBindingSource.SuspendBinding();
                }
                catch (Exception ex)
                { }
                _payment = value;
                if (!ReferenceEquals(_payment, null))
                {
                    PaymentsBindingSource.DataSource = _payment;
                    if (Information.IsDBNull(_payment.GLPaidByClientEntryTypeID))
                    {
                        _payment.GLPaidByClientEntryTypeID = (int)GeneralLedger.GLPaidByClientEntryTypes.PaymentAdded;
                    }
                    if (_payment.GLPaidByClientEntryTypeID == (int)GeneralLedger.GLPaidByClientEntryTypes.PaymentAdded)
                    {
                        if ((!ReferenceEquals(Payment.GLAmount, null)))
                            PaymentAmountTextEdit.EditValue = _payment.GLAmount;
                        else
                            PaymentAmountTextEdit.EditValue = 0;
                        if ((!ReferenceEquals(_payment.GLPaymentTypeGUID, null)))
                            PaymentTypeGUIDLookUpEdit.EditValue = _payment.GLPaymentTypeGUID;
                        if ((!ReferenceEquals(Payment.ChequeNumber, null)))
                            ChequeNoTextEdit.EditValue = _payment.ChequeNumber;
                    }
                    else
                    {// System entry
                        PaymentAmountTextEdit.EditValue = 0;
                        PaymentTypeGUIDLookUpEdit.EditValue = null;
                        ChequeNoTextEdit.EditValue = null;
                    }
                    if (_payment.InvoiceBalanceOwing == 0)
                        this.btnAddInvoice.Enabled = false;
                    cm.Position = 0;
                }
                try
                {
                    PaymentsBindingSource.ResumeBinding();
                }
                catch (Exception ex)
                { }
                PaymentTypeGUIDLookUpEdit.EditValueChanged += PaymentAmountTextEdit_EditValueChanged;
            }
        }

        public Guid ClientGUID
        {
            get
            {
                return _clientGUID;
            }
            set
            {
                _clientGUID = value;
            }
        }

        private BindingManagerBase cm
        {
            get
            {
                return BindingContext[PaymentsBindingSource];
            }
        }
        
        private void btnSave_Click(System.Object sender, System.EventArgs e)
        {
            SavePayment();
            PaymentIsNew = false;
            this.btnSave.Text = "Save - (" + DateAndTime.Now.ToShortTimeString() + ")";
            this.btnSave.Enabled = false;
        }

        public bool SavePayment()
        {
            try
            {
                decimal result;
                try
                {
                    result = Conversions.ToDecimal(Strings.Format(colPaid.SummaryItem.SummaryValue, "c"));

                }
                catch (NullReferenceException nullEx)
                {
                    result = 0;
                }
                ;
                if (Conversions.ToDecimal(Strings.Format(PaymentAmount, "c")) != result + AccountCredit + RefundAmount)
                {
                    XtraMessageBox.Show(string.Format("The total Payment Amount must be assigned to 'Invoices' or to 'Credit' or Refunded, before proceeding{0}Payment Amount = {1}{0}Total Assigned = {2}", Constants.vbCrLf, Strings.Format(PaymentAmount, "c"), Strings.Format(result, "c")), "Payment Amount Validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return false;
                }

                Payment.GLAmount = Conversions.ToDecimal(PaymentAmountTextEdit.EditValue);
                if (Information.IsNothing(PaymentTypeGUIDLookUpEdit.EditValue) || Guid.Empty.Equals(PaymentTypeGUIDLookUpEdit.EditValue) | DBNull.Value.Equals(PaymentTypeGUIDLookUpEdit.EditValue))
                {
                    XtraMessageBox.Show("The Payment Method must be set before saving the Payment", "Payment Method Validation", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                    return false;
                }
                Payment.GLPaymentTypeGUID = (Guid)PaymentTypeGUIDLookUpEdit.EditValue;
                Payment.GLPaidByClientEntryTypeID = 1;

                if (InvoicesToBePaid.Tables[0].Rows.Count > 0)
                    Payment.GLPractitionerID = Conversions.ToInteger(InvoicesToBePaid.Tables[0].Rows[0]["InvoicePractitionerID"]);

                System.Windows.Forms.Application.DoEvents();
                PaymentsBindingSource.EndEdit();
                System.Windows.Forms.Application.DoEvents();

                presenter.SavePaymentDetail(InvoicesToBePaid);
                presenter.SavePayment();
                ReloadTransactions();
            }
            catch (Exception ex)
            {
                XtraMessageBox.Show("Error saving Payment Details" + Constants.vbCrLf + ex.Message, "Payment Save", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return false;
            }
            return true;
        }

        private void ReloadTransactions()
        {
            Guid invPayGUID = presenter.PaymentGUID;
            _parentView.ReloadTransactionList();
            _parentView.GetTransactionByInvPayGUID(invPayGUID);
            _parentView.LoadTransaction(invPayGUID);
        }

        public void LoadPayment(Guid PaymentGUID)
        {
            ClientGUID = _parentView.ClientGUID;
            AccountCreditAmountTextEdit.EditValue = 0.0d;
            presenter = new vellaLix.MPPresenter.PaymentPresenter(this);
            presenter.GetPayment(PaymentGUID);
            SetTotalAssignedAmount();
            btnRefund.Enabled = !PaymentTypeIsMedicareClaim();
            EnableControls = true;
            btnSave.Enabled = false;
        }

        private bool PaymentTypeIsMedicareClaim()
        {
            if (Payment == null)
            {
                return false;
            }

            return (Payment.GLPaymentTypeGUID.ToString().Equals("22222222-2222-2222-2222-222222222223") |  // non-HIC Medicare
                            Payment.GLPaymentTypeGUID.ToString().Equals("22222222-2222-2222-2222-222222222226")); // HIC Medicare    
        }
    }
}
