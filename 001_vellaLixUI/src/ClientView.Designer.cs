using Microsoft.VisualBasic;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace vellaLix.UI
{
    public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IClient, MPPresenter.IClientAccess
    {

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

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem7
        {
            get
            {
                return _EmptySpaceItem7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem7 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem9
        {
            get
            {
                return _EmptySpaceItem9;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem9 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem10
        {
            get
            {
                return _EmptySpaceItem10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem10 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem11
        {
            get
            {
                return _EmptySpaceItem11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem11 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem12
        {
            get
            {
                return _EmptySpaceItem12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem12 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem13
        {
            get
            {
                return _EmptySpaceItem13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem13 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem14
        {
            get
            {
                return _EmptySpaceItem14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem14 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem15
        {
            get
            {
                return _EmptySpaceItem15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem15 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem17
        {
            get
            {
                return _EmptySpaceItem17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem17 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem18
        {
            get
            {
                return _EmptySpaceItem18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem18 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem19
        {
            get
            {
                return _EmptySpaceItem19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem19 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem20
        {
            get
            {
                return _EmptySpaceItem20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem20 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem21
        {
            get
            {
                return _EmptySpaceItem21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem21 = value;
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

        internal virtual DevExpress.XtraLayout.LayoutControl ClientLayout
        {
            get
            {
                return _ClientLayout;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_HideCustomizationEventHandler = ClientLayout_HideCustomization;
                DevExpress.Utils.LayoutUpgradeEventHandler value_LayoutUpgradeEventHandler = ClientLayout_LayoutUpgrade;
                DevExpress.XtraLayout.PopupMenuShowingEventHandler value_PopupMenuShowingEventHandler = ClientLayout_ShowContextMenu;
                EventHandler value_ShowCustomizationEventHandler = ClientLayout_ShowCustomization;
                if (_ClientLayout != null)
                {
                    _ClientLayout.HideCustomization -= value_HideCustomizationEventHandler;
                    _ClientLayout.LayoutUpgrade -= value_LayoutUpgradeEventHandler;
                    _ClientLayout.PopupMenuShowing -= value_PopupMenuShowingEventHandler;
                    _ClientLayout.ShowCustomization -= value_ShowCustomizationEventHandler;
                }

                _ClientLayout = value;
                if (_ClientLayout != null)
                {
                    _ClientLayout.HideCustomization += value_HideCustomizationEventHandler;
                    _ClientLayout.LayoutUpgrade += value_LayoutUpgradeEventHandler;
                    _ClientLayout.PopupMenuShowing += value_PopupMenuShowingEventHandler;
                    _ClientLayout.ShowCustomization += value_ShowCustomizationEventHandler;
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

        internal virtual DevExpress.XtraEditors.LookUpEdit ClientTitleGUIDLookUpEdit
        {
            get
            {
                return _ClientTitleGUIDLookUpEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_EditValueChanged = ClientTitleGUIDLookUpEdit_EditValueChanged;
                if (_ClientTitleGUIDLookUpEdit != null)
                {
                    _ClientTitleGUIDLookUpEdit.EditValueChanged -= value_EditValueChanged;
                }

                _ClientTitleGUIDLookUpEdit = value;
                if (_ClientTitleGUIDLookUpEdit != null)
                {
                    _ClientTitleGUIDLookUpEdit.EditValueChanged += value_EditValueChanged;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit FirstNameTextEdit
        {
            get
            {
                return _FirstNameTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _FirstNameTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit LastNameTextEdit
        {
            get
            {
                return _LastNameTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LastNameTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.LookUpEdit OccupationGUIDLookUpEdit
        {
            get
            {
                return _OccupationGUIDLookUpEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler value_ProcessNewValueEventHandler = OccupationGUIDLookUpEdit_ProcessNewValue;
                System.Windows.Forms.KeyEventHandler value_KeyDownEventHandler = OccupationGUIDLookUpEdit_KeyDown;
                if (_OccupationGUIDLookUpEdit != null)
                {
                    _OccupationGUIDLookUpEdit.ProcessNewValue -= value_ProcessNewValueEventHandler;
                    _OccupationGUIDLookUpEdit.KeyDown -= value_KeyDownEventHandler;
                }

                _OccupationGUIDLookUpEdit = value;
                if (_OccupationGUIDLookUpEdit != null)
                {
                    _OccupationGUIDLookUpEdit.ProcessNewValue += value_ProcessNewValueEventHandler;
                    _OccupationGUIDLookUpEdit.KeyDown += value_KeyDownEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.LookUpEdit HealthFundIDLookUpEdit
        {
            get
            {
                return _HealthFundIDLookUpEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ProcessNewValueEventHandler value_ProcessNewValueEventHandler = HealthFundIDLookUpEdit_ProcessNewValue;
                System.Windows.Forms.KeyEventHandler value_KeyDownEventHandler = HealthFundIDLookUpEdit_KeyDown;
                if (_HealthFundIDLookUpEdit != null)
                {
                    _HealthFundIDLookUpEdit.ProcessNewValue -= value_ProcessNewValueEventHandler;
                    _HealthFundIDLookUpEdit.KeyDown -= value_KeyDownEventHandler;
                }

                _HealthFundIDLookUpEdit = value;
                if (_HealthFundIDLookUpEdit != null)
                {
                    _HealthFundIDLookUpEdit.ProcessNewValue += value_ProcessNewValueEventHandler;
                    _HealthFundIDLookUpEdit.KeyDown += value_KeyDownEventHandler;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit HealthFundMemberIDTextEdit
        {
            get
            {
                return _HealthFundMemberIDTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _HealthFundMemberIDTextEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit MedicareNoTextEdit
        {
            get
            {
                return _MedicareNoTextEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_LostFocus = MedicareNoTextEdit_LostFocus;
                if (_MedicareNoTextEdit != null)
                {
                    _MedicareNoTextEdit.Leave -= value_LostFocus;
                }

                _MedicareNoTextEdit = value;
                if (_MedicareNoTextEdit != null)
                {
                    _MedicareNoTextEdit.Leave += value_LostFocus;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.TextEdit MedicareExpiryDateEdit
        {
            get
            {
                return _MedicareExpiryDateEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _MedicareExpiryDateEdit = value;
            }
        }

        internal virtual DevExpress.XtraEditors.CheckEdit SMS_ReminderCheckEdit
        {
            get
            {
                return _SMS_ReminderCheckEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_CheckedChanged = ReminderCheckEdit_CheckedChanged;
                if (_SMS_ReminderCheckEdit != null)
                {
                    _SMS_ReminderCheckEdit.CheckedChanged -= value_CheckedChanged;
                }

                _SMS_ReminderCheckEdit = value;
                if (_SMS_ReminderCheckEdit != null)
                {
                    _SMS_ReminderCheckEdit.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.CheckEdit Email_ReminderCheckEdit
        {
            get
            {
                return _Email_ReminderCheckEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_CheckedChanged = ReminderCheckEdit_CheckedChanged;
                if (_Email_ReminderCheckEdit != null)
                {
                    _Email_ReminderCheckEdit.CheckedChanged -= value_CheckedChanged;
                }

                _Email_ReminderCheckEdit = value;
                if (_Email_ReminderCheckEdit != null)
                {
                    _Email_ReminderCheckEdit.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.CheckEdit DeceasedCheckEdit
        {
            get
            {
                return _DeceasedCheckEdit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler value_CheckedChanged = DeceasedCheckEdit_CheckedChanged;
                if (_DeceasedCheckEdit != null)
                {
                    _DeceasedCheckEdit.CheckedChanged -= value_CheckedChanged;
                }

                _DeceasedCheckEdit = value;
                if (_DeceasedCheckEdit != null)
                {
                    _DeceasedCheckEdit.CheckedChanged += value_CheckedChanged;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.TabbedControlGroup tbcClient
        {
            get
            {
                return _tbcClient;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _tbcClient = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        internal virtual BindingSource AppointmentsBindingSource
        {
            get
            {
                return _AppointmentsBindingSource;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _AppointmentsBindingSource = value;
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

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientID4
        {
            get
            {
                return _colClientID4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientID4 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAppointmentID1
        {
            get
            {
                return _colAppointmentID1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colAppointmentID1 = value;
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

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceCreatedBy
        {
            get
            {
                return _colInvoiceCreatedBy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceCreatedBy = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceDate
        {
            get
            {
                return _colInvoiceDate;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceDate = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceNotes
        {
            get
            {
                return _colInvoiceNotes;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceNotes = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBilledAmount
        {
            get
            {
                return _colBilledAmount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colBilledAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colOwingAmount
        {
            get
            {
                return _colOwingAmount;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colOwingAmount = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colGST
        {
            get
            {
                return _colGST;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colGST = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceTimestamp
        {
            get
            {
                return _colInvoiceTimestamp;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceTimestamp = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceLastUpdatedBy
        {
            get
            {
                return _colInvoiceLastUpdatedBy;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceLastUpdatedBy = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaidAmount_Total
        {
            get
            {
                return _colPaidAmount_Total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colPaidAmount_Total = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoicesUserID
        {
            get
            {
                return _colInvoicesUserID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoicesUserID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientID5
        {
            get
            {
                return _colClientID5;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colClientID5 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAppointmentID2
        {
            get
            {
                return _colAppointmentID2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colAppointmentID2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceID1
        {
            get
            {
                return _colInvoiceID1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colInvoiceID1 = value;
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

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemChargeID
        {
            get
            {
                return _colItemChargeID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemChargeID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemRebateID
        {
            get
            {
                return _colItemRebateID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemRebateID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemDiscountID
        {
            get
            {
                return _colItemDiscountID;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemDiscountID = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemCharge_Total
        {
            get
            {
                return _colItemCharge_Total;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _colItemCharge_Total = value;
            }
        }
    }
}
