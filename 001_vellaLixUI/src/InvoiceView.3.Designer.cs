namespace vellaLix.UI
{
    using System;
    using System.Runtime.CompilerServices;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;


    public partial class InvoiceView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IInvoice
    {
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRemove
        {
            get
            {
                return _colRemove;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colRemove = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnRemove
        {
            get
            {
                return _btnRemove;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler value_btnRemove_ButtonClick = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(btnRemove_ButtonClick);
                DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit wval__btnRemove = _btnRemove;
                if (wval__btnRemove != null)
                {
                    wval__btnRemove.ButtonClick -= value_btnRemove_ButtonClick;
                }

                _btnRemove = value;
                wval__btnRemove = _btnRemove;
                if (wval__btnRemove != null)
                {
                    wval__btnRemove.ButtonClick += value_btnRemove_ButtonClick;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup grpLayoutClientInvoice
        {
            get
            {
                return _grpLayoutClientInvoice;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpLayoutClientInvoice = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem16
        {
            get
            {
                return _LayoutControlItem16;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem16 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12
        {
            get
            {
                return _LayoutControlItem12;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem12 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem13
        {
            get
            {
                return _LayoutControlItem13;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem13 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem14
        {
            get
            {
                return _LayoutControlItem14;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem14 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15
        {
            get
            {
                return _LayoutControlItem15;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem15 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17
        {
            get
            {
                return _LayoutControlItem17;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem17 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem18
        {
            get
            {
                return _LayoutControlItem18;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem18 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem btnAddNewItemLayoutControlItem
        {
            get
            {
                return _btnAddNewItemLayoutControlItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnAddNewItemLayoutControlItem = value;
            }
        }

        internal virtual DevExpress.XtraEditors.HyperLinkEdit LinkToInvoiceOrClientHyperlinkEdit
        {
            get
            {
                return _LinkToInvoiceOrClientHyperlinkEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_LinkToInvoiceOrClientHyperlinkEdit_OpenLink = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(LinkToInvoiceOrClientHyperlinkEdit_OpenLink);
                DevExpress.XtraEditors.HyperLinkEdit wval__LinkToInvoiceOrClientHyperlinkEdit = _LinkToInvoiceOrClientHyperlinkEdit;
                if (wval__LinkToInvoiceOrClientHyperlinkEdit != null)
                {
                    wval__LinkToInvoiceOrClientHyperlinkEdit.OpenLink -= value_LinkToInvoiceOrClientHyperlinkEdit_OpenLink;
                }

                _LinkToInvoiceOrClientHyperlinkEdit = value;
                wval__LinkToInvoiceOrClientHyperlinkEdit = _LinkToInvoiceOrClientHyperlinkEdit;
                if (wval__LinkToInvoiceOrClientHyperlinkEdit != null)
                {
                    wval__LinkToInvoiceOrClientHyperlinkEdit.OpenLink += value_LinkToInvoiceOrClientHyperlinkEdit_OpenLink;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.MemoEdit InvoicePrivateNotesMemoEdit
        {
            get
            {
                return _InvoicePrivateNotesMemoEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoicePrivateNotesMemoEdit = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11
        {
            get
            {
                return _LayoutControlItem11;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem11 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10
        {
            get
            {
                return _LayoutControlItem10;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem10 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9
        {
            get
            {
                return _LayoutControlItem9;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LinkToInvoiceOrClientHyperlinkEditLayoutControlItem
        {
            get
            {
                return _LinkToInvoiceOrClientHyperlinkEditLayoutControlItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LinkToInvoiceOrClientHyperlinkEditLayoutControlItem = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem20
        {
            get
            {
                return _LayoutControlItem20;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem20 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnNewPayment
        {
            get
            {
                return _btnNewPayment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_btnNewPayment_Click = new EventHandler(btnNewPayment_Click);
                DevExpress.XtraEditors.SimpleButton wval__btnNewPayment = _btnNewPayment;
                if (wval__btnNewPayment != null)
                {
                    wval__btnNewPayment.Click -= value_btnNewPayment_Click;
                }

                _btnNewPayment = value;
                wval__btnNewPayment = _btnNewPayment;
                if (wval__btnNewPayment != null)
                {
                    wval__btnNewPayment.Click += value_btnNewPayment_Click;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdPaymentDetails
        {
            get
            {
                return _grdPaymentDetails;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grdPaymentDetails = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPaymentDetails
        {
            get
            {
                return _gvPaymentDetails;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _gvPaymentDetails = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGLGUID
        {
            get
            {
                return _colGLGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colGLGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGLID
        {
            get
            {
                return _colGLID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colGLID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentType
        {
            get
            {
                return _colPaymentType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentType = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPaymentType
        {
            get
            {
                return _ddPaymentType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddPaymentType = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentAmount
        {
            get
            {
                return _colPaymentAmount;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPrintReceipt
        {
            get
            {
                return _colPrintReceipt;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPrintReceipt = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnPrintPayment
        {
            get
            {
                return _btnPrintPayment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnPrintPayment = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit txtTotalPaid
        {
            get
            {
                return _txtTotalPaid;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_InvoiceGrandTotalTextEdit_EditValueChanged = new EventHandler(InvoiceGrandTotalTextEdit_EditValueChanged);
                DevExpress.XtraEditors.TextEdit wval_InvoiceGrandTotalTextEdit = _txtTotalPaid;
                if (wval_InvoiceGrandTotalTextEdit != null)
                {
                    wval_InvoiceGrandTotalTextEdit.EditValueChanged -= value_InvoiceGrandTotalTextEdit_EditValueChanged;
                }

                _txtTotalPaid = value;
                wval_InvoiceGrandTotalTextEdit = _txtTotalPaid;
                if (wval_InvoiceGrandTotalTextEdit != null)
                {
                    wval_InvoiceGrandTotalTextEdit.EditValueChanged += value_InvoiceGrandTotalTextEdit_EditValueChanged;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit txtBalanceOutstanding
        {
            get
            {
                return _txtBalanceOutstanding;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_InvoiceGrandTotalTextEdit_EditValueChanged = new EventHandler(InvoiceGrandTotalTextEdit_EditValueChanged);
                DevExpress.XtraEditors.TextEdit wval_InvoiceGrandTotalTextEdit = _txtBalanceOutstanding;
                if (wval_InvoiceGrandTotalTextEdit != null)
                {
                    wval_InvoiceGrandTotalTextEdit.EditValueChanged -= value_InvoiceGrandTotalTextEdit_EditValueChanged;
                }

                _txtBalanceOutstanding = value;
                wval_InvoiceGrandTotalTextEdit = _txtBalanceOutstanding;
                if (wval_InvoiceGrandTotalTextEdit != null)
                {
                    wval_InvoiceGrandTotalTextEdit.EditValueChanged += value_InvoiceGrandTotalTextEdit_EditValueChanged;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem PaymentDetailsLayoutItem
        {
            get
            {
                return _PaymentDetailsLayoutItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PaymentDetailsLayoutItem = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem PaidLayoutItem
        {
            get
            {
                return _PaidLayoutItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _PaidLayoutItem = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8
        {
            get
            {
                return _LayoutControlItem8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem8 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6
        {
            get
            {
                return _LayoutControlItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit ddPaymentNoLink
        {
            get
            {
                return _ddPaymentNoLink;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_ddPaymentNoLink_OpenLink = new DevExpress.XtraEditors.Controls.OpenLinkEventHandler(ddPaymentNoLink_OpenLink);
                DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit wval__ddPaymentNoLink = _ddPaymentNoLink;
                if (wval__ddPaymentNoLink != null)
                {
                    wval__ddPaymentNoLink.OpenLink -= value_ddPaymentNoLink_OpenLink;
                }

                _ddPaymentNoLink = value;
                wval__ddPaymentNoLink = _ddPaymentNoLink;
                if (wval__ddPaymentNoLink != null)
                {
                    wval__ddPaymentNoLink.OpenLink += value_ddPaymentNoLink_OpenLink;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTransactionType
        {
            get
            {
                return _colTransactionType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTransactionType = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colTransactionDate
        {
            get
            {
                return _colTransactionDate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colTransactionDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRemovePayment
        {
            get
            {
                return _colRemovePayment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colRemovePayment = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnRemovePayment
        {
            get
            {
                return _btnRemovePayment;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnRemovePayment = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemOrder
        {
            get
            {
                return _colItemOrder;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemOrder = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnItmDown
        {
            get
            {
                return _btnItmDown;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_btnItmDown_Click = new EventHandler(btnItmDown_Click);
                DevExpress.XtraEditors.SimpleButton wval__btnItmDown = _btnItmDown;
                if (wval__btnItmDown != null)
                {
                    wval__btnItmDown.Click -= value_btnItmDown_Click;
                }

                _btnItmDown = value;
                wval__btnItmDown = _btnItmDown;
                if (wval__btnItmDown != null)
                {
                    wval__btnItmDown.Click += value_btnItmDown_Click;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnItmUp
        {
            get
            {
                return _btnItmUp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_btnItmUp_Click = new EventHandler(btnItmUp_Click);
                DevExpress.XtraEditors.SimpleButton wval__btnItmUp = _btnItmUp;
                if (wval__btnItmUp != null)
                {
                    wval__btnItmUp.Click -= value_btnItmUp_Click;
                }

                _btnItmUp = value;
                wval__btnItmUp = _btnItmUp;
                if (wval__btnItmUp != null)
                {
                    wval__btnItmUp.Click += value_btnItmUp_Click;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem5
        {
            get
            {
                return _EmptySpaceItem5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem5 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem24
        {
            get
            {
                return _LayoutControlItem24;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem24 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem21
        {
            get
            {
                return _LayoutControlItem21;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem21 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem6
        {
            get
            {
                return _EmptySpaceItem6;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem6 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.SplitterItem SplitterItem1
        {
            get
            {
                return _SplitterItem1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SplitterItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.SplitterItem SplitterItem2
        {
            get
            {
                return _SplitterItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SplitterItem2 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.LookUpEdit ddStatus
        {
            get
            {
                return _ddStatus;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_rgrpStatus_EditValueChanged = new EventHandler(rgrpStatus_EditValueChanged);
                System.Windows.Forms.KeyEventHandler value_ddStatus_KeyDown = new System.Windows.Forms.KeyEventHandler(ddStatus_KeyDown);
                DevExpress.XtraEditors.LookUpEdit wval__ddStatus = _ddStatus;
                if (wval__ddStatus != null)
                {
                    wval__ddStatus.EditValueChanged -= value_rgrpStatus_EditValueChanged;
                    wval__ddStatus.KeyDown -= value_ddStatus_KeyDown;
                }

                _ddStatus = value;
                wval__ddStatus = _ddStatus;
                if (wval__ddStatus != null)
                {
                    wval__ddStatus.EditValueChanged += value_rgrpStatus_EditValueChanged;
                    wval__ddStatus.KeyDown += value_ddStatus_KeyDown;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnEmail
        {
            get
            {
                return _btnEmail;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_btnEmail_Click = new EventHandler(btnEmail_Click);
                DevExpress.XtraEditors.SimpleButton wval__btnEmail = _btnEmail;
                if (wval__btnEmail != null)
                {
                    wval__btnEmail.Click -= value_btnEmail_Click;
                }

                _btnEmail = value;
                wval__btnEmail = _btnEmail;
                if (wval__btnEmail != null)
                {
                    wval__btnEmail.Click += value_btnEmail_Click;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem23
        {
            get
            {
                return _LayoutControlItem23;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem23 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit ddGLGUID
        {
            get
            {
                return _ddGLGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddGLGUID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem8
        {
            get
            {
                return _EmptySpaceItem8;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem8 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentGUID
        {
            get
            {
                return _colPaymentGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaymentGUID = value;
            }
        }

        internal virtual DevExpress.XtraEditors.MemoEdit txtHistory
        {
            get
            {
                return _txtHistory;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtHistory = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciGLHistory
        {
            get
            {
                return _lciGLHistory;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lciGLHistory = value;
            }
        }

    }
}
