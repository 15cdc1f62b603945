using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class Options_Users: DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IUsers, vellaLix.MPPresenter.IOptionsBase
	{
		internal virtual DevExpress.Xpo.XPCollection xpcPermissions { get { return _xpcPermissions; } [MethodImpl(MethodImplOptions.Synchronized)] set { _xpcPermissions = value; } }
		internal virtual DevExpress.Xpo.XPCollection xpcUserPermissions { get { return _xpcUserPermissions; } [MethodImpl(MethodImplOptions.Synchronized)] set { _xpcUserPermissions = value; } }
		internal virtual DevExpress.XtraEditors.TextEdit VelviTiaIDTextEdit { get { return _VelviTiaIDTextEdit; } [MethodImpl(MethodImplOptions.Synchronized)] set { _VelviTiaIDTextEdit = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem15 { get { return _LayoutControlItem15; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem15 = value; } }
		internal virtual DevExpress.XtraEditors.TextEdit txtiCalFile { get { return _txtiCalFile; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtiCalFile = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem18 { get { return _LayoutControlItem18; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem18 = value; } }
		internal virtual DevExpress.XtraEditors.TextEdit ReferralNetPasswordTextEdit { get { return _ReferralNetPasswordTextEdit; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ReferralNetPasswordTextEdit = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem17 { get { return _LayoutControlItem17; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem17 = value; } }
		internal virtual DevExpress.XtraEditors.TextEdit UserArgusPasswordTextEdit { get { return _UserArgusPasswordTextEdit; } [MethodImpl(MethodImplOptions.Synchronized)] set { _UserArgusPasswordTextEdit = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem19 { get { return _LayoutControlItem19; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem19 = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem21 { get { return _LayoutControlItem21; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem21 = value; } }

        internal virtual DevExpress.XtraEditors.CheckEdit ceReceiveAppointmentChanges { get { return _ceReceiveAppointmentChanges; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_check = ceReceiveAppointmentChanges_CheckedChanged; if (_ceReceiveAppointmentChanges != null) { _ceReceiveAppointmentChanges.CheckedChanged -= value_check; } _ceReceiveAppointmentChanges = value; if (_ceReceiveAppointmentChanges != null) { _ceReceiveAppointmentChanges.CheckedChanged += value_check; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem23 { get { return _LayoutControlItem23; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem23 = value; } }
        internal virtual DevExpress.XtraEditors.CheckEdit ceSendDailyTaskList { get { return _ceSendDailyTaskList; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_check = ceReceiveAppointmentChanges_CheckedChanged; if (_ceSendDailyTaskList != null) { _ceSendDailyTaskList.CheckedChanged -= value_check; } _ceSendDailyTaskList = value; if (_ceSendDailyTaskList != null) { _ceSendDailyTaskList.CheckedChanged += value_check; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem26 { get { return _LayoutControlItem26; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem26 = value; } }
		internal virtual DevExpress.XtraEditors.TextEdit HealthIdentifierTextEdit { get { return _HealthIdentifierTextEdit; } [MethodImpl(MethodImplOptions.Synchronized)] set { _HealthIdentifierTextEdit = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem53 { get { return _LayoutControlItem53; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem53 = value; } }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lgrpGoogleCal { get { return _lgrpGoogleCal; } [MethodImpl(MethodImplOptions.Synchronized)] set { _lgrpGoogleCal = value; } }
		internal virtual DevExpress.XtraEditors.LabelControl LabelControl1 { get { return _LabelControl1; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LabelControl1 = value; } }
        internal virtual DevExpress.XtraEditors.CheckEdit chkEnableGCalSync { get { return _chkEnableGCalSync; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_check = chkEnableGCalSync_CheckedChanged; if (_chkEnableGCalSync != null) { _chkEnableGCalSync.CheckedChanged -= value_check; } _chkEnableGCalSync = value; if (_chkEnableGCalSync != null) { _chkEnableGCalSync.CheckedChanged += value_check; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem29 { get { return _LayoutControlItem29; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem29 = value; } }
        internal virtual TextBox txtU { get { return _txtU; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtU = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem30 { get { return _LayoutControlItem30; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem30 = value; } }
        internal virtual DevExpress.XtraEditors.SimpleButton btnGetAccessCode { get { return _btnGetAccessCode; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_click = btnGetAccessCode_Click; if (_btnGetAccessCode != null) { _btnGetAccessCode.Click -= value_click; } _btnGetAccessCode = value; if (_btnGetAccessCode != null) { _btnGetAccessCode.Click += value_click; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem31 { get { return _LayoutControlItem31; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem31 = value; } }
        internal virtual MaskedTextBox txtP { get { return _txtP; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtP = value; } }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup grpGoogleCalSync { get { return _grpGoogleCalSync; } [MethodImpl(MethodImplOptions.Synchronized)] set { _grpGoogleCalSync = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem32 { get { return _LayoutControlItem32; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem32 = value; } }
        internal virtual DevExpress.XtraEditors.HyperLinkEdit lnkGoogle { get { return _lnkGoogle; } [MethodImpl(MethodImplOptions.Synchronized)] set { DevExpress.XtraEditors.Controls.OpenLinkEventHandler value_openLink = lnkGoogle_OpenLink; if (_lnkGoogle != null) { _lnkGoogle.OpenLink -= value_openLink; } _lnkGoogle = value; if (_lnkGoogle != null) { _lnkGoogle.OpenLink += value_openLink; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem33 { get { return _LayoutControlItem33; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem33 = value; } }
        internal virtual DevExpress.XtraEditors.SimpleButton btnTestConnection { get { return _btnTestConnection; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_click = btnTestConnection_Click; if (_btnTestConnection != null) { _btnTestConnection.Click -= value_click; } _btnTestConnection = value; if (_btnTestConnection != null) { _btnTestConnection.Click += value_click; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem38 { get { return _LayoutControlItem38; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem38 = value; } }
        internal virtual DevExpress.XtraEditors.SimpleButton btnCheckCalendarID { get { return _btnCheckCalendarID; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_click = btnCheckCalendarID_Click; if (_btnCheckCalendarID != null) { _btnCheckCalendarID.Click -= value_click; } _btnCheckCalendarID = value; if (_btnCheckCalendarID != null) { _btnCheckCalendarID.Click += value_click; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem39 { get { return _LayoutControlItem39; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem39 = value; } }
		internal virtual DevExpress.XtraEditors.SpinEdit txtDaysBack { get { return _txtDaysBack; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtDaysBack = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem41 { get { return _LayoutControlItem41; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem41 = value; } }
		internal virtual DevExpress.XtraEditors.SpinEdit txtDaysFwd { get { return _txtDaysFwd; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtDaysFwd = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem44 { get { return _LayoutControlItem44; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem44 = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkIncPhone { get { return _chkIncPhone; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkIncPhone = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4 { get { return _LayoutControlGroup4; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlGroup4 = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem45 { get { return _LayoutControlItem45; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem45 = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkIncApptNotes { get { return _chkIncApptNotes; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkIncApptNotes = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem46 { get { return _LayoutControlItem46; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem46 = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkIncEmail { get { return _chkIncEmail; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkIncEmail = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem47 { get { return _LayoutControlItem47; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem47 = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkIncConsultType { get { return _chkIncConsultType; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkIncConsultType = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem48 { get { return _LayoutControlItem48; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem48 = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkIncReferralQty { get { return _chkIncReferralQty; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkIncReferralQty = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem49 { get { return _LayoutControlItem49; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem49 = value; } }
        internal virtual TextBox txtCalURL { get { return _txtCalURL; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtCalURL = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem50 { get { return _LayoutControlItem50; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem50 = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem51 { get { return _LayoutControlItem51; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem51 = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem52 { get { return _LayoutControlItem52; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem52 = value; } }
		internal virtual DevExpress.XtraEditors.SpinEdit txtOnlineAppointmentDefaultDuration { get { return _txtOnlineAppointmentDefaultDuration; } [MethodImpl(MethodImplOptions.Synchronized)] set { _txtOnlineAppointmentDefaultDuration = value; } }
		internal virtual DevExpress.XtraEditors.CheckEdit chkOnlineApptBook { get { return _chkOnlineApptBook; } [MethodImpl(MethodImplOptions.Synchronized)] set { _chkOnlineApptBook = value; } }
		internal virtual DevExpress.XtraLayout.LayoutControlGroup lgrpPermissions { get { return _lgrpPermissions; } [MethodImpl(MethodImplOptions.Synchronized)] set { _lgrpPermissions = value; } }
        internal virtual DevExpress.XtraEditors.LookUpEdit RoleIDLookupEdit { get { return _RoleIDLookupEdit; } [MethodImpl(MethodImplOptions.Synchronized)] set { DevExpress.XtraEditors.Controls.ChangingEventHandler value_EditValueChanging = RoleIDLookupEdit_EditValueChanging; if (_RoleIDLookupEdit != null) { _RoleIDLookupEdit.EditValueChanging -= value_EditValueChanging; } _RoleIDLookupEdit = value; if (_RoleIDLookupEdit != null) { _RoleIDLookupEdit.EditValueChanging += value_EditValueChanging; } } }
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciRole { get { return _lciRole; } [MethodImpl(MethodImplOptions.Synchronized)] set { _lciRole = value; } }
        internal virtual DevExpress.XtraEditors.SimpleButton btnManagePermissions { get { return _btnManagePermissions; } [MethodImpl(MethodImplOptions.Synchronized)] set { System.EventHandler value_click = btnManagePermissions_Click; if (_btnManagePermissions != null) { _btnManagePermissions.Click -= value_click; } _btnManagePermissions = value; if (_btnManagePermissions != null) { _btnManagePermissions.Click += value_click; } } }
		internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 { get { return _LayoutControlItem10; } [MethodImpl(MethodImplOptions.Synchronized)] set { _LayoutControlItem10 = value; } }
		internal virtual DevExpress.Utils.ImageCollection ImageCollection1 { get { return _ImageCollection1; } [MethodImpl(MethodImplOptions.Synchronized)] set { _ImageCollection1 = value; } }
	}
}
