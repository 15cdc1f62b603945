namespace vellaLix.UI
{
    public partial class TransactionReport : DevExpress.XtraEditors.XtraForm, MPPresenter.ITransactions
    {
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvInvoicePayments
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _gvInvoicePayments;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.LayoutUpgradeEventHandler __DelegateAddr = this.gvTransactions_LayoutUpgrade;
                DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventHandler __FooterDelegate = this.gridview_CustomDrawFooterCell;
                if (_gvInvoicePayments != null)
                {
                    _gvInvoicePayments.LayoutUpgrade -= __DelegateAddr;
                    _gvInvoicePayments.CustomDrawFooterCell -= __FooterDelegate;
                }
                _gvInvoicePayments = value;
                if (_gvInvoicePayments != null)
                {
                    _gvInvoicePayments.LayoutUpgrade += __DelegateAddr;
                    _gvInvoicePayments.CustomDrawFooterCell += __FooterDelegate;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentGUID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentGUID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colClientGUID1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLocationID1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colLocationID1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colLocationID1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitionerID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPractitionerID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPractitionerID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentAmount
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentAmount;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentBanked
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentBanked;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentBanked = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentBankedDate
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentBankedDate;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentBankedDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentTypeGUID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentTypeGUID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentTypeGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colChequeNumber
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colChequeNumber;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colChequeNumber = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentForGLGUID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentForGLGUID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentForGLGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPaymentInvoices
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _gvPaymentInvoices;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.LayoutUpgradeEventHandler __DelegateAddr = this.gvTransactions_LayoutUpgrade;
                DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventHandler __FooterDelegate = this.gridview_CustomDrawFooterCell;
                if (_gvPaymentInvoices != null)
                {
                    _gvPaymentInvoices.LayoutUpgrade -= __DelegateAddr;
                    _gvPaymentInvoices.CustomDrawFooterCell -= __FooterDelegate;
                }
                _gvPaymentInvoices = value;
                if (_gvPaymentInvoices != null)
                {
                    _gvPaymentInvoices.LayoutUpgrade += __DelegateAddr;
                    _gvPaymentInvoices.CustomDrawFooterCell += __FooterDelegate;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn13
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn13;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn13 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn14
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn14;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn14 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn15
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn15;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn15 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn16
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn16;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn16 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn17
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn17;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn17 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn18
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn18;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn18 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn19
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn19;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn19 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn20
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn20;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn20 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn21
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn21;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn21 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentGUID1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentGUID1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentGUID1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colClientGUID2;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLocation1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colLocation1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colLocation1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitioner1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPractitioner1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPractitioner1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentID1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentID1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentID1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentAmount1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentAmount1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentAmount1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBanked
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colBanked;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colBanked = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBankedDate
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colBankedDate;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colBankedDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentMethod
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentMethod;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentMethod = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colChequeNo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colChequeNo;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colChequeNo = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentForGLGUID1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentForGLGUID1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentForGLGUID1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTotalAmountPaid
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colTotalAmountPaid;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colTotalAmountPaid = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGSTPaid
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colGSTPaid;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colGSTPaid = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentDate
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentDate;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentGSTAmount
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentGSTAmount;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentGSTAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentGSTAmount1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentGSTAmount1;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentGSTAmount1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaidOffInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaidOffInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaidOffInvoice = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvInvoiceLinkToGLRecord
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvInvoiceLinkToGLRecord;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddgvInvoiceLinkToGLRecord = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentInvoiceID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentInvoiceID;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentInvoiceID = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnCollapse
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnCollapse;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __DelegateAddr = this.btnCollapse_Click;
                if (_btnCollapse != null)
                {
                    _btnCollapse.Click -= __DelegateAddr;
                }
                _btnCollapse = value;
                if (_btnCollapse != null)
                {
                    _btnCollapse.Click += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnExpand
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnExpand;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __DelegateAddr = this.btnExpand_Click;
                if (_btnExpand != null)
                {
                    _btnExpand.Click -= __DelegateAddr;
                }
                _btnExpand = value;
                if (_btnExpand != null)
                {
                    _btnExpand.Click += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem lcibtnCollapse
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lcibtnCollapse;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcibtnCollapse = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem lcibtnExpand
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lcibtnExpand;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcibtnExpand = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnRestoreDefaultLayout
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnRestoreDefaultLayout;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __DelegateAddr = this.btnRestoreDefaultLayout_Click;
                if (_btnRestoreDefaultLayout != null)
                {
                    _btnRestoreDefaultLayout.Click -= __DelegateAddr;
                }
                _btnRestoreDefaultLayout = value;
                if (_btnRestoreDefaultLayout != null)
                {
                    _btnRestoreDefaultLayout.Click += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem17;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem17 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentID2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _colPaymentID2;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentID2 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnSwitchView
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnSwitchView;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler __DelegateAddr = this.btnSwitchView_Click;
                if (_btnSwitchView != null)
                {
                    _btnSwitchView.Click -= __DelegateAddr;
                }
                _btnSwitchView = value;
                if (_btnSwitchView != null)
                {
                    _btnSwitchView.Click += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciSwitchView
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _lciSwitchView;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lciSwitchView = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvPaymentInvoicesLinkToInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvPaymentInvoicesLinkToInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler __DelegateAddr = this.ddgvPaymentInvoicesLinkToInvoice_OpenLink;
                if (_ddgvPaymentInvoicesLinkToInvoice != null)
                {
                    _ddgvPaymentInvoicesLinkToInvoice.OpenLink -= __DelegateAddr;
                }
                _ddgvPaymentInvoicesLinkToInvoice = value;
                if (_ddgvPaymentInvoicesLinkToInvoice != null)
                {
                    _ddgvPaymentInvoicesLinkToInvoice.OpenLink += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvPaymentInvoicesLinkToPayment
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvPaymentInvoicesLinkToPayment;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler __DelegateAddr = this.ddgvPaymentInvoicesLinkToPayment_OpenLink;
                if (_ddgvPaymentInvoicesLinkToPayment != null)
                {
                    _ddgvPaymentInvoicesLinkToPayment.OpenLink -= __DelegateAddr;
                }
                _ddgvPaymentInvoicesLinkToPayment = value;
                if (_ddgvPaymentInvoicesLinkToPayment != null)
                {
                    _ddgvPaymentInvoicesLinkToPayment.OpenLink += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvInvoiceToGLRecord
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvInvoiceToGLRecord;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler __DelegateAddr = this.ddgvInvoiceToGLRecord_OpenLink;
                if (_ddgvInvoiceToGLRecord != null)
                {
                    _ddgvInvoiceToGLRecord.OpenLink -= __DelegateAddr;
                }
                _ddgvInvoiceToGLRecord = value;
                if (_ddgvInvoiceToGLRecord != null)
                {
                    _ddgvInvoiceToGLRecord.OpenLink += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvInvoicePaymentsLinkToInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvInvoicePaymentsLinkToInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler __DelegateAddr = this.ddgvInvoicePaymentsLinkToInvoice_OpenLink;
                if (_ddgvInvoicePaymentsLinkToInvoice != null)
                {
                    _ddgvInvoicePaymentsLinkToInvoice.OpenLink -= __DelegateAddr;
                }
                _ddgvInvoicePaymentsLinkToInvoice = value;
                if (_ddgvInvoicePaymentsLinkToInvoice != null)
                {
                    _ddgvInvoicePaymentsLinkToInvoice.OpenLink += __DelegateAddr;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddgvInvoicePaymentsLinkToPayment
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddgvInvoicePaymentsLinkToPayment;
            }
            [System.Diagnostics.DebuggerNonUserCode(), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler __DelegateAddr = this.ddgvInvoicePaymentsLinkToPayment_OpenLink;
                if (_ddgvInvoicePaymentsLinkToPayment != null)
                {
                    _ddgvInvoicePaymentsLinkToPayment.OpenLink -= __DelegateAddr;
                }
                _ddgvInvoicePaymentsLinkToPayment = value;
                if (_ddgvInvoicePaymentsLinkToPayment != null)
                {
                    _ddgvInvoicePaymentsLinkToPayment.OpenLink += __DelegateAddr;
                }
            }
        }
    }
}
