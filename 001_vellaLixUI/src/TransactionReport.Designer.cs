namespace vellaLix.UI
{
    public partial class TransactionReport : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.ITransactions
    {

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        // Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnLoad
        {
            get
            {
                return _btnLoad;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnLoad_Click;
                if (_btnLoad is object)
                {
                    _btnLoad.Click -= EventHandler;
                }

                _btnLoad = value;
                if (_btnLoad is object)
                {
                    _btnLoad.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdTransactions
        {
            get
            {
                return _grdTransactions;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _grdTransactions = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvInvoices
        {
            get
            {
                return _gvInvoices;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraGrid.Views.Base.CustomColumnSortEventHandler CustomColumnGroupEventHandler = gvTransactions_CustomColumnGroup;
                DevExpress.XtraGrid.Views.Base.CustomColumnSortEventHandler CustomColumnSortEventHandler = gvTransactions_CustomColumnGroup;
                DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler CustomDrawGroupRowEventHandler = gvTransactions_CustomDrawGroupRow;
                DevExpress.Utils.LayoutUpgradeEventHandler LayoutUpgradeEventHandler = gvTransactions_LayoutUpgrade;
                DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler CustomDrawEmptyForegroundEventHandler = gvTransactions_CustomDrawEmptyForeground;
                DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventHandler FooterCellCustomDrawEventHandler = gridview_CustomDrawFooterCell;
                if (_gvInvoices is object)
                {
                    _gvInvoices.CustomColumnGroup -= CustomColumnGroupEventHandler;
                    _gvInvoices.CustomColumnSort -= CustomColumnSortEventHandler;
                    _gvInvoices.CustomDrawGroupRow -= CustomDrawGroupRowEventHandler;
                    _gvInvoices.LayoutUpgrade -= LayoutUpgradeEventHandler;
                    _gvInvoices.CustomDrawEmptyForeground -= CustomDrawEmptyForegroundEventHandler;
                    _gvInvoices.CustomDrawFooterCell -= FooterCellCustomDrawEventHandler;
                }

                _gvInvoices = value;
                if (_gvInvoices is object)
                {
                    _gvInvoices.CustomColumnGroup += CustomColumnGroupEventHandler;
                    _gvInvoices.CustomColumnSort += CustomColumnSortEventHandler;
                    _gvInvoices.CustomDrawGroupRow += CustomDrawGroupRowEventHandler;
                    _gvInvoices.LayoutUpgrade += LayoutUpgradeEventHandler;
                    _gvInvoices.CustomDrawEmptyForeground += CustomDrawEmptyForegroundEventHandler;
                    _gvInvoices.CustomDrawFooterCell += FooterCellCustomDrawEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1
        {
            get
            {
                return _LayoutControlItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceGUID
        {
            get
            {
                return _colInvoiceGUID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientGUID
        {
            get
            {
                return _colClientGUID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colClientGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceDate
        {
            get
            {
                return _colInvoiceDate;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLocationID
        {
            get
            {
                return _colLocationID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colLocationID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoicePractitionerID
        {
            get
            {
                return _colInvoicePractitionerID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoicePractitionerID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceTotal
        {
            get
            {
                return _colInvoiceTotal;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceGSTTotal
        {
            get
            {
                return _colInvoiceGSTTotal;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceGSTTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceID
        {
            get
            {
                return _colInvoiceID;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceID = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DateEdit dteFrom
        {
            get
            {
                return _dteFrom;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _dteFrom = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DateEdit dteTo
        {
            get
            {
                return _dteTo;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _dteTo = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4
        {
            get
            {
                return _LayoutControlItem4;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem1
        {
            get
            {
                return _SimpleLabelItem1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _SimpleLabelItem1 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddClientNames
        {
            get
            {
                return _ddClientNames;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddClientNames = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPaymentTypes
        {
            get
            {
                return _ddPaymentTypes;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddPaymentTypes = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnExcel
        {
            get
            {
                return _btnExcel;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnExcel_Click;
                if (_btnExcel is object)
                {
                    _btnExcel.Click -= EventHandler;
                }

                _btnExcel = value;
                if (_btnExcel is object)
                {
                    _btnExcel.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5
        {
            get
            {
                return _LayoutControlItem5;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddLocations
        {
            get
            {
                return _ddLocations;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddLocations = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPractitioners
        {
            get
            {
                return _ddPractitioners;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ddPractitioners = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGroupByYear
        {
            get
            {
                return _btnGroupByYear;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnGroupByYear_Click;
                if (_btnGroupByYear is object)
                {
                    _btnGroupByYear.Click -= EventHandler;
                }

                _btnGroupByYear = value;
                if (_btnGroupByYear is object)
                {
                    _btnGroupByYear.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGroupByDate
        {
            get
            {
                return _btnGroupByDate;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnGroupByRange_Click;
                if (_btnGroupByDate is object)
                {
                    _btnGroupByDate.Click -= EventHandler;
                }

                _btnGroupByDate = value;
                if (_btnGroupByDate is object)
                {
                    _btnGroupByDate.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnClearGrouping
        {
            get
            {
                return _btnClearGrouping;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnClearGrouping_Click;
                if (_btnClearGrouping is object)
                {
                    _btnClearGrouping.Click -= EventHandler;
                }

                _btnClearGrouping = value;
                if (_btnClearGrouping is object)
                {
                    _btnClearGrouping.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGroupByMonth
        {
            get
            {
                return _btnGroupByMonth;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = SimpleButton1_Click_1;
                if (_btnGroupByMonth is object)
                {
                    _btnGroupByMonth.Click -= EventHandler;
                }

                _btnGroupByMonth = value;
                if (_btnGroupByMonth is object)
                {
                    _btnGroupByMonth.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return _LayoutControlItem7;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
                return _LayoutControlItem8;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem8 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgGroupingOptions
        {
            get
            {
                return _lcgGroupingOptions;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lcgGroupingOptions = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnGroupbyWeek
        {
            get
            {
                return _btnGroupbyWeek;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnGroupbyWeek_Click;
                if (_btnGroupbyWeek is object)
                {
                    _btnGroupbyWeek.Click -= EventHandler;
                }

                _btnGroupbyWeek = value;
                if (_btnGroupbyWeek is object)
                {
                    _btnGroupbyWeek.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
        {
            get
            {
                return _LayoutControlItem11;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem11 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrint
        {
            get
            {
                return _btnPrint;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnPrint_Click;
                if (_btnPrint is object)
                {
                    _btnPrint.Click -= EventHandler;
                }

                _btnPrint = value;
                if (_btnPrint is object)
                {
                    _btnPrint.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            get
            {
                return _LayoutControlItem12;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem12 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
        {
            get
            {
                return _btnPrintPreview;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnPrintPreview_Click;
                if (_btnPrintPreview is object)
                {
                    _btnPrintPreview.Click -= EventHandler;
                }

                _btnPrintPreview = value;
                if (_btnPrintPreview is object)
                {
                    _btnPrintPreview.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13
        {
            get
            {
                return _LayoutControlItem13;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem13 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnClose
        {
            get
            {
                return _btnClose;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = btnClose_Click;
                if (_btnClose is object)
                {
                    _btnClose.Click -= EventHandler;
                }

                _btnClose = value;
                if (_btnClose is object)
                {
                    _btnClose.Click += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem14
        {
            get
            {
                return _LayoutControlItem14;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem14 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3
        {
            get
            {
                return _LayoutControlGroup3;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup3 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPayments
        {
            get
            {
                return _gvPayments;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraGrid.Views.Base.CustomColumnSortEventHandler CustomColumnGroupEventHandler = gvTransactions_CustomColumnGroup;
                DevExpress.XtraGrid.Views.Base.CustomColumnSortEventHandler CustomColumnSortEventHandler = gvTransactions_CustomColumnGroup;
                DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventHandler CustomDrawGroupRowEventHandler = gvTransactions_CustomDrawGroupRow;
                DevExpress.Utils.LayoutUpgradeEventHandler LayoutUpgradeEventHandler = gvTransactions_LayoutUpgrade;
                DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler CustomDrawEmptyForegroundEventHandler = gvTransactions_CustomDrawEmptyForeground;
                DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventHandler FooterCellCustomDrawEventHandler = gridview_CustomDrawFooterCell;
                if (_gvPayments is object)
                {
                    _gvPayments.CustomColumnGroup -= CustomColumnGroupEventHandler;
                    _gvPayments.CustomColumnSort -= CustomColumnSortEventHandler;
                    _gvPayments.CustomDrawGroupRow -= CustomDrawGroupRowEventHandler;
                    _gvPayments.LayoutUpgrade -= LayoutUpgradeEventHandler;
                    _gvPayments.CustomDrawEmptyForeground -= CustomDrawEmptyForegroundEventHandler;
                    _gvPayments.CustomDrawFooterCell -= FooterCellCustomDrawEventHandler;
                }

                _gvPayments = value;
                if (_gvPayments is object)
                {
                    _gvPayments.CustomColumnGroup += CustomColumnGroupEventHandler;
                    _gvPayments.CustomColumnSort += CustomColumnSortEventHandler;
                    _gvPayments.CustomDrawGroupRow += CustomDrawGroupRowEventHandler;
                    _gvPayments.LayoutUpgrade += LayoutUpgradeEventHandler;
                    _gvPayments.CustomDrawEmptyForeground += CustomDrawEmptyForegroundEventHandler;
                    _gvPayments.CustomDrawFooterCell += FooterCellCustomDrawEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.RadioGroup rbTransactionDate
        {
            get
            {
                return _rbTransactionDate;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = rbTransactionDate_EditValueChanged;
                if (_rbTransactionDate is object)
                {
                    _rbTransactionDate.EditValueChanged -= EventHandler;
                }

                _rbTransactionDate = value;
                if (_rbTransactionDate is object)
                {
                    _rbTransactionDate.EditValueChanged += EventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15
        {
            get
            {
                return _LayoutControlItem15;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem15 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoicePrinted
        {
            get
            {
                return _colInvoicePrinted;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _colInvoicePrinted = value;
            }
        }
    }
}
