using System.ComponentModel;
using System.Windows.Forms;

namespace vellaLix.UI
{
	public partial class Options_Users : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IUsers, MPPresenter.IOptionsBase
	{
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			ComponentResourceManager resources = new ComponentResourceManager(typeof(Options_Users));
			DevExpress.XtraGrid.GridFormatRule GridFormatRule1 = new DevExpress.XtraGrid.GridFormatRule();
			DevExpress.XtraEditors.FormatConditionRuleValue FormatConditionRuleValue1 = new DevExpress.XtraEditors.FormatConditionRuleValue();
			DevExpress.Utils.SuperToolTip SuperToolTip2 = new DevExpress.Utils.SuperToolTip();
			DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem2 = new DevExpress.Utils.ToolTipTitleItem();
			DevExpress.Utils.ToolTipItem ToolTipItem2 = new DevExpress.Utils.ToolTipItem();
			this.colActive = new DevExpress.XtraGrid.Columns.GridColumn();
			this.ProviderActiveCheckEdit = new DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
			this.UserTitleGUIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
			this.UsersBindingSource = new System.Windows.Forms.BindingSource();
			this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
			this.btnResetPermissionsForUser = new DevExpress.XtraEditors.SimpleButton();
			this.txtiCalFile = new DevExpress.XtraEditors.TextEdit();
			this.UserArgusPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ReferralNetPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.txtOnlineAppointmentDefaultDuration = new DevExpress.XtraEditors.SpinEdit();
			this.chkOnlineApptBook = new DevExpress.XtraEditors.CheckEdit();
			this.ddTemplatesSMSConfirmation = new DevExpress.XtraEditors.LookUpEdit();
			this.LabelControl2 = new DevExpress.XtraEditors.LabelControl();
			this.txtUserTyroMerchantID = new DevExpress.XtraEditors.TextEdit();
			this.chkTyroMerchantID = new DevExpress.XtraEditors.CheckEdit();
			this.btnCheckCertificate = new DevExpress.XtraEditors.SimpleButton();
			this.lblUserCertificateInstalled = new DevExpress.XtraEditors.LabelControl();
			this.chkUseBusinessMedicareCertificate = new DevExpress.XtraEditors.CheckEdit();
			this.btnInstallUserMedicareCert = new DevExpress.XtraEditors.SimpleButton();
			this.grdMultipleProviderIDs = new DevExpress.XtraGrid.GridControl();
			this.gvPractitionerProviders = new DevExpress.XtraGrid.Views.Grid.GridView();
			this.colProviderDetailsGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colLocationID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.LocationLookupEdit = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.colHealthFundGUID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.HealthFundLookupEdit = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.colProviderNumber = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colUserID = new DevExpress.XtraGrid.Columns.GridColumn();
			this.colAuthGroup = new DevExpress.XtraGrid.Columns.GridColumn();
			this.AuthGroupLookUpEdit = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.PractitionerLookupEdit = new DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
			this.LabelControl8 = new DevExpress.XtraEditors.LabelControl();
			this.btnManagePermissions = new DevExpress.XtraEditors.SimpleButton();
			this.RoleIDLookupEdit = new DevExpress.XtraEditors.LookUpEdit();
			this.xpcRoles = new DevExpress.Xpo.XPCollection();
			this.txtCalURL = new TextBox();
			this.chkIncReferralQty = new DevExpress.XtraEditors.CheckEdit();
			this.HealthIdentifierTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.chkIncConsultType = new DevExpress.XtraEditors.CheckEdit();
			this.chkIncEmail = new DevExpress.XtraEditors.CheckEdit();
			this.chkIncApptNotes = new DevExpress.XtraEditors.CheckEdit();
			this.chkIncPhone = new DevExpress.XtraEditors.CheckEdit();
			this.txtDaysFwd = new DevExpress.XtraEditors.SpinEdit();
			this.txtDaysBack = new DevExpress.XtraEditors.SpinEdit();
			this.btnCheckCalendarID = new DevExpress.XtraEditors.SimpleButton();
			this.ImageCollection1 = new DevExpress.Utils.ImageCollection();
			this.btnTestConnection = new DevExpress.XtraEditors.SimpleButton();
			this.lnkGoogle = new DevExpress.XtraEditors.HyperLinkEdit();
			this.txtP = new MaskedTextBox();
			this.btnGetAccessCode = new DevExpress.XtraEditors.SimpleButton();
			this.txtU = new TextBox();
			this.chkEnableGCalSync = new DevExpress.XtraEditors.CheckEdit();
			this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
			this.ceSendDailyTaskList = new DevExpress.XtraEditors.CheckEdit();
			this.ceReceiveAppointmentChanges = new DevExpress.XtraEditors.CheckEdit();
			this.VelviTiaIDTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ddTemplatesEmail = new DevExpress.XtraEditors.LookUpEdit();
			this.ddTemplatesSMS = new DevExpress.XtraEditors.LookUpEdit();
			this.MustChangePasswordAtLoginCheckEdit = new DevExpress.XtraEditors.CheckEdit();
			this.txtUserBankBranch = new DevExpress.XtraEditors.TextEdit();
			this.UserEmailAddressTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.txtUserAccountName = new DevExpress.XtraEditors.TextEdit();
			this.chkUseBusinessBankingInfo = new DevExpress.XtraEditors.CheckEdit();
			this.txtUserAccountNumber = new DevExpress.XtraEditors.TextEdit();
			this.UsersDataNavigator = new DevExpress.XtraEditors.DataNavigator();
			this.PasswordEncryptedTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ConfirmPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.txtUserBSB = new DevExpress.XtraEditors.TextEdit();
			this.UserPasswordTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.txtUserABN = new DevExpress.XtraEditors.TextEdit();
			this.chkUseBusinessABN = new DevExpress.XtraEditors.CheckEdit();
			this.chkEnabled = new DevExpress.XtraEditors.CheckEdit();
			this.UserLastNameTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.UserFirstNameTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.txtWindowsUsername = new DevExpress.XtraEditors.TextEdit();
			this.ArgusEmailAddressTextBox = new DevExpress.XtraEditors.TextEdit();
			this.DateOfBirthDateEdit = new DevExpress.XtraEditors.DateEdit();
			this.PractitionerQualifications2TextEdit = new DevExpress.XtraEditors.TextEdit();
			this.ReferralNetIDTextBox = new DevExpress.XtraEditors.TextEdit();
			this.UserIDTextEdit = new DevExpress.XtraEditors.TextEdit();
			this.PractitionerQualifications1TextEdit = new DevExpress.XtraEditors.TextEdit();
			this.btnClearCredentials = new DevExpress.XtraEditors.SimpleButton();
			this.btnFutureAppointments = new DevExpress.XtraEditors.SimpleButton();
			this.LayoutControlItem34 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem19 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem52 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem51 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.TabbedControlGroup1 = new DevExpress.XtraLayout.TabbedControlGroup();
			this.lgrpPermissions = new DevExpress.XtraLayout.LayoutControlGroup();
			this.lciRole = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem35 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem28 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem7 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem61 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem62 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lgrpUserDetails = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem22 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem25 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem24 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem27 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem42 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem23 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem26 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem53 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem43 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lciSMSConfirmationTemplate = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.lgrpBanking = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem37 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem36 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem40 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lgrpUserBankingDetails = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem58 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lciUserTyroMerchantID = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem59 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.lgrpGoogleCal = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem29 = new DevExpress.XtraLayout.LayoutControlItem();
			this.grpGoogleCalSync = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem30 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem31 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem32 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem33 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem38 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem39 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem41 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem44 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem45 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem46 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem47 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem48 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem49 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem50 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem60 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lgrpProviderIDs = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem20 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem55 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lgrpUserMedicareCertificate = new DevExpress.XtraLayout.LayoutControlGroup();
			this.LayoutControlItem54 = new DevExpress.XtraLayout.LayoutControlItem();
			this.LayoutControlItem56 = new DevExpress.XtraLayout.LayoutControlItem();
			this.lblCertificateExplain = new DevExpress.XtraLayout.SimpleLabelItem();
			this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.LayoutControlItem57 = new DevExpress.XtraLayout.LayoutControlItem();
			this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
			this.lblCurrentlyEditing = new DevExpress.XtraLayout.SimpleLabelItem();
			this.lciDataNavigator = new DevExpress.XtraLayout.LayoutControlItem();
			this.xpcUserPermissions = new DevExpress.Xpo.XPCollection();
			this.xpcPermissions = new DevExpress.Xpo.XPCollection();
			this.DxErrorProvider1 = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider();
			((System.ComponentModel.ISupportInitialize)this.ProviderActiveCheckEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserTitleGUIDLookUpEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UsersBindingSource).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
			this.LayoutControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)this.txtiCalFile.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserArgusPasswordTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtOnlineAppointmentDefaultDuration.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkOnlineApptBook.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesSMSConfirmation.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserTyroMerchantID.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkTyroMerchantID.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessMedicareCertificate.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grdMultipleProviderIDs).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.gvPractitionerProviders).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LocationLookupEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.HealthFundLookupEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.AuthGroupLookUpEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerLookupEdit).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.RoleIDLookupEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.xpcRoles).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncReferralQty.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.HealthIdentifierTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncConsultType.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncEmail.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncApptNotes.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncPhone.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtDaysFwd.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtDaysBack.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ImageCollection1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lnkGoogle.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkEnableGCalSync.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ceSendDailyTaskList.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ceReceiveAppointmentChanges.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaIDTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesEmail.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesSMS.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.MustChangePasswordAtLoginCheckEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserBankBranch.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserEmailAddressTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserAccountName.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessBankingInfo.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserAccountNumber.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PasswordEncryptedTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ConfirmPasswordTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtUserBSB.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.UserPasswordTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserABN.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessABN.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.chkEnabled.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserLastNameTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserFirstNameTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.txtWindowsUsername.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressTextBox.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.DateOfBirthDateEdit.Properties.CalendarTimeProperties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.DateOfBirthDateEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerQualifications2TextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetIDTextBox.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.UserIDTextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerQualifications1TextEdit.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem34).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem52).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem51).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpPermissions).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciRole).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem35).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem28).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem61).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem62).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserDetails).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem24).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem27).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem42).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem23).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem26).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem53).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem43).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciSMSConfirmationTemplate).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpBanking).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem37).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem36).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem40).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserBankingDetails).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem58).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciUserTyroMerchantID).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem59).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpGoogleCal).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem29).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.grpGoogleCalSync).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem30).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem31).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem32).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem33).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem38).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem39).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem41).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem44).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem45).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem46).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem47).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem48).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem49).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem50).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem60).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpProviderIDs).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem55).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserMedicareCertificate).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem54).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem56).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lblCertificateExplain).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem57).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lblCurrentlyEditing).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.lciDataNavigator).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.xpcUserPermissions).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.xpcPermissions).BeginInit();
			((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).BeginInit();
			this.SuspendLayout();
			// 
			// colActive
			// 
			this.colActive.Caption = "Active";
			this.colActive.ColumnEdit = this.ProviderActiveCheckEdit;
			this.colActive.FieldName = "Active";
			this.colActive.Name = "colActive";
			this.colActive.Visible = true;
			this.colActive.VisibleIndex = 4;
			// 
			// ProviderActiveCheckEdit
			// 
			this.ProviderActiveCheckEdit.AutoHeight = false;
			this.ProviderActiveCheckEdit.Name = "ProviderActiveCheckEdit";
			// 
			// UserTitleGUIDLookUpEdit
			// 
			this.UserTitleGUIDLookUpEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserTitleGUID", true));
			this.UserTitleGUIDLookUpEdit.Location = new System.Drawing.Point(446, 58);
			this.UserTitleGUIDLookUpEdit.Name = "UserTitleGUIDLookUpEdit";
			this.UserTitleGUIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.UserTitleGUIDLookUpEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
			this.UserTitleGUIDLookUpEdit.Properties.NullText = "";
			this.UserTitleGUIDLookUpEdit.Properties.ShowHeader = false;
			this.UserTitleGUIDLookUpEdit.Size = new System.Drawing.Size(91, 20);
			this.UserTitleGUIDLookUpEdit.StyleController = this.LayoutControl1;
			this.UserTitleGUIDLookUpEdit.TabIndex = 1;
			// 
			// UsersBindingSource
			// 
			this.UsersBindingSource.DataSource = typeof(vellaLix.Data.Users);
			// 
			// LayoutControl1
			// 
			this.LayoutControl1.AllowCustomization = false;
			this.LayoutControl1.Controls.Add(this.btnResetPermissionsForUser);
			this.LayoutControl1.Controls.Add(this.txtiCalFile);
			this.LayoutControl1.Controls.Add(this.UserArgusPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.ReferralNetPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.txtOnlineAppointmentDefaultDuration);
			this.LayoutControl1.Controls.Add(this.chkOnlineApptBook);
			this.LayoutControl1.Controls.Add(this.ddTemplatesSMSConfirmation);
			this.LayoutControl1.Controls.Add(this.LabelControl2);
			this.LayoutControl1.Controls.Add(this.txtUserTyroMerchantID);
			this.LayoutControl1.Controls.Add(this.chkTyroMerchantID);
			this.LayoutControl1.Controls.Add(this.btnCheckCertificate);
			this.LayoutControl1.Controls.Add(this.lblUserCertificateInstalled);
			this.LayoutControl1.Controls.Add(this.chkUseBusinessMedicareCertificate);
			this.LayoutControl1.Controls.Add(this.btnInstallUserMedicareCert);
			this.LayoutControl1.Controls.Add(this.grdMultipleProviderIDs);
			this.LayoutControl1.Controls.Add(this.LabelControl8);
			this.LayoutControl1.Controls.Add(this.btnManagePermissions);
			this.LayoutControl1.Controls.Add(this.RoleIDLookupEdit);
			this.LayoutControl1.Controls.Add(this.txtCalURL);
			this.LayoutControl1.Controls.Add(this.chkIncReferralQty);
			this.LayoutControl1.Controls.Add(this.HealthIdentifierTextEdit);
			this.LayoutControl1.Controls.Add(this.chkIncConsultType);
			this.LayoutControl1.Controls.Add(this.chkIncEmail);
			this.LayoutControl1.Controls.Add(this.chkIncApptNotes);
			this.LayoutControl1.Controls.Add(this.chkIncPhone);
			this.LayoutControl1.Controls.Add(this.txtDaysFwd);
			this.LayoutControl1.Controls.Add(this.txtDaysBack);
			this.LayoutControl1.Controls.Add(this.btnCheckCalendarID);
			this.LayoutControl1.Controls.Add(this.btnTestConnection);
			this.LayoutControl1.Controls.Add(this.lnkGoogle);
			this.LayoutControl1.Controls.Add(this.txtP);
			this.LayoutControl1.Controls.Add(this.btnGetAccessCode);
			this.LayoutControl1.Controls.Add(this.txtU);
			this.LayoutControl1.Controls.Add(this.chkEnableGCalSync);
			this.LayoutControl1.Controls.Add(this.LabelControl1);
			this.LayoutControl1.Controls.Add(this.ceSendDailyTaskList);
			this.LayoutControl1.Controls.Add(this.ceReceiveAppointmentChanges);
			this.LayoutControl1.Controls.Add(this.VelviTiaIDTextEdit);
			this.LayoutControl1.Controls.Add(this.ddTemplatesEmail);
			this.LayoutControl1.Controls.Add(this.ddTemplatesSMS);
			this.LayoutControl1.Controls.Add(this.MustChangePasswordAtLoginCheckEdit);
			this.LayoutControl1.Controls.Add(this.txtUserBankBranch);
			this.LayoutControl1.Controls.Add(this.UserEmailAddressTextEdit);
			this.LayoutControl1.Controls.Add(this.txtUserAccountName);
			this.LayoutControl1.Controls.Add(this.chkUseBusinessBankingInfo);
			this.LayoutControl1.Controls.Add(this.txtUserAccountNumber);
			this.LayoutControl1.Controls.Add(this.UsersDataNavigator);
			this.LayoutControl1.Controls.Add(this.PasswordEncryptedTextEdit);
			this.LayoutControl1.Controls.Add(this.ConfirmPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.txtUserBSB);
			this.LayoutControl1.Controls.Add(this.UserPasswordTextEdit);
			this.LayoutControl1.Controls.Add(this.txtUserABN);
			this.LayoutControl1.Controls.Add(this.chkUseBusinessABN);
			this.LayoutControl1.Controls.Add(this.chkEnabled);
			this.LayoutControl1.Controls.Add(this.UserLastNameTextEdit);
			this.LayoutControl1.Controls.Add(this.UserFirstNameTextEdit);
			this.LayoutControl1.Controls.Add(this.txtWindowsUsername);
			this.LayoutControl1.Controls.Add(this.ArgusEmailAddressTextBox);
			this.LayoutControl1.Controls.Add(this.DateOfBirthDateEdit);
			this.LayoutControl1.Controls.Add(this.PractitionerQualifications2TextEdit);
			this.LayoutControl1.Controls.Add(this.UserTitleGUIDLookUpEdit);
			this.LayoutControl1.Controls.Add(this.ReferralNetIDTextBox);
			this.LayoutControl1.Controls.Add(this.UserIDTextEdit);
			this.LayoutControl1.Controls.Add(this.PractitionerQualifications1TextEdit);
			this.LayoutControl1.Controls.Add(this.btnClearCredentials);
			this.LayoutControl1.Controls.Add(this.btnFutureAppointments);
			this.LayoutControl1.Dock = DockStyle.Fill;
			this.LayoutControl1.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem34, this.LayoutControlItem18, this.LayoutControlItem19, this.LayoutControlItem17, this.LayoutControlItem8, this.LayoutControlItem52, this.LayoutControlItem51, this.LayoutControlItem27 });
			this.LayoutControl1.LayoutVersion = "5.1";
			this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControl1.Name = "LayoutControl1";
			this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1013, 344, 482, 672);
			this.LayoutControl1.Root = this.LayoutControlGroup1;
			this.LayoutControl1.Size = new System.Drawing.Size(546, 566);
			this.LayoutControl1.TabIndex = 0;
			this.LayoutControl1.Text = "LayoutControl1";
			// 
			// btnResetPermissionsForUser
			// 
			this.btnResetPermissionsForUser.Location = new System.Drawing.Point(430, 84);
			this.btnResetPermissionsForUser.Name = "btnResetPermissionsForUser";
			this.btnResetPermissionsForUser.Size = new System.Drawing.Size(107, 22);
			this.btnResetPermissionsForUser.StyleController = this.LayoutControl1;
			this.btnResetPermissionsForUser.TabIndex = 68;
			this.btnResetPermissionsForUser.Text = "Reset Permissions...";
			// 
			// txtiCalFile
			// 
			this.txtiCalFile.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "iCalID", true));
			this.txtiCalFile.Location = new System.Drawing.Point(24, 429);
			this.txtiCalFile.Name = "txtiCalFile";
			this.txtiCalFile.Size = new System.Drawing.Size(366, 20);
			this.txtiCalFile.StyleController = this.LayoutControl1;
			this.txtiCalFile.TabIndex = 64;
			// 
			// UserArgusPasswordTextEdit
			// 
			this.UserArgusPasswordTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserArgusPassword", true));
			this.UserArgusPasswordTextEdit.Location = new System.Drawing.Point(191, 448);
			this.UserArgusPasswordTextEdit.Name = "UserArgusPasswordTextEdit";
			this.UserArgusPasswordTextEdit.Properties.PasswordChar = '*';
			this.UserArgusPasswordTextEdit.Size = new System.Drawing.Size(213, 20);
			this.UserArgusPasswordTextEdit.StyleController = this.LayoutControl1;
			this.UserArgusPasswordTextEdit.TabIndex = 66;
			// 
			// ReferralNetPasswordTextEdit
			// 
			this.ReferralNetPasswordTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserReferralNetAccountPassword", true));
			this.ReferralNetPasswordTextEdit.Location = new System.Drawing.Point(191, 388);
			this.ReferralNetPasswordTextEdit.Name = "ReferralNetPasswordTextEdit";
			this.ReferralNetPasswordTextEdit.Properties.PasswordChar = '*';
			this.ReferralNetPasswordTextEdit.Size = new System.Drawing.Size(213, 20);
			this.ReferralNetPasswordTextEdit.StyleController = this.LayoutControl1;
			this.ReferralNetPasswordTextEdit.TabIndex = 65;
			// 
			// txtOnlineAppointmentDefaultDuration
			// 
			this.txtOnlineAppointmentDefaultDuration.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "OnlineBookingDefaultDuration", true));
			this.txtOnlineAppointmentDefaultDuration.EditValue = new decimal(new int[] { 0, 0, 0, 0 });
			this.txtOnlineAppointmentDefaultDuration.Location = new System.Drawing.Point(190, 464);
			this.txtOnlineAppointmentDefaultDuration.Name = "txtOnlineAppointmentDefaultDuration";
			this.txtOnlineAppointmentDefaultDuration.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
			this.txtOnlineAppointmentDefaultDuration.Properties.MaxValue = new decimal(new int[] { 300, 0, 0, 0 });
			this.txtOnlineAppointmentDefaultDuration.Size = new System.Drawing.Size(164, 20);
			this.txtOnlineAppointmentDefaultDuration.StyleController = this.LayoutControl1;
			this.txtOnlineAppointmentDefaultDuration.TabIndex = 18;
			// 
			// chkOnlineApptBook
			// 
			this.chkOnlineApptBook.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "OnlineBookingEnabled", true));
			this.chkOnlineApptBook.Enabled = false;
			this.chkOnlineApptBook.Location = new System.Drawing.Point(9, 441);
			this.chkOnlineApptBook.Name = "chkOnlineApptBook";
			this.chkOnlineApptBook.Properties.Caption = "Enable Online Appointment Bookings (Coming soon)";
			this.chkOnlineApptBook.Size = new System.Drawing.Size(628, 19);
			this.chkOnlineApptBook.StyleController = this.LayoutControl1;
			this.chkOnlineApptBook.TabIndex = 17;
			// 
			// ddTemplatesSMSConfirmation
			// 
			this.ddTemplatesSMSConfirmation.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserConfirmationSMSTemplate", true));
			this.ddTemplatesSMSConfirmation.Location = new System.Drawing.Point(190, 345);
			this.ddTemplatesSMSConfirmation.Name = "ddTemplatesSMSConfirmation";
			this.ddTemplatesSMSConfirmation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.ddTemplatesSMSConfirmation.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", 150, "Template Name") });
			this.ddTemplatesSMSConfirmation.Properties.NullText = "<Use the Practice SMS Confirmation Template>";
			this.ddTemplatesSMSConfirmation.Properties.NullValuePrompt = "<Use the Practice SMS Confirmation Template>";
			this.ddTemplatesSMSConfirmation.Properties.NullValuePromptShowForEmptyValue = true;
			this.ddTemplatesSMSConfirmation.Size = new System.Drawing.Size(347, 20);
			this.ddTemplatesSMSConfirmation.StyleController = this.LayoutControl1;
			this.ddTemplatesSMSConfirmation.TabIndex = 14;
			// 
			// LabelControl2
			// 
			this.LabelControl2.AllowHtmlString = true;
			this.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
			this.LabelControl2.Location = new System.Drawing.Point(9, 267);
			this.LabelControl2.Name = "LabelControl2";
			this.LabelControl2.Size = new System.Drawing.Size(528, 78);
			this.LabelControl2.StyleController = this.LayoutControl1;
			this.LabelControl2.TabIndex = 7;
			this.LabelControl2.Text = resources.GetString("LabelControl2.Text");
			// 
			// txtUserTyroMerchantID
			// 
			this.txtUserTyroMerchantID.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserTyroMerchantID", true));
			this.txtUserTyroMerchantID.Enabled = false;
			this.txtUserTyroMerchantID.Location = new System.Drawing.Point(190, 372);
			this.txtUserTyroMerchantID.Name = "txtUserTyroMerchantID";
			this.txtUserTyroMerchantID.Properties.MaxLength = 10;
			this.txtUserTyroMerchantID.Size = new System.Drawing.Size(347, 20);
			this.txtUserTyroMerchantID.StyleController = this.LayoutControl1;
			this.txtUserTyroMerchantID.TabIndex = 9;
			// 
			// chkTyroMerchantID
			// 
			this.chkTyroMerchantID.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UseBusinessTyroMerchantID", true));
			this.chkTyroMerchantID.EditValue = true;
			this.chkTyroMerchantID.Location = new System.Drawing.Point(190, 349);
			this.chkTyroMerchantID.Name = "chkTyroMerchantID";
			this.chkTyroMerchantID.Properties.Caption = "";
			this.chkTyroMerchantID.Size = new System.Drawing.Size(347, 19);
			this.chkTyroMerchantID.StyleController = this.LayoutControl1;
			this.chkTyroMerchantID.TabIndex = 8;
			// 
			// btnCheckCertificate
			// 
			this.btnCheckCertificate.Location = new System.Drawing.Point(249, 200);
			this.btnCheckCertificate.Name = "btnCheckCertificate";
			this.btnCheckCertificate.Size = new System.Drawing.Size(276, 22);
			this.btnCheckCertificate.StyleController = this.LayoutControl1;
			this.btnCheckCertificate.TabIndex = 4;
			this.btnCheckCertificate.Text = "Check Certificate";
			// 
			// lblUserCertificateInstalled
			// 
			this.lblUserCertificateInstalled.Appearance.Options.UseTextOptions = true;
			this.lblUserCertificateInstalled.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.lblUserCertificateInstalled.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center;
			this.lblUserCertificateInstalled.Location = new System.Drawing.Point(21, 174);
			this.lblUserCertificateInstalled.Name = "lblUserCertificateInstalled";
			this.lblUserCertificateInstalled.Size = new System.Drawing.Size(224, 22);
			this.lblUserCertificateInstalled.StyleController = this.LayoutControl1;
			this.lblUserCertificateInstalled.TabIndex = 2;
			this.lblUserCertificateInstalled.Text = "Not Installed";
			// 
			// chkUseBusinessMedicareCertificate
			// 
			this.chkUseBusinessMedicareCertificate.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UseBusinessMedicareCertificate", true));
			this.chkUseBusinessMedicareCertificate.Location = new System.Drawing.Point(190, 58);
			this.chkUseBusinessMedicareCertificate.Name = "chkUseBusinessMedicareCertificate";
			this.chkUseBusinessMedicareCertificate.Properties.Caption = "";
			this.chkUseBusinessMedicareCertificate.Size = new System.Drawing.Size(347, 19);
			this.chkUseBusinessMedicareCertificate.StyleController = this.LayoutControl1;
			this.chkUseBusinessMedicareCertificate.TabIndex = 1;
			// 
			// btnInstallUserMedicareCert
			// 
			this.btnInstallUserMedicareCert.Location = new System.Drawing.Point(249, 174);
			this.btnInstallUserMedicareCert.Name = "btnInstallUserMedicareCert";
			this.btnInstallUserMedicareCert.Size = new System.Drawing.Size(276, 22);
			this.btnInstallUserMedicareCert.StyleController = this.LayoutControl1;
			this.btnInstallUserMedicareCert.TabIndex = 3;
			this.btnInstallUserMedicareCert.Text = "Install Certificate";
			// 
			// grdMultipleProviderIDs
			// 
			this.grdMultipleProviderIDs.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
			this.grdMultipleProviderIDs.EmbeddedNavigator.Buttons.Remove.Visible = false;
			this.grdMultipleProviderIDs.Location = new System.Drawing.Point(21, 100);
			this.grdMultipleProviderIDs.MainView = this.gvPractitionerProviders;
			this.grdMultipleProviderIDs.Name = "grdMultipleProviderIDs";
			this.grdMultipleProviderIDs.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.PractitionerLookupEdit, this.LocationLookupEdit, this.HealthFundLookupEdit, this.AuthGroupLookUpEdit, this.ProviderActiveCheckEdit });
			this.grdMultipleProviderIDs.ShowOnlyPredefinedDetails = true;
			this.grdMultipleProviderIDs.Size = new System.Drawing.Size(504, 445);
			this.grdMultipleProviderIDs.TabIndex = 0;
			this.grdMultipleProviderIDs.UseEmbeddedNavigator = true;
			this.grdMultipleProviderIDs.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] { this.gvPractitionerProviders });
			// 
			// gvPractitionerProviders
			// 
			this.gvPractitionerProviders.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] { this.colProviderDetailsGUID, this.colLocationID, this.colHealthFundGUID, this.colProviderNumber, this.colUserID, this.colAuthGroup, this.colActive });
			GridFormatRule1.ApplyToRow = true;
			GridFormatRule1.Column = this.colActive;
			GridFormatRule1.Name = "Format0";
			FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 128, 128);
			FormatConditionRuleValue1.Appearance.Options.UseBackColor = true;
			FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
			FormatConditionRuleValue1.Value1 = false;
			GridFormatRule1.Rule = FormatConditionRuleValue1;
			this.gvPractitionerProviders.FormatRules.Add(GridFormatRule1);
			this.gvPractitionerProviders.GridControl = this.grdMultipleProviderIDs;
			this.gvPractitionerProviders.Name = "gvPractitionerProviders";
			this.gvPractitionerProviders.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top;
			this.gvPractitionerProviders.OptionsView.ShowGroupPanel = false;
			// 
			// colProviderDetailsGUID
			// 
			this.colProviderDetailsGUID.Caption = "ProviderDetailsGUID";
			this.colProviderDetailsGUID.FieldName = "ProviderDetailsGUID";
			this.colProviderDetailsGUID.Name = "colProviderDetailsGUID";
			// 
			// colLocationID
			// 
			this.colLocationID.Caption = "Location";
			this.colLocationID.ColumnEdit = this.LocationLookupEdit;
			this.colLocationID.FieldName = "Location!Key";
			this.colLocationID.Name = "colLocationID";
			this.colLocationID.Visible = true;
			this.colLocationID.VisibleIndex = 1;
			// 
			// LocationLookupEdit
			// 
			this.LocationLookupEdit.AutoHeight = false;
			this.LocationLookupEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.LocationLookupEdit.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("This!", "LocationID", 70, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location", 46, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine1", "LocationAddressLine1", 110, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine2", "LocationAddressLine2", 110, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeID", "PostcodeID", 61, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationPhone", "LocationPhone", 76, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationEmail", "LocationEmail", 70, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationFax", "LocationFax", 64, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near)});
			this.LocationLookupEdit.DisplayMember = "Location";
			this.LocationLookupEdit.Name = "LocationLookupEdit";
			this.LocationLookupEdit.NullText = "";
			this.LocationLookupEdit.ValueMember = "LocationID";
			// 
			// colHealthFundGUID
			// 
			this.colHealthFundGUID.Caption = "Health Fund";
			this.colHealthFundGUID.ColumnEdit = this.HealthFundLookupEdit;
			this.colHealthFundGUID.FieldName = "HealthFundGUID";
			this.colHealthFundGUID.Name = "colHealthFundGUID";
			this.colHealthFundGUID.Visible = true;
			this.colHealthFundGUID.VisibleIndex = 0;
			// 
			// HealthFundLookupEdit
			// 
			this.HealthFundLookupEdit.AllowNullInput = DevExpress.Utils.DefaultBoolean.False;
			this.HealthFundLookupEdit.AutoHeight = false;
			this.HealthFundLookupEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.HealthFundLookupEdit.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("HealthFundGUID", "Health Fund ID", 91, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("HealthFund_", "Health Fund", 64, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near)});
			this.HealthFundLookupEdit.DisplayMember = "HealthFund";
			this.HealthFundLookupEdit.Name = "HealthFundLookupEdit";
			this.HealthFundLookupEdit.NullText = "<Select a Fund>";
			this.HealthFundLookupEdit.NullValuePrompt = "<Select a Fund>";
			this.HealthFundLookupEdit.NullValuePromptShowForEmptyValue = true;
			this.HealthFundLookupEdit.ShowHeader = false;
			this.HealthFundLookupEdit.ValueMember = "HealthFundGUID";
			// 
			// colProviderNumber
			// 
			this.colProviderNumber.Caption = "Provider Number";
			this.colProviderNumber.FieldName = "ProviderNumber";
			this.colProviderNumber.Name = "colProviderNumber";
			this.colProviderNumber.Visible = true;
			this.colProviderNumber.VisibleIndex = 2;
			// 
			// colUserID
			// 
			this.colUserID.Caption = "UserID";
			this.colUserID.Name = "colUserID";
			// 
			// colAuthGroup
			// 
			this.colAuthGroup.Caption = "Auth Group";
			this.colAuthGroup.ColumnEdit = this.AuthGroupLookUpEdit;
			this.colAuthGroup.FieldName = "MedicareAuthGroup!Key";
			this.colAuthGroup.Name = "colAuthGroup";
			this.colAuthGroup.ToolTip = "Medicare Online Auth Group";
			this.colAuthGroup.Visible = true;
			this.colAuthGroup.VisibleIndex = 3;
			// 
			// AuthGroupLookUpEdit
			// 
			this.AuthGroupLookUpEdit.AutoHeight = false;
			this.AuthGroupLookUpEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.AuthGroupLookUpEdit.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("AuthGroupId", "AuthGroupId", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("AuthGroupName", "AuthGroupName") });
			this.AuthGroupLookUpEdit.DisplayMember = "AuthGroupName";
			this.AuthGroupLookUpEdit.Name = "AuthGroupLookUpEdit";
			this.AuthGroupLookUpEdit.NullText = "<Medicare Auth Group>";
			this.AuthGroupLookUpEdit.ValueMember = "AuthGroupId";
			// 
			// PractitionerLookupEdit
			// 
			this.PractitionerLookupEdit.AutoHeight = false;
			this.PractitionerLookupEdit.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.PractitionerLookupEdit.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "", 20, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending) });
			this.PractitionerLookupEdit.DataSource = this.UsersBindingSource;
			this.PractitionerLookupEdit.DisplayMember = "UserFullName";
			this.PractitionerLookupEdit.Name = "PractitionerLookupEdit";
			this.PractitionerLookupEdit.NullText = "";
			this.PractitionerLookupEdit.ValueMember = "UserID";
			// 
			// LabelControl8
			// 
			this.LabelControl8.Appearance.Options.UseTextOptions = true;
			this.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
			this.LabelControl8.Location = new System.Drawing.Point(9, 58);
			this.LabelControl8.Name = "LabelControl8";
			this.LabelControl8.Size = new System.Drawing.Size(528, 26);
			this.LabelControl8.StyleController = this.LayoutControl1;
			this.LabelControl8.TabIndex = 4;
			this.LabelControl8.Text = "Enter your Provider numbers for each location you work at.\r\nThese are then displa" + "yed on your Invoices and used in Medicare Online Claiming.\r\n";
			// 
			// btnManagePermissions
			// 
			this.btnManagePermissions.Location = new System.Drawing.Point(9, 134);
			this.btnManagePermissions.Name = "btnManagePermissions";
			this.btnManagePermissions.Size = new System.Drawing.Size(528, 22);
			this.btnManagePermissions.StyleController = this.LayoutControl1;
			this.btnManagePermissions.TabIndex = 3;
			this.btnManagePermissions.Text = "Manage Permissions and Roles";
			// 
			// RoleIDLookupEdit
			// 
			this.RoleIDLookupEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "RoleID", true));
			this.RoleIDLookupEdit.Location = new System.Drawing.Point(190, 84);
			this.RoleIDLookupEdit.Name = "RoleIDLookupEdit";
			this.RoleIDLookupEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.RoleIDLookupEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role!", "Role!", 35, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("RoleID", "Role ID", 58, DevExpress.Utils.FormatType.Numeric, "", false, DevExpress.Utils.HorzAlignment.Far),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role", "Role", 31, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Near),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("IncludeInPractitionerList", "Include In Practitioner List", 135, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Near)});
			this.RoleIDLookupEdit.Properties.DataSource = this.xpcRoles;
			this.RoleIDLookupEdit.Properties.DisplayMember = "Role";
			this.RoleIDLookupEdit.Properties.NullText = "Not Selected";
			this.RoleIDLookupEdit.Properties.ValueMember = "RoleID";
			this.RoleIDLookupEdit.Size = new System.Drawing.Size(236, 20);
			this.RoleIDLookupEdit.StyleController = this.LayoutControl1;
			this.RoleIDLookupEdit.TabIndex = 1;
			// 
			// xpcRoles
			// 
			this.xpcRoles.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone;
			this.xpcRoles.ObjectType = typeof(vellaLix.Data.Role);
			// 
			// txtCalURL
			// 
			this.txtCalURL.DataBindings.Add(new Binding("Text", this.UsersBindingSource, "GCalId", true));
			this.txtCalURL.Location = new System.Drawing.Point(16, 315);
			this.txtCalURL.MaxLength = 300;
			this.txtCalURL.Name = "txtCalURL";
			this.txtCalURL.Size = new System.Drawing.Size(514, 20);
			this.txtCalURL.TabIndex = 6;
			// 
			// chkIncReferralQty
			// 
			this.chkIncReferralQty.Location = new System.Drawing.Point(23, 511);
			this.chkIncReferralQty.Name = "chkIncReferralQty";
			this.chkIncReferralQty.Properties.Caption = "Referral Appointment Qty";
			this.chkIncReferralQty.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
			this.chkIncReferralQty.Properties.ValueGrayed = false;
			this.chkIncReferralQty.Size = new System.Drawing.Size(500, 19);
			this.chkIncReferralQty.StyleController = this.LayoutControl1;
			this.chkIncReferralQty.TabIndex = 14;
			// 
			// HealthIdentifierTextEdit
			// 
			this.HealthIdentifierTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserHealthProviderID", true));
			this.HealthIdentifierTextEdit.Location = new System.Drawing.Point(190, 393);
			this.HealthIdentifierTextEdit.Name = "HealthIdentifierTextEdit";
			this.HealthIdentifierTextEdit.Properties.MaxLength = 16;
			this.HealthIdentifierTextEdit.Size = new System.Drawing.Size(347, 20);
			this.HealthIdentifierTextEdit.StyleController = this.LayoutControl1;
			this.HealthIdentifierTextEdit.TabIndex = 16;
			// 
			// chkIncConsultType
			// 
			this.chkIncConsultType.Location = new System.Drawing.Point(244, 488);
			this.chkIncConsultType.Name = "chkIncConsultType";
			this.chkIncConsultType.Properties.Caption = "Consultation Type";
			this.chkIncConsultType.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
			this.chkIncConsultType.Properties.ValueGrayed = false;
			this.chkIncConsultType.Size = new System.Drawing.Size(279, 19);
			this.chkIncConsultType.StyleController = this.LayoutControl1;
			this.chkIncConsultType.TabIndex = 16;
			// 
			// chkIncEmail
			// 
			this.chkIncEmail.Location = new System.Drawing.Point(23, 488);
			this.chkIncEmail.Name = "chkIncEmail";
			this.chkIncEmail.Properties.Caption = "Email Address";
			this.chkIncEmail.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
			this.chkIncEmail.Properties.ValueGrayed = false;
			this.chkIncEmail.Size = new System.Drawing.Size(217, 19);
			this.chkIncEmail.StyleController = this.LayoutControl1;
			this.chkIncEmail.TabIndex = 13;
			// 
			// chkIncApptNotes
			// 
			this.chkIncApptNotes.Location = new System.Drawing.Point(244, 465);
			this.chkIncApptNotes.Name = "chkIncApptNotes";
			this.chkIncApptNotes.Properties.Caption = "Appointment Notes";
			this.chkIncApptNotes.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
			this.chkIncApptNotes.Properties.ValueGrayed = false;
			this.chkIncApptNotes.Size = new System.Drawing.Size(279, 19);
			this.chkIncApptNotes.StyleController = this.LayoutControl1;
			this.chkIncApptNotes.TabIndex = 15;
			// 
			// chkIncPhone
			// 
			this.chkIncPhone.Location = new System.Drawing.Point(23, 465);
			this.chkIncPhone.Name = "chkIncPhone";
			this.chkIncPhone.Properties.Caption = "Phone Numbers";
			this.chkIncPhone.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked;
			this.chkIncPhone.Properties.ValueGrayed = false;
			this.chkIncPhone.Size = new System.Drawing.Size(217, 19);
			this.chkIncPhone.StyleController = this.LayoutControl1;
			this.chkIncPhone.TabIndex = 12;
			// 
			// txtDaysFwd
			// 
			this.txtDaysFwd.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "GSyncDaysFwd", true));
			this.txtDaysFwd.EditValue = new decimal(new int[] { 0, 0, 0, 0 });
			this.txtDaysFwd.Location = new System.Drawing.Point(390, 415);
			this.txtDaysFwd.Name = "txtDaysFwd";
			this.txtDaysFwd.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
			this.txtDaysFwd.Properties.IsFloatValue = false;
			this.txtDaysFwd.Properties.Mask.EditMask = "n0";
			this.txtDaysFwd.Properties.MaxValue = new decimal(new int[] { 180, 0, 0, 0 });
			this.txtDaysFwd.Size = new System.Drawing.Size(140, 20);
			this.txtDaysFwd.StyleController = this.LayoutControl1;
			this.txtDaysFwd.TabIndex = 11;
			// 
			// txtDaysBack
			// 
			this.txtDaysBack.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "GSyncDaysPrev", true));
			this.txtDaysBack.EditValue = new decimal(new int[] { 0, 0, 0, 0 });
			this.txtDaysBack.Location = new System.Drawing.Point(146, 415);
			this.txtDaysBack.Name = "txtDaysBack";
			this.txtDaysBack.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
			this.txtDaysBack.Properties.IsFloatValue = false;
			this.txtDaysBack.Properties.Mask.EditMask = "n0";
			this.txtDaysBack.Properties.MaxValue = new decimal(new int[] { 30, 0, 0, 0 });
			this.txtDaysBack.Size = new System.Drawing.Size(98, 20);
			this.txtDaysBack.StyleController = this.LayoutControl1;
			this.txtDaysBack.TabIndex = 10;
			// 
			// btnCheckCalendarID
			// 
			this.btnCheckCalendarID.ImageList = this.ImageCollection1;
			this.btnCheckCalendarID.Location = new System.Drawing.Point(16, 389);
			this.btnCheckCalendarID.Name = "btnCheckCalendarID";
			this.btnCheckCalendarID.Size = new System.Drawing.Size(514, 22);
			this.btnCheckCalendarID.StyleController = this.LayoutControl1;
			this.btnCheckCalendarID.TabIndex = 9;
			this.btnCheckCalendarID.Text = "6 - Check Calendar is accessible";
			// 
			// ImageCollection1
			// 
			this.ImageCollection1.ImageStream = (DevExpress.Utils.ImageCollectionStreamer)resources.GetObject("ImageCollection1.ImageStream");
			this.ImageCollection1.Images.SetKeyName(0, "cancel_16.png");
			this.ImageCollection1.Images.SetKeyName(1, "ok_16.png");
			// 
			// btnTestConnection
			// 
			this.btnTestConnection.ImageList = this.ImageCollection1;
			this.btnTestConnection.Location = new System.Drawing.Point(16, 363);
			this.btnTestConnection.Name = "btnTestConnection";
			this.btnTestConnection.Size = new System.Drawing.Size(514, 22);
			this.btnTestConnection.StyleController = this.LayoutControl1;
			this.btnTestConnection.TabIndex = 8;
			this.btnTestConnection.Text = "5 - Get Access Token";
			// 
			// lnkGoogle
			// 
			this.lnkGoogle.EditValue = "Click here to learn where to find your Google Calendar ID.";
			this.lnkGoogle.Location = new System.Drawing.Point(16, 339);
			this.lnkGoogle.Name = "lnkGoogle";
			this.lnkGoogle.Properties.Appearance.Options.UseTextOptions = true;
			this.lnkGoogle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.lnkGoogle.Size = new System.Drawing.Size(514, 20);
			this.lnkGoogle.StyleController = this.LayoutControl1;
			this.lnkGoogle.TabIndex = 7;
			// 
			// txtP
			// 
			this.txtP.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.txtP.DataBindings.Add(new Binding("Text", this.UsersBindingSource, "UnEncryptedGooglePW", true));
			this.txtP.Location = new System.Drawing.Point(141, 262);
			this.txtP.Name = "txtP";
			this.txtP.PasswordChar = '*';
			this.txtP.Size = new System.Drawing.Size(389, 28);
			this.txtP.TabIndex = 5;
			// 
			// btnGetAccessCode
			// 
			this.btnGetAccessCode.Location = new System.Drawing.Point(16, 236);
			this.btnGetAccessCode.Name = "btnGetAccessCode";
			this.btnGetAccessCode.Size = new System.Drawing.Size(514, 22);
			this.btnGetAccessCode.StyleController = this.LayoutControl1;
			this.btnGetAccessCode.TabIndex = 4;
			this.btnGetAccessCode.Text = "2 - Get Access Code";
			// 
			// txtU
			// 
			this.txtU.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.txtU.DataBindings.Add(new Binding("Text", this.UsersBindingSource, "GoogleLogin", true));
			this.txtU.Location = new System.Drawing.Point(141, 212);
			this.txtU.MaxLength = 200;
			this.txtU.Name = "txtU";
			this.txtU.Size = new System.Drawing.Size(389, 20);
			this.txtU.TabIndex = 3;
			// 
			// chkEnableGCalSync
			// 
			this.chkEnableGCalSync.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "GoogleSyncEnabled", true));
			this.chkEnableGCalSync.Location = new System.Drawing.Point(9, 179);
			this.chkEnableGCalSync.Name = "chkEnableGCalSync";
			this.chkEnableGCalSync.Properties.Caption = "Enable Google Calendar Sync";
			this.chkEnableGCalSync.Size = new System.Drawing.Size(268, 19);
			this.chkEnableGCalSync.StyleController = this.LayoutControl1;
			this.chkEnableGCalSync.TabIndex = 2;
			// 
			// LabelControl1
			// 
			this.LabelControl1.AllowHtmlString = true;
			this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
			this.LabelControl1.Location = new System.Drawing.Point(9, 58);
			this.LabelControl1.Name = "LabelControl1";
			this.LabelControl1.Size = new System.Drawing.Size(528, 117);
			this.LabelControl1.StyleController = this.LayoutControl1;
			this.LabelControl1.TabIndex = 1;
			this.LabelControl1.Text = resources.GetString("LabelControl1.Text");
			// 
			// ceSendDailyTaskList
			// 
			this.ceSendDailyTaskList.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "SendDailyTaskList", true));
			this.ceSendDailyTaskList.Location = new System.Drawing.Point(9, 440);
			this.ceSendDailyTaskList.Name = "ceSendDailyTaskList";
			this.ceSendDailyTaskList.Properties.Caption = "Email Daily Task List (due and overdue Tasks)";
			this.ceSendDailyTaskList.Size = new System.Drawing.Size(528, 19);
			this.ceSendDailyTaskList.StyleController = this.LayoutControl1;
			this.ceSendDailyTaskList.TabIndex = 20;
			// 
			// ceReceiveAppointmentChanges
			// 
			this.ceReceiveAppointmentChanges.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "SendEmailOnAppointmentChanges", true));
			this.ceReceiveAppointmentChanges.Location = new System.Drawing.Point(9, 417);
			this.ceReceiveAppointmentChanges.Name = "ceReceiveAppointmentChanges";
			this.ceReceiveAppointmentChanges.Properties.Caption = "Receive e-mail notifications on Appointment Changes";
			this.ceReceiveAppointmentChanges.Size = new System.Drawing.Size(528, 19);
			this.ceReceiveAppointmentChanges.StyleController = this.LayoutControl1;
			this.ceReceiveAppointmentChanges.TabIndex = 19;
			// 
			// VelviTiaIDTextEdit
			// 
			this.VelviTiaIDTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserVelviTiaID", true));
			this.VelviTiaIDTextEdit.Location = new System.Drawing.Point(190, 297);
			this.VelviTiaIDTextEdit.Name = "VelviTiaIDTextEdit";
			this.VelviTiaIDTextEdit.Properties.MaxLength = 50;
			this.VelviTiaIDTextEdit.Size = new System.Drawing.Size(347, 20);
			this.VelviTiaIDTextEdit.StyleController = this.LayoutControl1;
			this.VelviTiaIDTextEdit.TabIndex = 12;
			// 
			// ddTemplatesEmail
			// 
			this.ddTemplatesEmail.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserEmailTemplate", true));
			this.ddTemplatesEmail.Location = new System.Drawing.Point(190, 369);
			this.ddTemplatesEmail.Name = "ddTemplatesEmail";
			this.ddTemplatesEmail.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.ddTemplatesEmail.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", 150, "Template Name") });
			this.ddTemplatesEmail.Properties.NullText = "<Use Practice Email Reminder Template>";
			this.ddTemplatesEmail.Properties.NullValuePrompt = "<Use Practice Email Reminder Template>";
			this.ddTemplatesEmail.Properties.NullValuePromptShowForEmptyValue = true;
			this.ddTemplatesEmail.Size = new System.Drawing.Size(347, 20);
			this.ddTemplatesEmail.StyleController = this.LayoutControl1;
			this.ddTemplatesEmail.TabIndex = 15;
			// 
			// ddTemplatesSMS
			// 
			this.ddTemplatesSMS.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserSMSTemplate", true));
			this.ddTemplatesSMS.Location = new System.Drawing.Point(190, 321);
			this.ddTemplatesSMS.Name = "ddTemplatesSMS";
			this.ddTemplatesSMS.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.ddTemplatesSMS.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", "Template Name", 150, DevExpress.Utils.FormatType.None, "", true, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)});
			this.ddTemplatesSMS.Properties.NullText = "<Use the Practice SMS Reminder Template>";
			this.ddTemplatesSMS.Properties.NullValuePrompt = "<Use the Practice SMS Reminder Template>";
			this.ddTemplatesSMS.Properties.NullValuePromptShowForEmptyValue = true;
			this.ddTemplatesSMS.Size = new System.Drawing.Size(347, 20);
			this.ddTemplatesSMS.StyleController = this.LayoutControl1;
			this.ddTemplatesSMS.TabIndex = 13;
			// 
			// MustChangePasswordAtLoginCheckEdit
			// 
			this.MustChangePasswordAtLoginCheckEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "MustChangePasswordAtLogin", true));
			this.MustChangePasswordAtLoginCheckEdit.Location = new System.Drawing.Point(190, 202);
			this.MustChangePasswordAtLoginCheckEdit.Name = "MustChangePasswordAtLoginCheckEdit";
			this.MustChangePasswordAtLoginCheckEdit.Properties.Caption = "";
			this.MustChangePasswordAtLoginCheckEdit.Size = new System.Drawing.Size(347, 19);
			this.MustChangePasswordAtLoginCheckEdit.StyleController = this.LayoutControl1;
			this.MustChangePasswordAtLoginCheckEdit.TabIndex = 7;
			// 
			// txtUserBankBranch
			// 
			this.txtUserBankBranch.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserBankBranch", true));
			this.txtUserBankBranch.Location = new System.Drawing.Point(202, 159);
			this.txtUserBankBranch.Name = "txtUserBankBranch";
			this.txtUserBankBranch.Properties.MaxLength = 50;
			this.txtUserBankBranch.Size = new System.Drawing.Size(323, 20);
			this.txtUserBankBranch.StyleController = this.LayoutControl1;
			this.txtUserBankBranch.TabIndex = 3;
			// 
			// UserEmailAddressTextEdit
			// 
			this.UserEmailAddressTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserEmailAddress", true));
			this.UserEmailAddressTextEdit.Location = new System.Drawing.Point(190, 154);
			this.UserEmailAddressTextEdit.Name = "UserEmailAddressTextEdit";
			this.UserEmailAddressTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.UserEmailAddressTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black;
			this.UserEmailAddressTextEdit.Properties.Appearance.Options.UseBackColor = true;
			this.UserEmailAddressTextEdit.Properties.Appearance.Options.UseForeColor = true;
			this.UserEmailAddressTextEdit.Properties.MaxLength = 254;
			this.UserEmailAddressTextEdit.Size = new System.Drawing.Size(347, 20);
			this.UserEmailAddressTextEdit.StyleController = this.LayoutControl1;
			this.UserEmailAddressTextEdit.TabIndex = 5;
			// 
			// txtUserAccountName
			// 
			this.txtUserAccountName.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserBankAccountName", true));
			this.txtUserAccountName.Location = new System.Drawing.Point(202, 231);
			this.txtUserAccountName.Name = "txtUserAccountName";
			this.txtUserAccountName.Properties.MaxLength = 50;
			this.txtUserAccountName.Size = new System.Drawing.Size(323, 20);
			this.txtUserAccountName.StyleController = this.LayoutControl1;
			this.txtUserAccountName.TabIndex = 6;
			// 
			// chkUseBusinessBankingInfo
			// 
			this.chkUseBusinessBankingInfo.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserUseBusinessBankingDetails", true));
			this.chkUseBusinessBankingInfo.EditValue = true;
			this.chkUseBusinessBankingInfo.Location = new System.Drawing.Point(190, 105);
			this.chkUseBusinessBankingInfo.Name = "chkUseBusinessBankingInfo";
			this.chkUseBusinessBankingInfo.Properties.Caption = "";
			this.chkUseBusinessBankingInfo.Size = new System.Drawing.Size(347, 19);
			this.chkUseBusinessBankingInfo.StyleController = this.LayoutControl1;
			ToolTipTitleItem2.Text = "Use Business Banking Details";
			ToolTipItem2.LeftIndent = 6;
			ToolTipItem2.Text = "On Invoices, the Business Banking details will be shown when this is checked.  W" + "hen unchecked, the Banking Details for this Practitioner listed below will be u" + "sed on Invoices.";
			SuperToolTip2.Items.Add(ToolTipTitleItem2);
			SuperToolTip2.Items.Add(ToolTipItem2);
			this.chkUseBusinessBankingInfo.SuperTip = SuperToolTip2;
			this.chkUseBusinessBankingInfo.TabIndex = 2;
			// 
			// txtUserAccountNumber
			// 
			this.txtUserAccountNumber.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserBankAccountNumber", true));
			this.txtUserAccountNumber.Location = new System.Drawing.Point(202, 207);
			this.txtUserAccountNumber.Name = "txtUserAccountNumber";
			this.txtUserAccountNumber.Properties.MaxLength = 50;
			this.txtUserAccountNumber.Size = new System.Drawing.Size(323, 20);
			this.txtUserAccountNumber.StyleController = this.LayoutControl1;
			this.txtUserAccountNumber.TabIndex = 5;
			// 
			// UsersDataNavigator
			// 
			this.UsersDataNavigator.Buttons.CancelEdit.Visible = false;
			this.UsersDataNavigator.Buttons.EndEdit.Visible = false;
			this.UsersDataNavigator.Buttons.NextPage.Visible = false;
			this.UsersDataNavigator.Buttons.PrevPage.Visible = false;
			this.UsersDataNavigator.Buttons.Remove.Enabled = false;
			this.UsersDataNavigator.Buttons.Remove.Visible = false;
			this.UsersDataNavigator.DataSource = this.UsersBindingSource;
			this.UsersDataNavigator.Location = new System.Drawing.Point(453, 2);
			this.UsersDataNavigator.Name = "UsersDataNavigator";
			this.UsersDataNavigator.Size = new System.Drawing.Size(91, 19);
			this.UsersDataNavigator.StyleController = this.LayoutControl1;
			this.UsersDataNavigator.TabIndex = 21;
			this.UsersDataNavigator.Text = "DataNavigator1";
			// 
			// PasswordEncryptedTextEdit
			// 
			this.PasswordEncryptedTextEdit.Location = new System.Drawing.Point(205, 453);
			this.PasswordEncryptedTextEdit.Name = "PasswordEncryptedTextEdit";
			this.PasswordEncryptedTextEdit.Properties.PasswordChar = '*';
			this.PasswordEncryptedTextEdit.Size = new System.Drawing.Size(202, 20);
			this.PasswordEncryptedTextEdit.StyleController = this.LayoutControl1;
			this.PasswordEncryptedTextEdit.TabIndex = 33;
			this.PasswordEncryptedTextEdit.Visible = false;
			// 
			// ConfirmPasswordTextEdit
			// 
			this.ConfirmPasswordTextEdit.Location = new System.Drawing.Point(205, 214);
			this.ConfirmPasswordTextEdit.Name = "ConfirmPasswordTextEdit";
			this.ConfirmPasswordTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.ConfirmPasswordTextEdit.Properties.Appearance.Options.UseBackColor = true;
			this.ConfirmPasswordTextEdit.Properties.PasswordChar = '*';
			this.ConfirmPasswordTextEdit.Size = new System.Drawing.Size(202, 20);
			this.ConfirmPasswordTextEdit.StyleController = this.LayoutControl1;
			this.ConfirmPasswordTextEdit.TabIndex = 5;
			// 
			// txtUserBSB
			// 
			this.txtUserBSB.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserBankBSB", true));
			this.txtUserBSB.Location = new System.Drawing.Point(202, 183);
			this.txtUserBSB.Name = "txtUserBSB";
			this.txtUserBSB.Properties.MaxLength = 10;
			this.txtUserBSB.Size = new System.Drawing.Size(323, 20);
			this.txtUserBSB.StyleController = this.LayoutControl1;
			this.txtUserBSB.TabIndex = 4;
			// 
			// UserPasswordTextEdit
			// 
			this.UserPasswordTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UnEncryptedPW", true));
			this.UserPasswordTextEdit.Location = new System.Drawing.Point(190, 178);
			this.UserPasswordTextEdit.Name = "UserPasswordTextEdit";
			this.UserPasswordTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.UserPasswordTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black;
			this.UserPasswordTextEdit.Properties.Appearance.Options.UseBackColor = true;
			this.UserPasswordTextEdit.Properties.Appearance.Options.UseForeColor = true;
			this.UserPasswordTextEdit.Properties.MaxLength = 50;
			this.UserPasswordTextEdit.Properties.PasswordChar = '*';
			this.UserPasswordTextEdit.Size = new System.Drawing.Size(347, 20);
			this.UserPasswordTextEdit.StyleController = this.LayoutControl1;
			this.UserPasswordTextEdit.TabIndex = 6;
			// 
			// txtUserABN
			// 
			this.txtUserABN.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserABN", true));
			this.txtUserABN.Enabled = false;
			this.txtUserABN.Location = new System.Drawing.Point(190, 81);
			this.txtUserABN.Name = "txtUserABN";
			this.txtUserABN.Properties.MaxLength = 50;
			this.txtUserABN.Size = new System.Drawing.Size(347, 20);
			this.txtUserABN.StyleController = this.LayoutControl1;
			this.txtUserABN.TabIndex = 1;
			// 
			// chkUseBusinessABN
			// 
			this.chkUseBusinessABN.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserUseBusinessABN", true));
			this.chkUseBusinessABN.EditValue = true;
			this.chkUseBusinessABN.Location = new System.Drawing.Point(190, 58);
			this.chkUseBusinessABN.Name = "chkUseBusinessABN";
			this.chkUseBusinessABN.Properties.Caption = "";
			this.chkUseBusinessABN.Size = new System.Drawing.Size(347, 19);
			this.chkUseBusinessABN.StyleController = this.LayoutControl1;
			this.chkUseBusinessABN.TabIndex = 0;
			// 
			// chkEnabled
			// 
			this.chkEnabled.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserEnabled", true));
			this.chkEnabled.Location = new System.Drawing.Point(190, 58);
			this.chkEnabled.Name = "chkEnabled";
			this.chkEnabled.Properties.Caption = "";
			this.chkEnabled.Size = new System.Drawing.Size(81, 19);
			this.chkEnabled.StyleController = this.LayoutControl1;
			this.chkEnabled.TabIndex = 0;
			// 
			// UserLastNameTextEdit
			// 
			this.UserLastNameTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserLastName", true));
			this.UserLastNameTextEdit.Location = new System.Drawing.Point(190, 106);
			this.UserLastNameTextEdit.Name = "UserLastNameTextEdit";
			this.UserLastNameTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.UserLastNameTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black;
			this.UserLastNameTextEdit.Properties.Appearance.Options.UseBackColor = true;
			this.UserLastNameTextEdit.Properties.Appearance.Options.UseForeColor = true;
			this.UserLastNameTextEdit.Properties.MaxLength = 40;
			this.UserLastNameTextEdit.Size = new System.Drawing.Size(347, 20);
			this.UserLastNameTextEdit.StyleController = this.LayoutControl1;
			this.UserLastNameTextEdit.TabIndex = 3;
			// 
			// UserFirstNameTextEdit
			// 
			this.UserFirstNameTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserFirstName", true));
			this.UserFirstNameTextEdit.Location = new System.Drawing.Point(190, 82);
			this.UserFirstNameTextEdit.Name = "UserFirstNameTextEdit";
			this.UserFirstNameTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(255, 255, 192);
			this.UserFirstNameTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black;
			this.UserFirstNameTextEdit.Properties.Appearance.Options.UseBackColor = true;
			this.UserFirstNameTextEdit.Properties.Appearance.Options.UseForeColor = true;
			this.UserFirstNameTextEdit.Properties.MaxLength = 40;
			this.UserFirstNameTextEdit.Size = new System.Drawing.Size(347, 20);
			this.UserFirstNameTextEdit.StyleController = this.LayoutControl1;
			this.UserFirstNameTextEdit.TabIndex = 2;
			// 
			// txtWindowsUsername
			// 
			this.txtWindowsUsername.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "WindowsUserLogon", true));
			this.txtWindowsUsername.Location = new System.Drawing.Point(190, 110);
			this.txtWindowsUsername.Name = "txtWindowsUsername";
			this.txtWindowsUsername.Properties.MaxLength = 100;
			this.txtWindowsUsername.Size = new System.Drawing.Size(347, 20);
			this.txtWindowsUsername.StyleController = this.LayoutControl1;
			this.txtWindowsUsername.TabIndex = 2;
			this.txtWindowsUsername.ToolTip = "(Only used on Networks where Windows Authentication is available)";
			this.txtWindowsUsername.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.txtWindowsUsername.ToolTipTitle = "Windows Username";
			// 
			// ArgusEmailAddressTextBox
			// 
			this.ArgusEmailAddressTextBox.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserArgusEmailAddress", true));
			this.ArgusEmailAddressTextBox.Location = new System.Drawing.Point(190, 297);
			this.ArgusEmailAddressTextBox.Name = "ArgusEmailAddressTextBox";
			this.ArgusEmailAddressTextBox.Properties.MaxLength = 254;
			this.ArgusEmailAddressTextBox.Size = new System.Drawing.Size(347, 20);
			this.ArgusEmailAddressTextBox.StyleController = this.LayoutControl1;
			this.ArgusEmailAddressTextBox.TabIndex = 11;
			// 
			// DateOfBirthDateEdit
			// 
			this.DateOfBirthDateEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserDateOfBirth", true));
			this.DateOfBirthDateEdit.EditValue = null;
			this.DateOfBirthDateEdit.Location = new System.Drawing.Point(190, 130);
			this.DateOfBirthDateEdit.Name = "DateOfBirthDateEdit";
			this.DateOfBirthDateEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
			this.DateOfBirthDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
			this.DateOfBirthDateEdit.Size = new System.Drawing.Size(347, 20);
			this.DateOfBirthDateEdit.StyleController = this.LayoutControl1;
			this.DateOfBirthDateEdit.TabIndex = 4;
			// 
			// PractitionerQualifications2TextEdit
			// 
			this.PractitionerQualifications2TextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "PractitionerQualifications2", true));
			this.PractitionerQualifications2TextEdit.Location = new System.Drawing.Point(190, 249);
			this.PractitionerQualifications2TextEdit.Name = "PractitionerQualifications2TextEdit";
			this.PractitionerQualifications2TextEdit.Properties.MaxLength = 50;
			this.PractitionerQualifications2TextEdit.Size = new System.Drawing.Size(347, 20);
			this.PractitionerQualifications2TextEdit.StyleController = this.LayoutControl1;
			this.PractitionerQualifications2TextEdit.TabIndex = 9;
			// 
			// ReferralNetIDTextBox
			// 
			this.ReferralNetIDTextBox.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserReferralNetAccount", true));
			this.ReferralNetIDTextBox.Location = new System.Drawing.Point(190, 273);
			this.ReferralNetIDTextBox.Name = "ReferralNetIDTextBox";
			this.ReferralNetIDTextBox.Properties.MaxLength = 50;
			this.ReferralNetIDTextBox.Size = new System.Drawing.Size(347, 20);
			this.ReferralNetIDTextBox.StyleController = this.LayoutControl1;
			this.ReferralNetIDTextBox.TabIndex = 10;
			// 
			// UserIDTextEdit
			// 
			this.UserIDTextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "UserID", true));
			this.UserIDTextEdit.Enabled = false;
			this.UserIDTextEdit.Location = new System.Drawing.Point(190, 58);
			this.UserIDTextEdit.Name = "UserIDTextEdit";
			this.UserIDTextEdit.Size = new System.Drawing.Size(197, 20);
			this.UserIDTextEdit.StyleController = this.LayoutControl1;
			this.UserIDTextEdit.TabIndex = 0;
			this.UserIDTextEdit.TabStop = false;
			// 
			// PractitionerQualifications1TextEdit
			// 
			this.PractitionerQualifications1TextEdit.DataBindings.Add(new Binding("EditValue", this.UsersBindingSource, "PractitionerQualifications1", true));
			this.PractitionerQualifications1TextEdit.Location = new System.Drawing.Point(190, 225);
			this.PractitionerQualifications1TextEdit.Name = "PractitionerQualifications1TextEdit";
			this.PractitionerQualifications1TextEdit.Properties.MaxLength = 50;
			this.PractitionerQualifications1TextEdit.Size = new System.Drawing.Size(347, 20);
			this.PractitionerQualifications1TextEdit.StyleController = this.LayoutControl1;
			this.PractitionerQualifications1TextEdit.TabIndex = 8;
			// 
			// btnClearCredentials
			// 
			this.btnClearCredentials.Location = new System.Drawing.Point(462, 179);
			this.btnClearCredentials.Name = "btnClearCredentials";
			this.btnClearCredentials.Size = new System.Drawing.Size(75, 22);
			this.btnClearCredentials.StyleController = this.LayoutControl1;
			this.btnClearCredentials.TabIndex = 67;
			this.btnClearCredentials.Text = "Clear...";
			// 
			// btnFutureAppointments
			// 
			this.btnFutureAppointments.Location = new System.Drawing.Point(275, 58);
			this.btnFutureAppointments.Name = "btnFutureAppointments";
			this.btnFutureAppointments.Size = new System.Drawing.Size(262, 22);
			this.btnFutureAppointments.StyleController = this.LayoutControl1;
			this.btnFutureAppointments.TabIndex = 69;
			this.btnFutureAppointments.Text = "Get Future Appointments";
			// 
			// LayoutControlItem34
			// 
			this.LayoutControlItem34.Control = this.PasswordEncryptedTextEdit;
			this.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34";
			this.LayoutControlItem34.Location = new System.Drawing.Point(0, 407);
			this.LayoutControlItem34.Name = "LayoutControlItem34";
			this.LayoutControlItem34.Size = new System.Drawing.Size(387, 24);
			this.LayoutControlItem34.TextSize = new System.Drawing.Size(50, 20);
			this.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
			// 
			// LayoutControlItem18
			// 
			this.LayoutControlItem18.Control = this.txtiCalFile;
			this.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18";
			this.LayoutControlItem18.Location = new System.Drawing.Point(0, 383);
			this.LayoutControlItem18.Name = "LayoutControlItem18";
			this.LayoutControlItem18.Size = new System.Drawing.Size(370, 24);
			this.LayoutControlItem18.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem18.TextVisible = false;
			// 
			// LayoutControlItem19
			// 
			this.LayoutControlItem19.Control = this.UserArgusPasswordTextEdit;
			this.LayoutControlItem19.CustomizationFormText = "Argus Password";
			this.LayoutControlItem19.Location = new System.Drawing.Point(0, 418);
			this.LayoutControlItem19.Name = "LayoutControlItem19";
			this.LayoutControlItem19.Size = new System.Drawing.Size(404, 30);
			this.LayoutControlItem19.Text = "Argus Password";
			this.LayoutControlItem19.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem17
			// 
			this.LayoutControlItem17.Control = this.ReferralNetPasswordTextEdit;
			this.LayoutControlItem17.CustomizationFormText = "ReferralNet Password";
			this.LayoutControlItem17.Location = new System.Drawing.Point(0, 358);
			this.LayoutControlItem17.Name = "LayoutControlItem17";
			this.LayoutControlItem17.Size = new System.Drawing.Size(404, 30);
			this.LayoutControlItem17.Text = "ReferralNet Password";
			this.LayoutControlItem17.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem8
			// 
			this.LayoutControlItem8.Control = this.ConfirmPasswordTextEdit;
			this.LayoutControlItem8.CustomizationFormText = "Confirm Password";
			this.LayoutControlItem8.Location = new System.Drawing.Point(0, 168);
			this.LayoutControlItem8.Name = "LayoutControlItem8";
			this.LayoutControlItem8.Size = new System.Drawing.Size(387, 24);
			this.LayoutControlItem8.Text = "Confirm Password";
			this.LayoutControlItem8.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem52
			// 
			this.LayoutControlItem52.Control = this.txtOnlineAppointmentDefaultDuration;
			this.LayoutControlItem52.CustomizationFormText = "Default Online Appointment Duration";
			this.LayoutControlItem52.Location = new System.Drawing.Point(0, 406);
			this.LayoutControlItem52.Name = "LayoutControlItem52";
			this.LayoutControlItem52.Size = new System.Drawing.Size(349, 24);
			this.LayoutControlItem52.Text = "Default Online Appointment Duration";
			this.LayoutControlItem52.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem51
			// 
			this.LayoutControlItem51.Control = this.chkOnlineApptBook;
			this.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51";
			this.LayoutControlItem51.Location = new System.Drawing.Point(0, 383);
			this.LayoutControlItem51.Name = "LayoutControlItem51";
			this.LayoutControlItem51.Size = new System.Drawing.Size(632, 23);
			this.LayoutControlItem51.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem51.TextVisible = false;
			// 
			// LayoutControlGroup1
			// 
			this.LayoutControlGroup1.CustomizationFormText = "Root";
			this.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.False;
			this.LayoutControlGroup1.GroupBordersVisible = false;
			this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.TabbedControlGroup1, this.lblCurrentlyEditing, this.lciDataNavigator });
			this.LayoutControlGroup1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup1.Name = "Root";
			this.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
			this.LayoutControlGroup1.Size = new System.Drawing.Size(546, 566);
			this.LayoutControlGroup1.TextVisible = false;
			// 
			// TabbedControlGroup1
			// 
			this.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1";
			this.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.True;
			this.TabbedControlGroup1.Location = new System.Drawing.Point(0, 23);
			this.TabbedControlGroup1.Name = "TabbedControlGroup1";
			this.TabbedControlGroup1.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
			this.TabbedControlGroup1.SelectedTabPage = this.lgrpUserDetails;
			this.TabbedControlGroup1.SelectedTabPageIndex = 0;
			this.TabbedControlGroup1.Size = new System.Drawing.Size(546, 543);
			this.TabbedControlGroup1.TabPages.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.lgrpUserDetails, this.lgrpBanking, this.lgrpGoogleCal, this.lgrpPermissions, this.lgrpProviderIDs, this.LayoutControlGroup3 });
			// 
			// lgrpPermissions
			// 
			this.lgrpPermissions.CustomizationFormText = "Permissions";
			this.lgrpPermissions.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.lciRole, this.LayoutControlItem35, this.LayoutControlItem28, this.LayoutControlItem10, this.EmptySpaceItem7, this.LayoutControlItem61, this.LayoutControlItem62 });
			this.lgrpPermissions.Location = new System.Drawing.Point(0, 0);
			this.lgrpPermissions.Name = "lgrpPermissions";
			this.lgrpPermissions.Size = new System.Drawing.Size(532, 503);
			this.lgrpPermissions.Text = "Permissions";
			// 
			// lciRole
			// 
			this.lciRole.Control = this.RoleIDLookupEdit;
			this.lciRole.CustomizationFormText = "Role";
			this.lciRole.Location = new System.Drawing.Point(0, 26);
			this.lciRole.Name = "lciRole";
			this.lciRole.Size = new System.Drawing.Size(421, 26);
			this.lciRole.Text = "Role";
			this.lciRole.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem35
			// 
			this.LayoutControlItem35.Control = this.chkEnabled;
			this.LayoutControlItem35.CustomizationFormText = "Account Enabled";
			this.LayoutControlItem35.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem35.Name = "LayoutControlItem35";
			this.LayoutControlItem35.Size = new System.Drawing.Size(266, 26);
			this.LayoutControlItem35.Text = "Account Enabled";
			this.LayoutControlItem35.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem28
			// 
			this.LayoutControlItem28.Control = this.txtWindowsUsername;
			this.LayoutControlItem28.CustomizationFormText = "Windows Username";
			this.LayoutControlItem28.Location = new System.Drawing.Point(0, 52);
			this.LayoutControlItem28.Name = "LayoutControlItem28";
			this.LayoutControlItem28.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem28.Text = "Windows Username";
			this.LayoutControlItem28.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem10
			// 
			this.LayoutControlItem10.Control = this.btnManagePermissions;
			this.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10";
			this.LayoutControlItem10.Location = new System.Drawing.Point(0, 76);
			this.LayoutControlItem10.Name = "LayoutControlItem10";
			this.LayoutControlItem10.Size = new System.Drawing.Size(532, 26);
			this.LayoutControlItem10.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem10.TextVisible = false;
			// 
			// EmptySpaceItem7
			// 
			this.EmptySpaceItem7.AllowHotTrack = false;
			this.EmptySpaceItem7.Location = new System.Drawing.Point(0, 102);
			this.EmptySpaceItem7.Name = "EmptySpaceItem7";
			this.EmptySpaceItem7.Size = new System.Drawing.Size(532, 401);
			this.EmptySpaceItem7.TextSize = new System.Drawing.Size(0, 0);
			// 
			// LayoutControlItem61
			// 
			this.LayoutControlItem61.Control = this.btnResetPermissionsForUser;
			this.LayoutControlItem61.Location = new System.Drawing.Point(421, 26);
			this.LayoutControlItem61.Name = "LayoutControlItem61";
			this.LayoutControlItem61.Size = new System.Drawing.Size(111, 26);
			this.LayoutControlItem61.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem61.TextVisible = false;
			// 
			// LayoutControlItem62
			// 
			this.LayoutControlItem62.Control = this.btnFutureAppointments;
			this.LayoutControlItem62.Location = new System.Drawing.Point(266, 0);
			this.LayoutControlItem62.Name = "LayoutControlItem62";
			this.LayoutControlItem62.Size = new System.Drawing.Size(266, 26);
			this.LayoutControlItem62.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.LayoutControlItem62.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem62.TextToControlDistance = 0;
			this.LayoutControlItem62.TextVisible = false;
			this.LayoutControlItem62.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization;
			// 
			// lgrpUserDetails
			// 
			this.lgrpUserDetails.CaptionImage = vellaLix.UI.My.Resources.Resources.user_16;
			this.lgrpUserDetails.CustomizationFormText = "User Details";
			this.lgrpUserDetails.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem1, this.LayoutControlItem3, this.LayoutControlItem4, this.LayoutControlItem5, this.LayoutControlItem6, this.LayoutControlItem7, this.LayoutControlItem22, this.LayoutControlItem25, this.LayoutControlItem24, this.LayoutControlItem42, this.LayoutControlItem15, this.LayoutControlItem9, this.LayoutControlItem23, this.LayoutControlItem26, this.LayoutControlItem53, this.LayoutControlItem43, this.LayoutControlItem2, this.lciSMSConfirmationTemplate, this.EmptySpaceItem2 });
			this.lgrpUserDetails.Location = new System.Drawing.Point(0, 0);
			this.lgrpUserDetails.Name = "lgrpUserDetails";
			this.lgrpUserDetails.OptionsItemText.TextToControlDistance = 5;
			this.lgrpUserDetails.Size = new System.Drawing.Size(532, 503);
			this.lgrpUserDetails.Text = "User Details";
			// 
			// LayoutControlItem1
			// 
			this.LayoutControlItem1.Control = this.UserIDTextEdit;
			this.LayoutControlItem1.CustomizationFormText = "UserID";
			this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem1.Name = "LayoutControlItem1";
			this.LayoutControlItem1.Size = new System.Drawing.Size(382, 24);
			this.LayoutControlItem1.Text = "UserID";
			this.LayoutControlItem1.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem3
			// 
			this.LayoutControlItem3.Control = this.UserFirstNameTextEdit;
			this.LayoutControlItem3.CustomizationFormText = "First Name";
			this.LayoutControlItem3.Location = new System.Drawing.Point(0, 24);
			this.LayoutControlItem3.Name = "LayoutControlItem3";
			this.LayoutControlItem3.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem3.Text = "First Name";
			this.LayoutControlItem3.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem4
			// 
			this.LayoutControlItem4.Control = this.UserLastNameTextEdit;
			this.LayoutControlItem4.CustomizationFormText = "Last Name";
			this.LayoutControlItem4.Location = new System.Drawing.Point(0, 48);
			this.LayoutControlItem4.Name = "LayoutControlItem4";
			this.LayoutControlItem4.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem4.Text = "Last Name";
			this.LayoutControlItem4.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem5
			// 
			this.LayoutControlItem5.Control = this.DateOfBirthDateEdit;
			this.LayoutControlItem5.CustomizationFormText = "Date of Birth";
			this.LayoutControlItem5.Location = new System.Drawing.Point(0, 72);
			this.LayoutControlItem5.Name = "LayoutControlItem5";
			this.LayoutControlItem5.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem5.Text = "Date of Birth";
			this.LayoutControlItem5.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem6
			// 
			this.LayoutControlItem6.Control = this.UserEmailAddressTextEdit;
			this.LayoutControlItem6.CustomizationFormText = "Email Address";
			this.LayoutControlItem6.Location = new System.Drawing.Point(0, 96);
			this.LayoutControlItem6.Name = "LayoutControlItem6";
			this.LayoutControlItem6.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem6.Text = "Email Address";
			this.LayoutControlItem6.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem7
			// 
			this.LayoutControlItem7.Control = this.UserPasswordTextEdit;
			this.LayoutControlItem7.CustomizationFormText = "Password";
			this.LayoutControlItem7.Location = new System.Drawing.Point(0, 120);
			this.LayoutControlItem7.Name = "LayoutControlItem7";
			this.LayoutControlItem7.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem7.Text = "Password";
			this.LayoutControlItem7.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem22
			// 
			this.LayoutControlItem22.Control = this.PractitionerQualifications1TextEdit;
			this.LayoutControlItem22.CustomizationFormText = "Practitioner Qualifications 1";
			this.LayoutControlItem22.Location = new System.Drawing.Point(0, 167);
			this.LayoutControlItem22.Name = "LayoutControlItem22";
			this.LayoutControlItem22.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem22.Text = "Practitioner Qualifications 1";
			this.LayoutControlItem22.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem25
			// 
			this.LayoutControlItem25.Control = this.PractitionerQualifications2TextEdit;
			this.LayoutControlItem25.CustomizationFormText = "Practitioner Qualifications 2";
			this.LayoutControlItem25.Location = new System.Drawing.Point(0, 191);
			this.LayoutControlItem25.Name = "LayoutControlItem25";
			this.LayoutControlItem25.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem25.Text = "Practitioner Qualifications 2";
			this.LayoutControlItem25.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem24
			// 
			this.LayoutControlItem24.Control = this.ReferralNetIDTextBox;
			this.LayoutControlItem24.CustomizationFormText = "ReferralNet ID (urn:refnet:)";
			this.LayoutControlItem24.Location = new System.Drawing.Point(0, 215);
			this.LayoutControlItem24.Name = "LayoutControlItem24";
			this.LayoutControlItem24.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem24.Text = "ReferralNet ID (exclude urn:refnet:)";
			this.LayoutControlItem24.TextSize = new System.Drawing.Size(176, 13);
			this.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
			// 
			// LayoutControlItem27
			// 
			this.LayoutControlItem27.Control = this.ArgusEmailAddressTextBox;
			this.LayoutControlItem27.CustomizationFormText = "Argus Email Address";
			this.LayoutControlItem27.Location = new System.Drawing.Point(0, 239);
			this.LayoutControlItem27.Name = "LayoutControlItem27";
			this.LayoutControlItem27.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem27.Text = "Argus Email Address";
			this.LayoutControlItem27.TextSize = new System.Drawing.Size(176, 13);
			this.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never;
			// 
			// LayoutControlItem42
			// 
			this.LayoutControlItem42.Control = this.ddTemplatesSMS;
			this.LayoutControlItem42.CustomizationFormText = "SMS Reminder Template";
			this.LayoutControlItem42.Location = new System.Drawing.Point(0, 263);
			this.LayoutControlItem42.Name = "LayoutControlItem42";
			this.LayoutControlItem42.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem42.Text = "SMS Appt Reminder Template";
			this.LayoutControlItem42.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem15
			// 
			this.LayoutControlItem15.Control = this.VelviTiaIDTextEdit;
			this.LayoutControlItem15.CustomizationFormText = "VelviTia ID";
			this.LayoutControlItem15.Location = new System.Drawing.Point(0, 239);
			this.LayoutControlItem15.Name = "LayoutControlItem15";
			this.LayoutControlItem15.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem15.Text = "VelviTia ID";
			this.LayoutControlItem15.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem9
			// 
			this.LayoutControlItem9.Control = this.MustChangePasswordAtLoginCheckEdit;
			this.LayoutControlItem9.CustomizationFormText = "Must change password at next Login";
			this.LayoutControlItem9.Location = new System.Drawing.Point(0, 144);
			this.LayoutControlItem9.Name = "LayoutControlItem9";
			this.LayoutControlItem9.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem9.Text = "Must change password at next Login";
			this.LayoutControlItem9.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem23
			// 
			this.LayoutControlItem23.Control = this.ceReceiveAppointmentChanges;
			this.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23";
			this.LayoutControlItem23.Location = new System.Drawing.Point(0, 359);
			this.LayoutControlItem23.Name = "LayoutControlItem23";
			this.LayoutControlItem23.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem23.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem23.TextVisible = false;
			// 
			// LayoutControlItem26
			// 
			this.LayoutControlItem26.Control = this.ceSendDailyTaskList;
			this.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26";
			this.LayoutControlItem26.Location = new System.Drawing.Point(0, 382);
			this.LayoutControlItem26.Name = "LayoutControlItem26";
			this.LayoutControlItem26.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem26.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem26.TextVisible = false;
			// 
			// LayoutControlItem53
			// 
			this.LayoutControlItem53.Control = this.HealthIdentifierTextEdit;
			this.LayoutControlItem53.CustomizationFormText = "Health Provider Identifier (HPI-I)";
			this.LayoutControlItem53.Location = new System.Drawing.Point(0, 335);
			this.LayoutControlItem53.Name = "LayoutControlItem53";
			this.LayoutControlItem53.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem53.Text = "Health Provider Identifier (HPI-I)";
			this.LayoutControlItem53.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem43
			// 
			this.LayoutControlItem43.Control = this.ddTemplatesEmail;
			this.LayoutControlItem43.CustomizationFormText = "Email Reminder Template";
			this.LayoutControlItem43.Location = new System.Drawing.Point(0, 311);
			this.LayoutControlItem43.Name = "LayoutControlItem43";
			this.LayoutControlItem43.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem43.Text = "Email Appt Reminder Template";
			this.LayoutControlItem43.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem2
			// 
			this.LayoutControlItem2.Control = this.UserTitleGUIDLookUpEdit;
			this.LayoutControlItem2.CustomizationFormText = "Title";
			this.LayoutControlItem2.Location = new System.Drawing.Point(382, 0);
			this.LayoutControlItem2.MaxSize = new System.Drawing.Size(150, 24);
			this.LayoutControlItem2.MinSize = new System.Drawing.Size(150, 24);
			this.LayoutControlItem2.Name = "LayoutControlItem2";
			this.LayoutControlItem2.Size = new System.Drawing.Size(150, 24);
			this.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem2.Text = "Title";
			this.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.LayoutControlItem2.TextSize = new System.Drawing.Size(50, 13);
			this.LayoutControlItem2.TextToControlDistance = 5;
			// 
			// lciSMSConfirmationTemplate
			// 
			this.lciSMSConfirmationTemplate.Control = this.ddTemplatesSMSConfirmation;
			this.lciSMSConfirmationTemplate.Location = new System.Drawing.Point(0, 287);
			this.lciSMSConfirmationTemplate.Name = "lciSMSConfirmationTemplate";
			this.lciSMSConfirmationTemplate.Size = new System.Drawing.Size(532, 24);
			this.lciSMSConfirmationTemplate.Text = "SMS Appt Confirmation Template";
			this.lciSMSConfirmationTemplate.TextSize = new System.Drawing.Size(176, 13);
			// 
			// EmptySpaceItem2
			// 
			this.EmptySpaceItem2.AllowHotTrack = false;
			this.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
			this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 405);
			this.EmptySpaceItem2.MinSize = new System.Drawing.Size(104, 24);
			this.EmptySpaceItem2.Name = "EmptySpaceItem2";
			this.EmptySpaceItem2.Size = new System.Drawing.Size(532, 98);
			this.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
			// 
			// lgrpBanking
			// 
			this.lgrpBanking.CaptionImage = vellaLix.UI.My.Resources.Resources.taxes_16;
			this.lgrpBanking.CustomizationFormText = "Banking";
			this.lgrpBanking.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem37, this.LayoutControlItem36, this.LayoutControlItem40, this.lgrpUserBankingDetails, this.LayoutControlItem58, this.lciUserTyroMerchantID, this.LayoutControlItem59, this.EmptySpaceItem5 });
			this.lgrpBanking.Location = new System.Drawing.Point(0, 0);
			this.lgrpBanking.Name = "lgrpBanking";
			this.lgrpBanking.OptionsItemText.TextToControlDistance = 5;
			this.lgrpBanking.Size = new System.Drawing.Size(532, 503);
			this.lgrpBanking.Text = "Banking";
			// 
			// LayoutControlItem37
			// 
			this.LayoutControlItem37.Control = this.txtUserABN;
			this.LayoutControlItem37.CustomizationFormText = "User ABN";
			this.LayoutControlItem37.Location = new System.Drawing.Point(0, 23);
			this.LayoutControlItem37.Name = "LayoutControlItem37";
			this.LayoutControlItem37.Size = new System.Drawing.Size(532, 24);
			this.LayoutControlItem37.Text = "User ABN";
			this.LayoutControlItem37.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem36
			// 
			this.LayoutControlItem36.Control = this.chkUseBusinessABN;
			this.LayoutControlItem36.CustomizationFormText = "Use Business ABN/Reg Code";
			this.LayoutControlItem36.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem36.Name = "LayoutControlItem36";
			this.LayoutControlItem36.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem36.Text = "Use Business ABN/Reg Code";
			this.LayoutControlItem36.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem40
			// 
			this.LayoutControlItem40.Control = this.chkUseBusinessBankingInfo;
			this.LayoutControlItem40.CustomizationFormText = "Use Business Banking Details";
			this.LayoutControlItem40.Location = new System.Drawing.Point(0, 47);
			this.LayoutControlItem40.Name = "LayoutControlItem40";
			this.LayoutControlItem40.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem40.Text = "Use Business Banking Details";
			this.LayoutControlItem40.TextSize = new System.Drawing.Size(176, 13);
			// 
			// lgrpUserBankingDetails
			// 
			this.lgrpUserBankingDetails.CustomizationFormText = "User Banking Details";
			this.lgrpUserBankingDetails.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem11, this.LayoutControlItem12, this.LayoutControlItem13, this.LayoutControlItem14 });
			this.lgrpUserBankingDetails.Location = new System.Drawing.Point(0, 70);
			this.lgrpUserBankingDetails.Name = "lgrpUserBankingDetails";
			this.lgrpUserBankingDetails.OptionsItemText.TextToControlDistance = 5;
			this.lgrpUserBankingDetails.OptionsToolTip.IconToolTip = "Merges the Users details into Invoices";
			this.lgrpUserBankingDetails.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.lgrpUserBankingDetails.OptionsToolTip.IconToolTipTitle = "Users Banking Details";
			this.lgrpUserBankingDetails.Size = new System.Drawing.Size(532, 139);
			this.lgrpUserBankingDetails.Text = "User Banking Details";
			// 
			// LayoutControlItem11
			// 
			this.LayoutControlItem11.Control = this.txtUserBSB;
			this.LayoutControlItem11.CustomizationFormText = "User BSB";
			this.LayoutControlItem11.Location = new System.Drawing.Point(0, 24);
			this.LayoutControlItem11.Name = "LayoutControlItem11";
			this.LayoutControlItem11.Size = new System.Drawing.Size(508, 24);
			this.LayoutControlItem11.Text = "Account B.S.B. Number";
			this.LayoutControlItem11.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem12
			// 
			this.LayoutControlItem12.Control = this.txtUserAccountNumber;
			this.LayoutControlItem12.CustomizationFormText = "User Account No";
			this.LayoutControlItem12.Location = new System.Drawing.Point(0, 48);
			this.LayoutControlItem12.Name = "LayoutControlItem12";
			this.LayoutControlItem12.Size = new System.Drawing.Size(508, 24);
			this.LayoutControlItem12.Text = "Account Number";
			this.LayoutControlItem12.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem13
			// 
			this.LayoutControlItem13.Control = this.txtUserAccountName;
			this.LayoutControlItem13.CustomizationFormText = "Account Name";
			this.LayoutControlItem13.Location = new System.Drawing.Point(0, 72);
			this.LayoutControlItem13.Name = "LayoutControlItem13";
			this.LayoutControlItem13.Size = new System.Drawing.Size(508, 24);
			this.LayoutControlItem13.Text = "Account Name";
			this.LayoutControlItem13.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem14
			// 
			this.LayoutControlItem14.Control = this.txtUserBankBranch;
			this.LayoutControlItem14.CustomizationFormText = "Bank Branch";
			this.LayoutControlItem14.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem14.Name = "LayoutControlItem14";
			this.LayoutControlItem14.Size = new System.Drawing.Size(508, 24);
			this.LayoutControlItem14.Text = "Bank Suburb/Branch";
			this.LayoutControlItem14.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem58
			// 
			this.LayoutControlItem58.Control = this.chkTyroMerchantID;
			this.LayoutControlItem58.Location = new System.Drawing.Point(0, 291);
			this.LayoutControlItem58.Name = "LayoutControlItem58";
			this.LayoutControlItem58.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem58.Text = "Use Business Tyro Merchant ID";
			this.LayoutControlItem58.TextSize = new System.Drawing.Size(176, 13);
			// 
			// lciUserTyroMerchantID
			// 
			this.lciUserTyroMerchantID.Control = this.txtUserTyroMerchantID;
			this.lciUserTyroMerchantID.Location = new System.Drawing.Point(0, 314);
			this.lciUserTyroMerchantID.Name = "lciUserTyroMerchantID";
			this.lciUserTyroMerchantID.Size = new System.Drawing.Size(532, 24);
			this.lciUserTyroMerchantID.Text = "Tyro Merchant ID";
			this.lciUserTyroMerchantID.TextSize = new System.Drawing.Size(176, 13);
			// 
			// LayoutControlItem59
			// 
			this.LayoutControlItem59.Control = this.LabelControl2;
			this.LayoutControlItem59.Location = new System.Drawing.Point(0, 209);
			this.LayoutControlItem59.Name = "LayoutControlItem59";
			this.LayoutControlItem59.Size = new System.Drawing.Size(532, 82);
			this.LayoutControlItem59.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem59.TextVisible = false;
			// 
			// EmptySpaceItem5
			// 
			this.EmptySpaceItem5.AllowHotTrack = false;
			this.EmptySpaceItem5.Location = new System.Drawing.Point(0, 338);
			this.EmptySpaceItem5.Name = "EmptySpaceItem5";
			this.EmptySpaceItem5.Size = new System.Drawing.Size(532, 165);
			this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
			// 
			// lgrpGoogleCal
			// 
			this.lgrpGoogleCal.CaptionImage = vellaLix.UI.My.Resources.Resources.google;
			this.lgrpGoogleCal.CustomizationFormText = "Google Calendar";
			this.lgrpGoogleCal.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem21, this.LayoutControlItem29, this.grpGoogleCalSync, this.LayoutControlItem60 });
			this.lgrpGoogleCal.Location = new System.Drawing.Point(0, 0);
			this.lgrpGoogleCal.Name = "lgrpGoogleCal";
			this.lgrpGoogleCal.Size = new System.Drawing.Size(532, 503);
			this.lgrpGoogleCal.Text = "Google";
			// 
			// LayoutControlItem21
			// 
			this.LayoutControlItem21.Control = this.LabelControl1;
			this.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21";
			this.LayoutControlItem21.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem21.Name = "LayoutControlItem21";
			this.LayoutControlItem21.Size = new System.Drawing.Size(532, 121);
			this.LayoutControlItem21.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem21.TextVisible = false;
			// 
			// LayoutControlItem29
			// 
			this.LayoutControlItem29.Control = this.chkEnableGCalSync;
			this.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29";
			this.LayoutControlItem29.Location = new System.Drawing.Point(0, 121);
			this.LayoutControlItem29.Name = "LayoutControlItem29";
			this.LayoutControlItem29.Size = new System.Drawing.Size(272, 26);
			this.LayoutControlItem29.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem29.TextVisible = false;
			// 
			// grpGoogleCalSync
			// 
			this.grpGoogleCalSync.CustomizationFormText = "LayoutControlGroup3";
			this.grpGoogleCalSync.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem30, this.LayoutControlItem31, this.LayoutControlItem32, this.LayoutControlItem33, this.LayoutControlItem38, this.LayoutControlItem39, this.LayoutControlItem41, this.LayoutControlItem44, this.LayoutControlGroup4, this.LayoutControlItem50 });
			this.grpGoogleCalSync.Location = new System.Drawing.Point(0, 147);
			this.grpGoogleCalSync.Name = "grpGoogleCalSync";
			this.grpGoogleCalSync.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
			this.grpGoogleCalSync.Size = new System.Drawing.Size(532, 356);
			this.grpGoogleCalSync.TextVisible = false;
			// 
			// LayoutControlItem30
			// 
			this.LayoutControlItem30.Control = this.txtU;
			this.LayoutControlItem30.CustomizationFormText = "1 - Google Login";
			this.LayoutControlItem30.Image = vellaLix.UI.My.Resources.Resources.info_16;
			this.LayoutControlItem30.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
			this.LayoutControlItem30.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem30.MaxSize = new System.Drawing.Size(0, 24);
			this.LayoutControlItem30.MinSize = new System.Drawing.Size(205, 24);
			this.LayoutControlItem30.Name = "LayoutControlItem30";
			this.LayoutControlItem30.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem30.OptionsToolTip.ToolTip = "The login name for your Google Account (must be the full email address inc. @gma" + "il.com)";
			this.LayoutControlItem30.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem30.OptionsToolTip.ToolTipTitle = "Google Calendar Help";
			this.LayoutControlItem30.Size = new System.Drawing.Size(518, 24);
			this.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem30.Text = "1 - Google Login";
			this.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.LayoutControlItem30.TextSize = new System.Drawing.Size(120, 16);
			this.LayoutControlItem30.TextToControlDistance = 5;
			// 
			// LayoutControlItem31
			// 
			this.LayoutControlItem31.Control = this.btnGetAccessCode;
			this.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31";
			this.LayoutControlItem31.Location = new System.Drawing.Point(0, 24);
			this.LayoutControlItem31.MaxSize = new System.Drawing.Size(0, 26);
			this.LayoutControlItem31.MinSize = new System.Drawing.Size(110, 26);
			this.LayoutControlItem31.Name = "LayoutControlItem31";
			this.LayoutControlItem31.Size = new System.Drawing.Size(518, 26);
			this.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem31.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem31.TextVisible = false;
			// 
			// LayoutControlItem32
			// 
			this.LayoutControlItem32.Control = this.txtP;
			this.LayoutControlItem32.CustomizationFormText = "3 - Access Code";
			this.LayoutControlItem32.Image = vellaLix.UI.My.Resources.Resources.info_16;
			this.LayoutControlItem32.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
			this.LayoutControlItem32.Location = new System.Drawing.Point(0, 50);
			this.LayoutControlItem32.MaxSize = new System.Drawing.Size(0, 32);
			this.LayoutControlItem32.MinSize = new System.Drawing.Size(229, 32);
			this.LayoutControlItem32.Name = "LayoutControlItem32";
			this.LayoutControlItem32.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem32.OptionsToolTip.ToolTip = "The Access Code shown on the Google site when you click \'Get Access Code\' and lo" + "gin to Google";
			this.LayoutControlItem32.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem32.OptionsToolTip.ToolTipTitle = "Google Calendar Help";
			this.LayoutControlItem32.Size = new System.Drawing.Size(518, 32);
			this.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem32.Text = "3 - Access Code";
			this.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.LayoutControlItem32.TextSize = new System.Drawing.Size(120, 20);
			this.LayoutControlItem32.TextToControlDistance = 5;
			// 
			// LayoutControlItem33
			// 
			this.LayoutControlItem33.Control = this.lnkGoogle;
			this.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33";
			this.LayoutControlItem33.Location = new System.Drawing.Point(0, 127);
			this.LayoutControlItem33.MaxSize = new System.Drawing.Size(0, 24);
			this.LayoutControlItem33.MinSize = new System.Drawing.Size(54, 24);
			this.LayoutControlItem33.Name = "LayoutControlItem33";
			this.LayoutControlItem33.Size = new System.Drawing.Size(518, 24);
			this.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem33.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem33.TextVisible = false;
			// 
			// LayoutControlItem38
			// 
			this.LayoutControlItem38.Control = this.btnTestConnection;
			this.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38";
			this.LayoutControlItem38.Location = new System.Drawing.Point(0, 151);
			this.LayoutControlItem38.MaxSize = new System.Drawing.Size(0, 26);
			this.LayoutControlItem38.MinSize = new System.Drawing.Size(107, 26);
			this.LayoutControlItem38.Name = "LayoutControlItem38";
			this.LayoutControlItem38.Size = new System.Drawing.Size(518, 26);
			this.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem38.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem38.TextVisible = false;
			// 
			// LayoutControlItem39
			// 
			this.LayoutControlItem39.Control = this.btnCheckCalendarID;
			this.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39";
			this.LayoutControlItem39.Location = new System.Drawing.Point(0, 177);
			this.LayoutControlItem39.MaxSize = new System.Drawing.Size(0, 26);
			this.LayoutControlItem39.MinSize = new System.Drawing.Size(165, 26);
			this.LayoutControlItem39.Name = "LayoutControlItem39";
			this.LayoutControlItem39.Size = new System.Drawing.Size(518, 26);
			this.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem39.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem39.TextVisible = false;
			// 
			// LayoutControlItem41
			// 
			this.LayoutControlItem41.Control = this.txtDaysBack;
			this.LayoutControlItem41.CustomizationFormText = "Days in Arrears (max=30)";
			this.LayoutControlItem41.Location = new System.Drawing.Point(0, 203);
			this.LayoutControlItem41.Name = "LayoutControlItem41";
			this.LayoutControlItem41.Size = new System.Drawing.Size(232, 24);
			this.LayoutControlItem41.Text = "Days in Arrears (max=30)";
			this.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.LayoutControlItem41.TextSize = new System.Drawing.Size(125, 13);
			this.LayoutControlItem41.TextToControlDistance = 5;
			// 
			// LayoutControlItem44
			// 
			this.LayoutControlItem44.Control = this.txtDaysFwd;
			this.LayoutControlItem44.CustomizationFormText = "Days in Advance (max=180)";
			this.LayoutControlItem44.Location = new System.Drawing.Point(232, 203);
			this.LayoutControlItem44.Name = "LayoutControlItem44";
			this.LayoutControlItem44.Size = new System.Drawing.Size(286, 24);
			this.LayoutControlItem44.Text = "Days in Advance (max=180)";
			this.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.LayoutControlItem44.TextSize = new System.Drawing.Size(137, 13);
			this.LayoutControlItem44.TextToControlDistance = 5;
			// 
			// LayoutControlGroup4
			// 
			this.LayoutControlGroup4.CustomizationFormText = "Include in Google Sync:";
			this.LayoutControlGroup4.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem45, this.LayoutControlItem46, this.LayoutControlItem47, this.LayoutControlItem48, this.LayoutControlItem49, this.EmptySpaceItem6 });
			this.LayoutControlGroup4.Location = new System.Drawing.Point(0, 227);
			this.LayoutControlGroup4.Name = "LayoutControlGroup4";
			this.LayoutControlGroup4.Padding = new DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4);
			this.LayoutControlGroup4.Size = new System.Drawing.Size(518, 115);
			this.LayoutControlGroup4.Text = "Include in Google Sync:";
			// 
			// LayoutControlItem45
			// 
			this.LayoutControlItem45.Control = this.chkIncPhone;
			this.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45";
			this.LayoutControlItem45.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem45.Name = "LayoutControlItem45";
			this.LayoutControlItem45.Size = new System.Drawing.Size(221, 23);
			this.LayoutControlItem45.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem45.TextVisible = false;
			// 
			// LayoutControlItem46
			// 
			this.LayoutControlItem46.Control = this.chkIncApptNotes;
			this.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46";
			this.LayoutControlItem46.Location = new System.Drawing.Point(221, 0);
			this.LayoutControlItem46.Name = "LayoutControlItem46";
			this.LayoutControlItem46.Size = new System.Drawing.Size(283, 23);
			this.LayoutControlItem46.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem46.TextVisible = false;
			// 
			// LayoutControlItem47
			// 
			this.LayoutControlItem47.Control = this.chkIncEmail;
			this.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47";
			this.LayoutControlItem47.Location = new System.Drawing.Point(0, 23);
			this.LayoutControlItem47.Name = "LayoutControlItem47";
			this.LayoutControlItem47.Size = new System.Drawing.Size(221, 23);
			this.LayoutControlItem47.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem47.TextVisible = false;
			// 
			// LayoutControlItem48
			// 
			this.LayoutControlItem48.Control = this.chkIncConsultType;
			this.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48";
			this.LayoutControlItem48.Location = new System.Drawing.Point(221, 23);
			this.LayoutControlItem48.Name = "LayoutControlItem48";
			this.LayoutControlItem48.Size = new System.Drawing.Size(283, 23);
			this.LayoutControlItem48.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem48.TextVisible = false;
			// 
			// LayoutControlItem49
			// 
			this.LayoutControlItem49.Control = this.chkIncReferralQty;
			this.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49";
			this.LayoutControlItem49.Location = new System.Drawing.Point(0, 46);
			this.LayoutControlItem49.Name = "LayoutControlItem49";
			this.LayoutControlItem49.Size = new System.Drawing.Size(504, 23);
			this.LayoutControlItem49.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem49.TextVisible = false;
			// 
			// EmptySpaceItem6
			// 
			this.EmptySpaceItem6.AllowHotTrack = false;
			this.EmptySpaceItem6.Location = new System.Drawing.Point(0, 69);
			this.EmptySpaceItem6.Name = "EmptySpaceItem6";
			this.EmptySpaceItem6.Size = new System.Drawing.Size(504, 13);
			this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
			// 
			// LayoutControlItem50
			// 
			this.LayoutControlItem50.Control = this.txtCalURL;
			this.LayoutControlItem50.CustomizationFormText = "4 - Google Calendar ID";
			this.LayoutControlItem50.Image = vellaLix.UI.My.Resources.Resources.info_16;
			this.LayoutControlItem50.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight;
			this.LayoutControlItem50.Location = new System.Drawing.Point(0, 82);
			this.LayoutControlItem50.Name = "LayoutControlItem50";
			this.LayoutControlItem50.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem50.OptionsToolTip.ToolTip = "Your Google Calendar ID for the Calendar you wish to view your vellaLix Appoin" + "tments in";
			this.LayoutControlItem50.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information;
			this.LayoutControlItem50.OptionsToolTip.ToolTipTitle = "Google Calendar Help";
			this.LayoutControlItem50.Size = new System.Drawing.Size(518, 45);
			this.LayoutControlItem50.Text = "4 - Google Calendar ID";
			this.LayoutControlItem50.TextLocation = DevExpress.Utils.Locations.Top;
			this.LayoutControlItem50.TextSize = new System.Drawing.Size(176, 16);
			// 
			// LayoutControlItem60
			// 
			this.LayoutControlItem60.Control = this.btnClearCredentials;
			this.LayoutControlItem60.Location = new System.Drawing.Point(272, 121);
			this.LayoutControlItem60.Name = "LayoutControlItem60";
			this.LayoutControlItem60.Size = new System.Drawing.Size(260, 26);
			this.LayoutControlItem60.Text = "Clear Credentials";
			this.LayoutControlItem60.TextSize = new System.Drawing.Size(176, 13);
			// 
			// lgrpProviderIDs
			// 
			this.lgrpProviderIDs.CustomizationFormText = "Provider IDs";
			this.lgrpProviderIDs.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem16, this.LayoutControlGroup2 });
			this.lgrpProviderIDs.Location = new System.Drawing.Point(0, 0);
			this.lgrpProviderIDs.Name = "lgrpProviderIDs";
			this.lgrpProviderIDs.Size = new System.Drawing.Size(532, 503);
			this.lgrpProviderIDs.Text = "Provider IDs";
			// 
			// LayoutControlItem16
			// 
			this.LayoutControlItem16.Control = this.LabelControl8;
			this.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16";
			this.LayoutControlItem16.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem16.Name = "LayoutControlItem16";
			this.LayoutControlItem16.Size = new System.Drawing.Size(532, 30);
			this.LayoutControlItem16.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem16.TextVisible = false;
			// 
			// LayoutControlGroup2
			// 
			this.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2";
			this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem20 });
			this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 30);
			this.LayoutControlGroup2.Name = "LayoutControlGroup2";
			this.LayoutControlGroup2.Size = new System.Drawing.Size(532, 473);
			this.LayoutControlGroup2.TextVisible = false;
			// 
			// LayoutControlItem20
			// 
			this.LayoutControlItem20.Control = this.grdMultipleProviderIDs;
			this.LayoutControlItem20.CustomizationFormText = "LayoutControlItem20";
			this.LayoutControlItem20.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem20.Name = "LayoutControlItem20";
			this.LayoutControlItem20.Size = new System.Drawing.Size(508, 449);
			this.LayoutControlItem20.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem20.TextVisible = false;
			// 
			// LayoutControlGroup3
			// 
			this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem55, this.lgrpUserMedicareCertificate });
			this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlGroup3.Name = "LayoutControlGroup3";
			this.LayoutControlGroup3.Size = new System.Drawing.Size(532, 503);
			this.LayoutControlGroup3.Text = "Medicare";
			// 
			// LayoutControlItem55
			// 
			this.LayoutControlItem55.Control = this.chkUseBusinessMedicareCertificate;
			this.LayoutControlItem55.CustomizationFormText = "Use Business Medicare Certificate";
			this.LayoutControlItem55.Location = new System.Drawing.Point(0, 0);
			this.LayoutControlItem55.Name = "LayoutControlItem55";
			this.LayoutControlItem55.Size = new System.Drawing.Size(532, 23);
			this.LayoutControlItem55.Text = "Use Business Medicare Certificate";
			this.LayoutControlItem55.TextSize = new System.Drawing.Size(176, 13);
			// 
			// lgrpUserMedicareCertificate
			// 
			this.lgrpUserMedicareCertificate.CustomizationFormText = "User Medicare Certificate";
			this.lgrpUserMedicareCertificate.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] { this.LayoutControlItem54, this.LayoutControlItem56, this.lblCertificateExplain, this.EmptySpaceItem3, this.LayoutControlItem57, this.EmptySpaceItem4 });
			this.lgrpUserMedicareCertificate.Location = new System.Drawing.Point(0, 23);
			this.lgrpUserMedicareCertificate.Name = "lgrpUserMedicareCertificate";
			this.lgrpUserMedicareCertificate.Size = new System.Drawing.Size(532, 480);
			this.lgrpUserMedicareCertificate.Text = "User Medicare Certificate";
			// 
			// LayoutControlItem54
			// 
			this.LayoutControlItem54.Control = this.btnInstallUserMedicareCert;
			this.LayoutControlItem54.CustomizationFormText = "LayoutControlItem54";
			this.LayoutControlItem54.Location = new System.Drawing.Point(228, 62);
			this.LayoutControlItem54.Name = "LayoutControlItem54";
			this.LayoutControlItem54.Size = new System.Drawing.Size(280, 26);
			this.LayoutControlItem54.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem54.TextVisible = false;
			// 
			// LayoutControlItem56
			// 
			this.LayoutControlItem56.Control = this.lblUserCertificateInstalled;
			this.LayoutControlItem56.CustomizationFormText = "LayoutControlItem56";
			this.LayoutControlItem56.Location = new System.Drawing.Point(0, 62);
			this.LayoutControlItem56.MinSize = new System.Drawing.Size(65, 17);
			this.LayoutControlItem56.Name = "LayoutControlItem56";
			this.LayoutControlItem56.Size = new System.Drawing.Size(228, 26);
			this.LayoutControlItem56.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.LayoutControlItem56.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.LayoutControlItem56.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem56.TextToControlDistance = 0;
			this.LayoutControlItem56.TextVisible = false;
			// 
			// lblCertificateExplain
			// 
			this.lblCertificateExplain.AllowHotTrack = false;
			this.lblCertificateExplain.AppearanceItemCaption.Options.UseTextOptions = true;
			this.lblCertificateExplain.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
			this.lblCertificateExplain.CustomizationFormText = "lblCertificateExplain";
			this.lblCertificateExplain.Location = new System.Drawing.Point(0, 0);
			this.lblCertificateExplain.MinSize = new System.Drawing.Size(54, 24);
			this.lblCertificateExplain.Name = "lblCertificateExplain";
			this.lblCertificateExplain.Size = new System.Drawing.Size(508, 62);
			this.lblCertificateExplain.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
			this.lblCertificateExplain.Text = resources.GetString("lblCertificateExplain.Text");
			this.lblCertificateExplain.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
			this.lblCertificateExplain.TextSize = new System.Drawing.Size(50, 20);
			// 
			// EmptySpaceItem3
			// 
			this.EmptySpaceItem3.AllowHotTrack = false;
			this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
			this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 114);
			this.EmptySpaceItem3.Name = "EmptySpaceItem3";
			this.EmptySpaceItem3.Size = new System.Drawing.Size(508, 323);
			this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
			// 
			// LayoutControlItem57
			// 
			this.LayoutControlItem57.Control = this.btnCheckCertificate;
			this.LayoutControlItem57.Location = new System.Drawing.Point(228, 88);
			this.LayoutControlItem57.Name = "LayoutControlItem57";
			this.LayoutControlItem57.Size = new System.Drawing.Size(280, 26);
			this.LayoutControlItem57.TextSize = new System.Drawing.Size(0, 0);
			this.LayoutControlItem57.TextVisible = false;
			// 
			// EmptySpaceItem4
			// 
			this.EmptySpaceItem4.AllowHotTrack = false;
			this.EmptySpaceItem4.Location = new System.Drawing.Point(0, 88);
			this.EmptySpaceItem4.Name = "EmptySpaceItem4";
			this.EmptySpaceItem4.Size = new System.Drawing.Size(228, 26);
			this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
			// 
			// lblCurrentlyEditing
			// 
			this.lblCurrentlyEditing.AllowHotTrack = false;
			this.lblCurrentlyEditing.AllowHtmlStringInCaption = true;
			this.lblCurrentlyEditing.AppearanceItemCaption.Font = new System.Drawing.Font("Tahoma", 8.25f, System.Drawing.FontStyle.Bold);
			this.lblCurrentlyEditing.AppearanceItemCaption.Options.UseFont = true;
			this.lblCurrentlyEditing.AppearanceItemCaption.Options.UseTextOptions = true;
			this.lblCurrentlyEditing.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
			this.lblCurrentlyEditing.CustomizationFormText = "Selected User: ";
			this.lblCurrentlyEditing.Location = new System.Drawing.Point(0, 0);
			this.lblCurrentlyEditing.Name = "lblCurrentlyEditing";
			this.lblCurrentlyEditing.Size = new System.Drawing.Size(451, 23);
			this.lblCurrentlyEditing.Text = "Selected User: ";
			this.lblCurrentlyEditing.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
			this.lblCurrentlyEditing.TextSize = new System.Drawing.Size(84, 13);
			// 
			// lciDataNavigator
			// 
			this.lciDataNavigator.Control = this.UsersDataNavigator;
			this.lciDataNavigator.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter;
			this.lciDataNavigator.CustomizationFormText = "LayoutControlItem39";
			this.lciDataNavigator.Location = new System.Drawing.Point(451, 0);
			this.lciDataNavigator.Name = "lciDataNavigator";
			this.lciDataNavigator.Size = new System.Drawing.Size(95, 23);
			this.lciDataNavigator.TextSize = new System.Drawing.Size(0, 0);
			this.lciDataNavigator.TextVisible = false;
			// 
			// xpcUserPermissions
			// 
			this.xpcUserPermissions.ObjectType = typeof(vellaLix.Data.UserPermissions);
			// 
			// xpcPermissions
			// 
			this.xpcPermissions.ObjectType = typeof(vellaLix.Data.Permissions);
			// 
			// DxErrorProvider1
			// 
			this.DxErrorProvider1.ContainerControl = this;
			// 
			// Options_Users
			// 
			this.AutoSizeMode = AutoSizeMode.GrowAndShrink;
			this.Controls.Add(this.LayoutControl1);
			this.Name = "Options_Users";
			this.Size = new System.Drawing.Size(546, 566);
			((System.ComponentModel.ISupportInitialize)this.ProviderActiveCheckEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserTitleGUIDLookUpEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UsersBindingSource).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
			this.LayoutControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)this.txtiCalFile.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserArgusPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtOnlineAppointmentDefaultDuration.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkOnlineApptBook.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesSMSConfirmation.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserTyroMerchantID.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkTyroMerchantID.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessMedicareCertificate.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grdMultipleProviderIDs).EndInit();
			((System.ComponentModel.ISupportInitialize)this.gvPractitionerProviders).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LocationLookupEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.HealthFundLookupEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.AuthGroupLookUpEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerLookupEdit).EndInit();
			((System.ComponentModel.ISupportInitialize)this.RoleIDLookupEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.xpcRoles).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncReferralQty.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.HealthIdentifierTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncConsultType.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncEmail.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncApptNotes.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkIncPhone.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtDaysFwd.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtDaysBack.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ImageCollection1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lnkGoogle.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkEnableGCalSync.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ceSendDailyTaskList.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ceReceiveAppointmentChanges.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.VelviTiaIDTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesEmail.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ddTemplatesSMS.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.MustChangePasswordAtLoginCheckEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserBankBranch.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserEmailAddressTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserAccountName.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessBankingInfo.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserAccountNumber.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PasswordEncryptedTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ConfirmPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserBSB.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserPasswordTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtUserABN.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkUseBusinessABN.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.chkEnabled.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserLastNameTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserFirstNameTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.txtWindowsUsername.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ArgusEmailAddressTextBox.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.DateOfBirthDateEdit.Properties.CalendarTimeProperties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.DateOfBirthDateEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerQualifications2TextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.ReferralNetIDTextBox.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.UserIDTextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.PractitionerQualifications1TextEdit.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem34).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem52).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem51).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpPermissions).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciRole).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem35).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem28).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem7).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem61).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem62).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserDetails).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem24).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem27).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem42).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem23).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem26).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem53).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem43).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciSMSConfirmationTemplate).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpBanking).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem37).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem36).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem40).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserBankingDetails).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem58).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciUserTyroMerchantID).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem59).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpGoogleCal).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem29).EndInit();
			((System.ComponentModel.ISupportInitialize)this.grpGoogleCalSync).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem30).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem31).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem32).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem33).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem38).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem39).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem41).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem44).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem45).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem46).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem47).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem48).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem49).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem50).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem60).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpProviderIDs).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem55).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lgrpUserMedicareCertificate).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem54).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem56).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lblCertificateExplain).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
			((System.ComponentModel.ISupportInitialize)this.LayoutControlItem57).EndInit();
			((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lblCurrentlyEditing).EndInit();
			((System.ComponentModel.ISupportInitialize)this.lciDataNavigator).EndInit();
			((System.ComponentModel.ISupportInitialize)this.xpcUserPermissions).EndInit();
			((System.ComponentModel.ISupportInitialize)this.xpcPermissions).EndInit();
			((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).EndInit();
			this.ResumeLayout(false);
		}
	}
}
