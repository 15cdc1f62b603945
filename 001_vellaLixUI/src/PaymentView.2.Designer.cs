namespace vellaLix.UI
{
    using Microsoft.VisualBasic.CompilerServices;
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Windows.Forms;
    using DevExpress.Utils;
    using DevExpress.XtraBars;
    using DevExpress.XtraEditors;
    using DevExpress.XtraEditors.DXErrorProvider;
    using DevExpress.XtraEditors.Repository;
    using DevExpress.XtraGrid;
    using DevExpress.XtraGrid.Columns;
    using DevExpress.XtraGrid.Views.Base;
    using DevExpress.XtraGrid.Views.Grid;
    using DevExpress.XtraLayout;
    using DevExpress.XtraLayout.Utils;

    public partial class PaymentView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IPaymentView
    {
        internal virtual DevExpress.XtraEditors.TextEdit ChequeNoTextEdit { get; set; }

        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview
        {
            get => _btnPrintPreview;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnPrintPreview_Click;
                if (_btnPrintPreview != null)
                {
                    _btnPrintPreview.Click -= handler;
                }

                _btnPrintPreview = value;
                if (_btnPrintPreview != null)
                {
                    _btnPrintPreview.Click += handler;
                }
            }
        }

        internal virtual SimpleButton btnClose
        {
            get => _btnClose;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnClose_Click;
                if (_btnClose != null)
                {
                    _btnClose.Click -= handler;
                }

                _btnClose = value;
                if (_btnClose != null)
                {
                    _btnClose.Click += handler;
                }
            }
        }

        internal virtual SimpleButton btnSave
        {
            get => _btnSave;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnSave_Click;
                if (_btnSave != null)
                {
                    _btnSave.Click -= handler;
                }

                _btnSave = value;
                if (_btnSave != null)
                {
                    _btnSave.Click += handler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit PaymentIDTextEdit { get; set; }

        internal virtual DevExpress.XtraEditors.TextEdit PaymentAmountTextEdit
        {
            get => _PaymentAmountTextEdit;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PaymentAmountTextEdit_EditValueChanged;
                if (_PaymentAmountTextEdit != null)
                {
                    _PaymentAmountTextEdit.EditValueChanged -= handler;
                }

                _PaymentAmountTextEdit = value;
                if (_PaymentAmountTextEdit != null)
                {
                    _PaymentAmountTextEdit.EditValueChanged += handler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.DateEdit PaymentDateDateEdit { get; set; }

        internal virtual LookUpEdit PaymentTypeGUIDLookUpEdit
        {
            get => _PaymentTypeGUIDLookUpEdit;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = PaymentTypeGUIDLookUpEdit_EditValueChanged;
                if (_PaymentTypeGUIDLookUpEdit != null)
                {
                    _PaymentTypeGUIDLookUpEdit.EditValueChanged -= handler;
                }

                _PaymentTypeGUIDLookUpEdit = value;
                if (_PaymentTypeGUIDLookUpEdit != null)
                {
                    _PaymentTypeGUIDLookUpEdit.EditValueChanged += handler;
                }
            }
        }

        internal virtual MemoEdit PaymentNotesMemoEdit { get; set; }

        internal virtual LayoutControl PaymentRecordViewLayout { get; set; }

        internal virtual TextEdit AccountCreditAmountTextEdit
        {
            get => _AccountCreditAmountTextEdit;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = AccountCreditAmountTextEdit_EditValueChanged;
                if (_AccountCreditAmountTextEdit != null)
                {
                    _AccountCreditAmountTextEdit.EditValueChanged -= handler;
                }

                _AccountCreditAmountTextEdit = value;
                if (_AccountCreditAmountTextEdit != null)
                {
                    _AccountCreditAmountTextEdit.EditValueChanged += handler;
                }
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup1 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem3 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem7 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem9 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem2 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem8 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem5 { get; set; }

        internal virtual LayoutControlGroup LayoutControlGroup2 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem6 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem1 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem10 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem11 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem13 { get; set; }

        internal virtual EmptySpaceItem EmptySpaceItem1 { get; set; }

        internal virtual LayoutControlGroup LayoutControlGroup3 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem15 { get; set; }

        internal virtual BindingSource PaymentsBindingSource
        {
            get => _PaymentsBindingSource;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                ListChangedEventHandler handler = PaymentsBindingSource_ListChanged;
                if (_PaymentsBindingSource != null)
                {
                    _PaymentsBindingSource.ListChanged -= handler;
                }

                _PaymentsBindingSource = value;
                if (_PaymentsBindingSource != null)
                {
                    _PaymentsBindingSource.ListChanged += handler;
                }
            }
        }

        internal virtual DXErrorProvider DxErrorProvider1 { get; set; }

        internal virtual SimpleButton btnAddInvoice
        {
            get => _btnAddInvoice;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = btnAddInvoice_Click;
                if (_btnAddInvoice != null)
                {
                    _btnAddInvoice.Click -= handler;
                }

                _btnAddInvoice = value;
                if (_btnAddInvoice != null)
                {
                    _btnAddInvoice.Click += handler;
                }
            }
        }

        internal virtual GridControl grdPayInvoices { get; set; }

        internal virtual GridView gvPayInvoices
        {
            get => _gvPayInvoices;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler1 = gvPayInvoices_HiddenEditor;
                KeyEventHandler handler2 = gvPayInvoices_KeyDown;
                if (_gvPayInvoices != null)
                {
                    _gvPayInvoices.HiddenEditor -= handler1;
                    _gvPayInvoices.KeyDown -= handler2;
                }

                _gvPayInvoices = value;
                if (_gvPayInvoices != null)
                {
                    _gvPayInvoices.HiddenEditor += handler1;
                    _gvPayInvoices.KeyDown += handler2;
                }
            }
        }

        internal virtual GridColumn colInvoiceGUID { get; set; }

        internal virtual GridColumn colInvoiceNo { get; set; }

        internal virtual GridColumn colInvoiceDate { get; set; }

        internal virtual GridColumn colOutstanding { get; set; }

        internal virtual GridColumn colPaid { get; set; }

        internal virtual LayoutControlItem LayoutControlItem14 { get; set; }

        internal virtual LayoutControlItem LayoutControlItem17 { get; set; }

        internal virtual GridColumn colRemove { get; set; }

        internal virtual RepositoryItemHyperLinkEdit RepositoryItemHyperLinkEditRemove { get; set; }

        internal virtual LookUpEdit PaymentAcceptedByLookUpEdit { get; set; }

        internal virtual LayoutControlItem LayoutControlItem12 { get; set; }

        internal virtual RepositoryItemButtonEdit btnRemoveInvoice
        {
            get => _btnRemoveInvoice;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = btnRemoveInvoice_ButtonClick;
                if (_btnRemoveInvoice != null)
                {
                    _btnRemoveInvoice.ButtonClick -= handler;
                }

                _btnRemoveInvoice = value;
                if (_btnRemoveInvoice != null)
                {
                    _btnRemoveInvoice.ButtonClick += handler;
                }
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup4 { get; set; }

        internal virtual GridColumn colInvoiceAmount { get; set; }

        internal virtual RepositoryItemTextEdit repositoryCurrencyEdit { get; set; }

        internal virtual LabelControl lblBalanceMessage { get; set; }

        internal virtual TextEdit TotalAmountAssignedTextEdit { get; set; }

        internal virtual LayoutControlItem LayoutControlItem16 { get; set; }

        internal virtual LayoutControlItem lblBalanceMessageLayoutControlItem { get; set; }

        internal virtual GridColumn colInvoiceGSTAmount { get; set; }

        internal virtual GridColumn colPaidGST { get; set; }

        internal virtual LookUpEdit ddLocation
        {
            get => _ddLocation;

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = ddLocation_EditValueChanged;
                if (_ddLocation != null)
                {
                    _ddLocation.EditValueChanged -= handler;
                }

                _ddLocation = value;
                if (_ddLocation != null)
                {
                    _ddLocation.EditValueChanged += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem18 { get; set; }

        internal virtual EmptySpaceItem EmptySpaceItem2 { get; set; }

        internal virtual EmptySpaceItem EmptySpaceItem3 { get; set; }
    }
}
