namespace vellaLix.UI
{
	using System;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;
	using DevExpress.XtraEditors;
	using DevExpress.XtraEditors.Controls;
	using DevExpress.XtraEditors.Repository;
	using DevExpress.XtraGrid;
	using DevExpress.XtraGrid.Columns;
	using DevExpress.XtraGrid.Views.Grid;
	using Microsoft.VisualBasic;
	using Microsoft.VisualBasic.CompilerServices;

	public partial class TransactionReport : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.ITransactions
	{

        internal virtual RepositoryItemHyperLinkEdit ddgvPaymentToGLRecord
        {
            get => _ddgvPaymentToGLRecord;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OpenLinkEventHandler value2 = ddgvPaymentToGLRecord_OpenLink;
                RepositoryItemHyperLinkEdit ddgvPaymentToGLRecord = _ddgvPaymentToGLRecord;
                if (ddgvPaymentToGLRecord != null)
                {
                    ddgvPaymentToGLRecord.OpenLink -= value2;
                }
                _ddgvPaymentToGLRecord = value;
                ddgvPaymentToGLRecord = _ddgvPaymentToGLRecord;
                if (ddgvPaymentToGLRecord != null)
                {
                    ddgvPaymentToGLRecord.OpenLink += value2;
                }
            }
        }

