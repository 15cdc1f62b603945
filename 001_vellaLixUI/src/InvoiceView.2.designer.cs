using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using vellaLix.MPPresenter;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraLayout;
using DevExpress.Utils;

namespace vellaLix.UI
{
    [DesignerGenerated()]
    public partial class InvoiceView : DevExpress.XtraEditors.XtraUserControl, IInvoice
    {

        internal virtual System.Windows.Forms.BindingSource InvoicesBindingSource
        {
            get
            {
                return _InvoicesBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.ComponentModel.ListChangedEventHandler handler = new System.ComponentModel.ListChangedEventHandler(
                InvoicesBindingSource_ListChanged);
                var bindingSourceVar = _InvoicesBindingSource;
                if ((bindingSourceVar != null))
                {
                    bindingSourceVar.ListChanged -= handler;
                }

                _InvoicesBindingSource = value;
                bindingSourceVar = _InvoicesBindingSource;
                if ((bindingSourceVar != null))
                {
                    bindingSourceVar.ListChanged += handler;
                }
            }
        }

        internal virtual BindingSource UsersBindingSource
        {
            get
            {
                return _UsersBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _UsersBindingSource = value;
            }
        }

        internal virtual BindingSource InvoicesItemsBindingSource
        {
            get
            {
                return _InvoicesItemsBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.ComponentModel.ListChangedEventHandler handler = new System.ComponentModel.ListChangedEventHandler(
                InvoicesBindingSource_ListChanged);
                var bindingSourceVar = _InvoicesItemsBindingSource;
                if ((bindingSourceVar != null))
                {
                    bindingSourceVar.ListChanged -= handler;
                }

                _InvoicesItemsBindingSource = value;
                bindingSourceVar = _InvoicesItemsBindingSource;
                if ((bindingSourceVar != null))
                {
                    bindingSourceVar.ListChanged += handler;
                }
            }
        }

