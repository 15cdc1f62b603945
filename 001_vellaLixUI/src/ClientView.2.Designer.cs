using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace vellaLix.UI
{
	public partial class ClientView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IClient, vellaLix.MPPresenter.IClientAccess
	{

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colUserKeyCA { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddUserCA { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colPrimaryPractitionerCA { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.PopupContainerEdit ddPractitioner {
			get {
				return _ddPractitioner;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				DevExpress.XtraEditors.Controls.ButtonPressedEventHandler obj = ddPractitioner_Properties_ButtonClick_1;
				DevExpress.XtraEditors.PopupContainerEdit popupContainerEdit = _ddPractitioner;
				if (popupContainerEdit != null)
				{
					popupContainerEdit.Properties.ButtonClick -= obj;
					popupContainerEdit.QueryPopUp -= ddPractitioner_QueryPopup;
				}
				_ddPractitioner = value;
				popupContainerEdit = _ddPractitioner;
				if (popupContainerEdit != null)
				{
					popupContainerEdit.Properties.ButtonClick += obj;
					popupContainerEdit.QueryPopUp += ddPractitioner_QueryPopup;
				}
			}
		}

		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkPrimaryPractitionerCA { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.TextEdit txtAge { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem19 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colDate { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colConsultationType { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.GridColumn colApptStartTime { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.SimpleButton btnDVAVerify {
			get {
				return _btnDVAVerify;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = btnDVAVerify_Click;
				DevExpress.XtraEditors.SimpleButton simpleButton = _btnDVAVerify;
				if (simpleButton != null)
				{
					simpleButton.Click -= obj;
				}
				_btnDVAVerify = value;
				simpleButton = _btnDVAVerify;
				if (simpleButton != null)
				{
					simpleButton.Click += obj;
				}
			}
		}

		internal virtual DevExpress.XtraLayout.LayoutControlItem lciDVAVerify { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.SimpleButton btnGenerateSLK {
			get {
				return _btnGenerateSLK;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				EventHandler obj = btnGenerateSLK_Click;
				DevExpress.XtraEditors.SimpleButton simpleButton = _btnGenerateSLK;
				if (simpleButton != null)
				{
					simpleButton.Click -= obj;
				}
				_btnGenerateSLK = value;
				simpleButton = _btnGenerateSLK;
				if (simpleButton != null)
				{
					simpleButton.Click += obj;
				}
			}
		}

		internal virtual DevExpress.XtraLayout.LayoutControlItem lciGenerateSLK { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.Xpo.XPCollection xpcConsult { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.TextEdit NDISNumberTextEdit { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraLayout.LayoutControlItem NDISNumberLayoutControlItem { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.TextEdit txtAppointmentsAttendedThisYear { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciAppointmentsAttendedThisYear { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.TextEdit txtBalanceOwing { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.DateEdit dteNextAppointment { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraLayout.LayoutControlItem lciNextAppointment { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraLayout.LayoutControlItem BalanceOwingLayoutControlItem { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutView gvReferral2 {
			get {
				return _gvReferral2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set {
				DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventHandler obj = gvReferral2_CustomDrawCardFieldValue;
				DevExpress.XtraGrid.Views.Base.CustomDrawEventHandler customDrawEmptyForeground = gvReferral1_CustomDrawEmptyForeground;
				DevExpress.XtraGrid.Views.Grid.InitNewRowEventHandler initNewRow = gvReferral2_InitNewRow;
				DevExpress.XtraGrid.Views.Base.ValidateRowEventHandler validateRow = gvReferral2_ValidateRow;
				KeyEventHandler keyDown = gvReferral2_KeyDown;
				DevExpress.Utils.LayoutUpgradeEventHandler layoutUpgrade = gvReferral_LayoutUpgrade;
				DevExpress.XtraGrid.Views.Layout.LayoutView layoutView = _gvReferral2;
				if (layoutView != null)
				{
					layoutView.CustomDrawCardFieldValue -= obj;
					layoutView.CustomDrawEmptyForeground -= customDrawEmptyForeground;
					layoutView.InitNewRow -= initNewRow;
					layoutView.ValidateRow -= validateRow;
					layoutView.KeyDown -= keyDown;
					layoutView.LayoutUpgrade -= layoutUpgrade;
				}
				_gvReferral2 = value;
				layoutView = _gvReferral2;
				if (layoutView != null)
				{
					layoutView.CustomDrawCardFieldValue += obj;
					layoutView.CustomDrawEmptyForeground += customDrawEmptyForeground;
					layoutView.InitNewRow += initNewRow;
					layoutView.ValidateRow += validateRow;
					layoutView.KeyDown += keyDown;
					layoutView.LayoutUpgrade += layoutUpgrade;
				}
			}
		}

		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colClientGUIDx { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralGUID { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colIsCurrentReferral { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralReason { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferrer { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralDetails { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralDate { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralDurationMonths { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralDurationNoOfVisits { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colEAPReferralQtyRemaining { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colEAPReferralQtyUsed { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colEAPReferralNumber { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralATAPSNo { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Columns.LayoutViewColumn colReferralOrderNo { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colClientGUID5 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferralGUID { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colCurrentReferral { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferralReason { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferrer { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferralDetails1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferralDate1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colDurationMonths { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colDurationNoOfVisits { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colQtyRemaining { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colQtyUsed { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colReferralNumber { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colATAPSNo { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewField layoutViewField_colOrderNo { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Layout.LayoutViewCard LayoutViewCard1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.Xpo.XPCollection xpcHistory { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

		internal virtual DevExpress.XtraGrid.Columns.GridColumn colPermissions { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit grdPermissions { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
		internal virtual DevExpress.XtraGrid.Views.Grid.GridView RepositoryItemGridLookUpEdit1View { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }

		internal virtual RowStateHelper RowStateHelper1 { get; [MethodImpl(MethodImplOptions.Synchronized)] set; }
	}
}