        internal virtual GridColumn colGLReferenceToClientGUID
        {
            get => _colGLReferenceToClientGUID;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colGLReferenceToClientGUID = value;
            }
        }

        internal virtual GridColumn colPaymentID3
        {
            get => _colPaymentID3;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentID3 = value;
            }
        }

        internal virtual GridColumn colPaymentDate1
        {
            get => _colPaymentDate1;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentDate1 = value;
            }
        }

        internal virtual GridColumn colPaymentAmount2
        {
            get => _colPaymentAmount2;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentAmount2 = value;
            }
        }

        internal virtual GridColumn colPaymentMethod1
        {
            get => _colPaymentMethod1;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentMethod1 = value;
            }
        }

        internal virtual RepositoryItemCheckEdit chkPrinted
        {
            get => _chkPrinted;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkPrinted = value;
            }
        }

        internal virtual GridView gvExtendedTransactionList
        {
            get => _gvExtendedTransactionList;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.LayoutUpgradeEventHandler value2 = gvTransactions_LayoutUpgrade;
                RowStyleEventHandler value3 = gvExtendedTransactionList_RowStyle;
                GridView gvExtendedTransactionList = _gvExtendedTransactionList;
                if (gvExtendedTransactionList != null)
                {
                    gvExtendedTransactionList.LayoutUpgrade -= value2;
                    gvExtendedTransactionList.RowStyle -= value3;
                }
                _gvExtendedTransactionList = value;
                gvExtendedTransactionList = _gvExtendedTransactionList;
                if (gvExtendedTransactionList != null)
                {
                    gvExtendedTransactionList.LayoutUpgrade += value2;
                    gvExtendedTransactionList.RowStyle += value3;
                }
            }
        }

        internal virtual GridColumn gcolTransactionType
        {
            get => _gcolTransactionType;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolTransactionType = value;
            }
        }

        internal virtual GridColumn gcolTransactionID
        {
            get => _gcolTransactionID;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolTransactionID = value;
            }
        }

        internal virtual GridColumn gcolTransactionDate
        {
            get => _gcolTransactionDate;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolTransactionDate = value;
            }
        }

        internal virtual GridColumn gcolPaymentMethod
        {
            get => _gcolPaymentMethod;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolPaymentMethod = value;
            }
        }

        internal virtual GridColumn gcolBillTo
        {
            get => _gcolBillTo;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolBillTo = value;
            }
        }

        internal virtual GridColumn gcolClient
        {
            get => _gcolClient;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolClient = value;
            }
        }

        internal virtual GridColumn gcolLocation
        {
            get => _gcolLocation;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolLocation = value;
            }
        }

        internal virtual GridColumn gcolPractitioner
        {
            get => _gcolPractitioner;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolPractitioner = value;
            }
        }

        internal virtual GridColumn gcolTransactionAmount
        {
            get => _gcolTransactionAmount;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolTransactionAmount = value;
            }
        }

        internal virtual GridColumn gcolGLGUID
        {
            get => _gcolGLGUID;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolGLGUID = value;
            }
        }

        internal virtual RepositoryItemHyperLinkEdit glnkTransactionID
        {
            get => _glnkTransactionID;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                OpenLinkEventHandler value2 = glnkTransactionID_OpenLink;
                RepositoryItemHyperLinkEdit glnkTransactionID = _glnkTransactionID;
                if (glnkTransactionID != null)
                {
                    glnkTransactionID.OpenLink -= value2;
                }
                _glnkTransactionID = value;
                glnkTransactionID = _glnkTransactionID;
                if (glnkTransactionID != null)
                {
                    glnkTransactionID.OpenLink += value2;
                }
            }
        }

        internal virtual GridColumn gcolInvoiceGST
        {
            get => _gcolInvoiceGST;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolInvoiceGST = value;
            }
        }

        internal virtual GridColumn gcolPaymentGST
        {
            get => _gcolPaymentGST;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolPaymentGST = value;
            }
        }

        internal virtual CheckEdit chkAutoFilter
        {
            get => _chkAutoFilter;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = chkAutoFilter_CheckedChanged;
                CheckEdit chkAutoFilter = _chkAutoFilter;
                if (chkAutoFilter != null)
                {
                    chkAutoFilter.CheckedChanged -= value2;
                }
                _chkAutoFilter = value;
                chkAutoFilter = _chkAutoFilter;
                if (chkAutoFilter != null)
                {
                    chkAutoFilter.CheckedChanged += value2;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            get => _LayoutControlItem10;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem10 = value;
            }
        }

        internal virtual CheckEdit chkShowDeleted
        {
            get => _chkShowDeleted;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value2 = chkShowDeleted_CheckedChanged;
                CheckEdit chkShowDeleted = _chkShowDeleted;
                if (chkShowDeleted != null)
                {
                    chkShowDeleted.CheckedChanged -= value2;
                }
                _chkShowDeleted = value;
                chkShowDeleted = _chkShowDeleted;
                if (chkShowDeleted != null)
                {
                    chkShowDeleted.CheckedChanged += value2;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem16
        {
            get => _LayoutControlItem16;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem16 = value;
            }
        }

        internal virtual GridColumn colStatus
        {
            get => _colStatus;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colStatus = value;
            }
        }

        internal virtual RepositoryItemTextEdit RepositoryItemTextEdit1
        {
            get => _RepositoryItemTextEdit1;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RepositoryItemTextEdit1 = value;
            }
        }

        internal virtual GridColumn gcolStatus
        {
            get => _gcolStatus;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolStatus = value;
            }
        }

        internal virtual GridColumn colPaymentType
        {
            get => _colPaymentType;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentType = value;
            }
        }

        internal virtual GridColumn gcolPayStatus
        {
            get => _gcolPayStatus;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gcolPayStatus = value;
            }
        }

        private void LoadData()
        {
            if ((presenter != null) && ValidateInputs())
            {
                Cursor cr = Cursor.Current;
                try
                {
                    Cursor.Current = Cursors.WaitCursor;
                    My.MyProject.Forms.MainForm.ShowNewWaitDialog("Generating report...");
                    switch (Conversions.ToInteger(rbTransactionDate.EditValue))
                    {
                        case 0:
                            {
                                grdTransactions.MainView = gvInvoices;
                                presenter.FillInvoicesList(chkShowDeleted.Checked);
                                break;
                            }

                        case 1:
                            {
                                grdTransactions.MainView = gvPayments;
                                presenter.FillPaymentsList(chkShowDeleted.Checked);
                                break;
                            }

                        case 2:
                            {
                                grdTransactions.MainView = gvExtendedTransactionList;
                                presenter.FillExtendedInvoicesPaymentsList(chkShowDeleted.Checked);
                                break;
                            }
                    }
                }
                finally
                {
                    My.MyProject.Forms.MainForm.HideNewWaitDialog();
                    Cursor.Current = cr;
                }
            }
        }

        public string FromDate
        {
            get
            {
                return Strings.Format(dteFrom.DateTime, "yyyy-MM-dd");
            }

            set
            {
                dteFrom.DateTime = Conversions.ToDate(value);
            }
        }

        public string ToDate
        {
            get
            {
                return Strings.Format(dteTo.DateTime, "yyyy-MM-dd");
            }

            set
            {
                dteTo.DateTime = Conversions.ToDate(Microsoft.VisualBasic.DateAndTime.DateAdd(DateInterval.Second, 86399d, Conversions.ToDate(value)));
            }
        }

        private bool ValidateInputs()
        {
            bool valid;
            if (string.IsNullOrEmpty(ToDate))
            {
                _ = DevExpress.XtraEditors.XtraMessageBox.Show("'To' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                valid = false;
            }
            else if (string.IsNullOrEmpty(FromDate))
            {
                _ = DevExpress.XtraEditors.XtraMessageBox.Show("'From' date is not defined", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                valid = false;
            }
            else if (DateTime.Compare(Conversions.ToDate(ToDate), Conversions.ToDate(FromDate)) < 0)
            {
                _ = DevExpress.XtraEditors.XtraMessageBox.Show("'From' date must be prior to the 'To' date", "Invalid Date Selected.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                valid = false;
            }
            else
            {
                valid = true;
            }

            return valid;
        }

        private void btnLoad_Click(object sender, EventArgs e)
        {
            LoadData();
        }

        public System.Collections.Generic.ICollection<vellaLix.Data.UserVisibleClientList> ClientList
        {
            set
            {
                bool flag = true;
                var rile = ddClientNames;
                rile.DataSource = value;
                bool tmpBool1 = My.MyApplication.MPS.ClientNameLastFirst;
                if (tmpBool1)
                {
                    if (tmpBool1 == flag)
                    {
                        rile.Columns["ClientLastFirstName"].Visible = true;
                        rile.Columns["ClientFirstLastName"].Visible = false;
                        rile.DisplayMember = "ClientLastFirstName";
                    }
                }
                else
                {
                    rile.Columns["ClientLastFirstName"].Visible = false;
                    rile.Columns["ClientFirstLastName"].Visible = true;
                    rile.DisplayMember = "ClientFirstLastName";
                }
                rile.ValueMember = vellaLix.Data.Client.Fields.ClientGUID.PropertyName;
                rile.SortColumnIndex = 0;
                rile.ShowHeader = false;
                rile = null;
            }
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.PaymentTypes> PaymentMethodList
        {
            set
            {
                var rile = ddPaymentTypes;
                rile.DataSource = value;
                rile.DisplayMember = "PaymentType";
                rile.ValueMember = "PaymentTypeGUID";
                rile.Columns[0].Visible = false;
                rile.ShowHeader = false;
            }
        }

        public System.Data.DataSet TransactionList
        {
            set
            {
                grdTransactions.DataSource = value;
                if (value != null && value.Tables.Count > 0)
                    grdTransactions.DataMember = value.Tables[0].TableName;
            }

            get
            {
                return (System.Data.DataSet)grdTransactions.DataSource;
            }
        }

        private void TransactionReport_FormClosing(object sender, FormClosingEventArgs e)
        {
            if (!reset)
            {
                gvInvoices.SaveLayoutToRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoices");
                gvPayments.SaveLayoutToRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvPayments");
                gvInvoicePayments.SaveLayoutToRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoicePayments");
                gvPaymentInvoices.SaveLayoutToRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvPaymentInvoices");
                gvExtendedTransactionList.SaveLayoutToRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvExtendedTransactionList");
            }
        }

        private void TransactionSummary_Load(object sender, EventArgs e)
        {
            Icon = My.Resources.Resources.bpa;
            presenter = new vellaLix.MPPresenter.TransactionsPresenter(this);
            PractitionerList = My.MyApplication.FullUserList;
            dteFrom.DateTime = Conversions.ToDate(Microsoft.VisualBasic.DateAndTime.DateAdd(DateInterval.Day, -7d, DateTime.Today));
            dteTo.DateTime = DateTime.Today;
            grdTransactions.ForceInitialize();
            gvInvoices.RestoreLayoutFromRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoices");
            gvPayments.RestoreLayoutFromRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvPayments");
            gvInvoicePayments.RestoreLayoutFromRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvInvoicePayments");
            gvPaymentInvoices.RestoreLayoutFromRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvPaymentInvoices");
            gvExtendedTransactionList.RestoreLayoutFromRegistry(@"Software\symeLin\vellaLix\layouts\TransactionReport\gvExtendedTransactionList");
            MainForm.GridShowFindPanelAndDisableFilters(grdTransactions);
        }

        private DevExpress.Utils.ToolTipController ttc
        {
            get => _ttc;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler value2 = toolTipController1_GetActiveObjectInfo;
                DevExpress.Utils.ToolTipController ttc = _ttc;
                if (ttc != null)
                {
                    ttc.GetActiveObjectInfo -= value2;
                }
                _ttc = value;
                ttc = _ttc;
                if (ttc != null)
                {
                    ttc.GetActiveObjectInfo += value2;
                }
            }
        }

        private void toolTipController1_GetActiveObjectInfo(object sender, DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs e)
        {
            if (e.Info is null && ReferenceEquals(e.SelectedControl, grdTransactions))
            {
                GridView view = grdTransactions.FocusedView as GridView;
                var info = view.CalcHitInfo(e.ControlMousePosition);
                if (info.InRowCell && Operators.CompareString(info.Column.Name, "colPaymentID3", false) == 0)
                {
                    string cellinfo = Conversions.ToString(view.GetRowCellDisplayText(info.RowHandle, info.Column));
                    if ((lastRowHandle != info.RowHandle) | !object.Equals(lastcolumn, info.Column))
                    {
                        lastcolumn = info.Column;
                        lastRowHandle = info.RowHandle;
                        string tooltiptext = "";
                        if (Operators.CompareString(cellinfo, "Multiple*", false) == 0)
                        {
                            tooltiptext = "There are multiple Payments associated with this Invoice - Expand the row to view the details";
                            lastinfo = new DevExpress.Utils.ToolTipControlInfo(new DevExpress.XtraGrid.GridToolTipInfo(view, new DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "Text")), tooltiptext);
                        }
                        else
                        {
                            lastinfo = new DevExpress.Utils.ToolTipControlInfo(new DevExpress.XtraGrid.GridToolTipInfo(view, new DevExpress.XtraGrid.Views.Base.CellToolTipInfo(info.RowHandle, info.Column, "Text")), cellinfo.ToString());
                        }
                    }

                    e.Info = lastinfo;
                }
            }
        }
    }
}