        internal virtual BindingSource ItemsBindingSource
        {
            get
            {
                return _ItemsBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ItemsBindingSource = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit InvoiceDiscountTotalTextEdit
        {
            get
            {
                return _InvoiceDiscountTotalTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceDiscountTotalTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit InvoiceGrandTotalTextEdit
        {
            get
            {
                return _InvoiceGrandTotalTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(
                InvoiceGrandTotalTextEdit_EditValueChanged);
                if ((_InvoiceGrandTotalTextEdit) != null)
                {
                    _InvoiceGrandTotalTextEdit.EditValueChanged -= handler;
                }

                _InvoiceGrandTotalTextEdit = value;
                if ((_InvoiceGrandTotalTextEdit) != null)
                {
                    _InvoiceGrandTotalTextEdit.EditValueChanged += handler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit InvoiceSellPriceTotalTextEdit
        {
            get
            {
                return _InvoiceSellPriceTotalTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceSellPriceTotalTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit InvoiceGSTTotalTextEdit
        {
            get
            {
                return _InvoiceGSTTotalTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceGSTTotalTextEdit = value;
            }
        }

        internal virtual LookUpEdit ClientPractitionerIDLookUpEdit
        {
            get
            {
                return _ClientPractitionerIDLookUpEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ClientPractitionerIDLookUpEdit = value;
            }
        }

        internal virtual LookUpEdit InvoiceCreatedByLookUpEdit
        {
            get
            {
                return _InvoiceCreatedByLookUpEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceCreatedByLookUpEdit = value;
            }
        }

        internal virtual MemoEdit InvoiceNotesMemoEdit
        {
            get
            {
                return _InvoiceNotesMemoEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceNotesMemoEdit = value;
            }
        }

        internal virtual DateEdit InvoiceDateDateEdit
        {
            get
            {
                return _InvoiceDateDateEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceDateDateEdit = value;
            }
        }

        internal virtual TextEdit InvoiceIDTextEdit
        {
            get
            {
                return _InvoiceIDTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _InvoiceIDTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraGrid.GridControl grdInvoiceItems
        {
            get
            {
                return _grdInvoiceItems;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grdInvoiceItems = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvInvoiceItems
        {
            get
            {
                return _gvInvoiceItems;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                CellValueChangedEventHandler handler = new CellValueChangedEventHandler(
                InvoiceItems_ValueChanged);
                FocusedRowChangedEventHandler handler1 = new FocusedRowChangedEventHandler(
                gvInvoiceItems_FocusedRowChanged);
                KeyEventHandler handler2 = new KeyEventHandler(gvInvoiceItems_KeyDown);
                if ((_gvInvoiceItems) != null)
                {
                    _gvInvoiceItems.CellValueChanged -= handler;
                    _gvInvoiceItems.FocusedRowChanged -= handler1;
                    _gvInvoiceItems.KeyDown -= handler2;
                }

                _gvInvoiceItems = value;
                if ((_gvInvoiceItems) != null)
                {
                    _gvInvoiceItems.CellValueChanged += handler;
                    _gvInvoiceItems.FocusedRowChanged += handler1;
                    _gvInvoiceItems.KeyDown += handler2;
                }
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceID
        {
            get
            {
                return _colInvoiceID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemGUID
        {
            get
            {
                return _colInvoiceItemGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemGUID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemGUID
        {
            get
            {
                return _colItemGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemGUID = value;
            }
        }

        internal virtual RepositoryItemLookUpEdit ddItems
        {
            get
            {
                return _ddItems;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddItems = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemSellPrice
        {
            get
            {
                return _colInvoiceItemSellPrice;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemSellPrice = value;
            }
        }

        internal virtual RepositoryItemTextEdit ddCurrencyTextEdit
        {
            get
            {
                return _ddCurrencyTextEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddCurrencyTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemDiscount
        {
            get
            {
                return _colItemDiscount;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemDiscount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemGSTAmount
        {
            get
            {
                return _colItemGSTAmount;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemGSTAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemNettPrice
        {
            get
            {
                return _colItemNettPrice;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemNettPrice = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemQuantity
        {
            get
            {
                return _colItemQuantity;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemQuantity = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemTotal
        {
            get
            {
                return _colItemTotal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemSellPriceTotal
        {
            get
            {
                return _colInvoiceItemSellPriceTotal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemSellPriceTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemDiscountTotal
        {
            get
            {
                return _colItemDiscountTotal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemDiscountTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemGSTAmountTotal
        {
            get
            {
                return _colItemGSTAmountTotal;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemGSTAmountTotal = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemAppointmentID
        {
            get
            {
                return _colInvoiceItemAppointmentID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemAppointmentID = value;
            }
        }

        internal virtual SimpleButton btnSave
        {
            get
            {
                return _btnSave;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btnSave_Click);
                if ((_btnSave) != null)
                {
                    _btnSave.Click -= handler;
                }

                _btnSave = value;
                if ((_btnSave) != null)
                {
                    _btnSave.Click += handler;
                }
            }
        }

        internal virtual BindingSource ClientBindingSource
        {
            get
            {
                return _ClientBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ClientBindingSource = value;
            }
        }

        internal virtual SimpleButton btnChangeStatus
        {
            get
            {
                return _btnChangeStatus;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btnChangeStatus_Click);
                if ((_btnChangeStatus) != null)
                {
                    _btnChangeStatus.Click -= handler;
                }

                _btnChangeStatus = value;
                if ((_btnChangeStatus) != null)
                {
                    _btnChangeStatus.Click += handler;
                }
            }
        }

        internal virtual LookUpEdit InvoiceLocationIDLookUpEdit
        {
            get
            {
                return _InvoiceLocationIDLookUpEdit;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(
                InvoiceLocationIDLookUpEdit_EditValueChanged);
                if ((_InvoiceLocationIDLookUpEdit) != null)
                {
                    _InvoiceLocationIDLookUpEdit.EditValueChanged -= handler;
                }

                _InvoiceLocationIDLookUpEdit = value;
                if ((_InvoiceLocationIDLookUpEdit) != null)
                {
                    _InvoiceLocationIDLookUpEdit.EditValueChanged += handler;
                }
            }
        }

        internal virtual BindingSource LocationsBindingSource
        {
            get
            {
                return _LocationsBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LocationsBindingSource = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1
        {
            get
            {
                return _LayoutControl1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(LayoutControl1_HideCustomization);
                LayoutUpgradeEventHandler handler1 = new LayoutUpgradeEventHandler(
                LayoutControl1_LayoutUpgrade);
                if ((_LayoutControl1) != null)
                {
                    _LayoutControl1.HideCustomization -= handler;
                    _LayoutControl1.LayoutUpgrade -= handler1;
                }

                _LayoutControl1 = value;
                if ((_LayoutControl1) != null)
                {
                    _LayoutControl1.HideCustomization += handler;
                    _LayoutControl1.LayoutUpgrade += handler1;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1
        {
            get
            {
                return _LayoutControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem19
        {
            get
            {
                return _LayoutControlItem19;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem19 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7
        {
            get
            {
                return _LayoutControlItem7;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemCode
        {
            get
            {
                return _colInvoiceItemCode;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemCode = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemDescription
        {
            get
            {
                return _colInvoiceItemDescription;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemDescription = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colConsultationTypeColour
        {
            get
            {
                return _colConsultationTypeColour;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colConsultationTypeColour = value;
            }
        }

        internal virtual SimpleButton btnAddNewItem
        {
            get
            {
                return _btnAddNewItem;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btnAddNewItem_Click);
                if ((_btnAddNewItem) != null)
                {
                    _btnAddNewItem.Click -= handler;
                }

                _btnAddNewItem = value;
                if ((_btnAddNewItem) != null)
                {
                    _btnAddNewItem.Click += handler;
                }
            }
        }

        internal virtual ButtonEdit btnEditTemplateSelection
        {
            get
            {
                return _btnEditTemplateSelection;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = new DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(
                btnEditTemplateSelection_ButtonClick);
                if ((_btnEditTemplateSelection) != null)
                {
                    _btnEditTemplateSelection.ButtonClick -= handler;
                }

                _btnEditTemplateSelection = value;
                if ((_btnEditTemplateSelection) != null)
                {
                    _btnEditTemplateSelection.ButtonClick += handler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem22
        {
            get
            {
                return _LayoutControlItem22;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem22 = value;
            }
        }

        internal virtual BindingSource ThirdPartyBindingSource
        {
            get
            {
                return _ThirdPartyBindingSource;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ThirdPartyBindingSource = value;
            }
        }

        internal virtual SimpleButton btnClose
        {
            get
            {
                return _btnClose;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = new EventHandler(btnClose_Click);
                if ((_btnClose) != null)
                {
                    _btnClose.Click -= handler;
                }

                _btnClose = value;
                if ((_btnClose) != null)
                {
                    _btnClose.Click += handler;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem30
        {
            get
            {
                return _LayoutControlItem30;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem30 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1
        {
            get
            {
                return _TabbedControlGroup1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabbedControlGroup1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItemAppointmentGUID
        {
            get
            {
                return _colInvoiceItemAppointmentGUID;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceItemAppointmentGUID = value;
            }
        }

        internal virtual RepositoryItemLookUpEdit ddAppointmentDate
        {
            get
            {
                return _ddAppointmentDate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddAppointmentDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemSellPriceLessDiscount
        {
            get
            {
                return _colItemSellPriceLessDiscount;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemSellPriceLessDiscount = value;
            }
        }
    }
}
