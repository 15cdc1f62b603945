Namespace vellaLix.UI
Partial Class Options_Users
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options_Users))
            Dim GridFormatRule1 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
            Dim FormatConditionRuleValue1 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
            Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
            Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
            Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
            Me.colActive = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.ProviderActiveCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
            Me.UserTitleGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
            Me.UsersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
            Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
            Me.txtiCalFile = New DevExpress.XtraEditors.TextEdit()
            Me.ReferralNetPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.txtOnlineAppointmentDefaultDuration = New DevExpress.XtraEditors.SpinEdit()
            Me.chkOnlineApptBook = New DevExpress.XtraEditors.CheckEdit()
            Me.UserArgusPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.lgrpUserMedicareCertificate = New DevExpress.XtraEditors.GroupControl()
            Me.btnCheckCertificate = New DevExpress.XtraEditors.SimpleButton()
            Me.btnInstallUserMedicareCert = New DevExpress.XtraEditors.SimpleButton()
            Me.lblUserCertificateInstalled = New DevExpress.XtraEditors.LabelControl()
            Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
            Me.btnResetPermissionsForUser = New DevExpress.XtraEditors.SimpleButton()
            Me.ddTemplatesSMSConfirmation = New DevExpress.XtraEditors.LookUpEdit()
            Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
            Me.txtUserTyroMerchantID = New DevExpress.XtraEditors.TextEdit()
            Me.chkTyroMerchantID = New DevExpress.XtraEditors.CheckEdit()
            Me.chkUseBusinessMedicareCertificate = New DevExpress.XtraEditors.CheckEdit()
            Me.grdMultipleProviderIDs = New DevExpress.XtraGrid.GridControl()
            Me.gvPractitionerProviders = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.colProviderDetailsGUID = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colLocationID = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.LocationLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
            Me.colHealthFundGUID = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.HealthFundLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
            Me.colProviderNumber = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colUserID = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colAuthGroup = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.AuthGroupLookUpEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
            Me.PractitionerLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
            Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
            Me.btnManagePermissions = New DevExpress.XtraEditors.SimpleButton()
            Me.RoleIDLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
            Me.xpcRoles = New DevExpress.Xpo.XPCollection(Me.components)
            Me.txtCalURL = New System.Windows.Forms.TextBox()
            Me.chkIncReferralQty = New DevExpress.XtraEditors.CheckEdit()
            Me.HealthIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.chkIncConsultType = New DevExpress.XtraEditors.CheckEdit()
            Me.chkIncEmail = New DevExpress.XtraEditors.CheckEdit()
            Me.chkIncApptNotes = New DevExpress.XtraEditors.CheckEdit()
            Me.chkIncPhone = New DevExpress.XtraEditors.CheckEdit()
            Me.txtDaysFwd = New DevExpress.XtraEditors.SpinEdit()
            Me.txtDaysBack = New DevExpress.XtraEditors.SpinEdit()
            Me.btnCheckCalendarID = New DevExpress.XtraEditors.SimpleButton()
            Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
            Me.btnTestConnection = New DevExpress.XtraEditors.SimpleButton()
            Me.lnkGoogle = New DevExpress.XtraEditors.HyperLinkEdit()
            Me.txtP = New System.Windows.Forms.MaskedTextBox()
            Me.btnGetAccessCode = New DevExpress.XtraEditors.SimpleButton()
            Me.txtU = New System.Windows.Forms.TextBox()
            Me.chkEnableGCalSync = New DevExpress.XtraEditors.CheckEdit()
            Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
            Me.ceSendDailyTaskList = New DevExpress.XtraEditors.CheckEdit()
            Me.ceReceiveAppointmentChanges = New DevExpress.XtraEditors.CheckEdit()
            Me.VelviTiaIDTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.ddTemplatesEmail = New DevExpress.XtraEditors.LookUpEdit()
            Me.ddTemplatesSMS = New DevExpress.XtraEditors.LookUpEdit()
            Me.MustChangePasswordAtLoginCheckEdit = New DevExpress.XtraEditors.CheckEdit()
            Me.txtUserBankBranch = New DevExpress.XtraEditors.TextEdit()
            Me.UserEmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.txtUserAccountName = New DevExpress.XtraEditors.TextEdit()
            Me.chkUseBusinessBankingInfo = New DevExpress.XtraEditors.CheckEdit()
            Me.txtUserAccountNumber = New DevExpress.XtraEditors.TextEdit()
            Me.UsersDataNavigator = New DevExpress.XtraEditors.DataNavigator()
            Me.PasswordEncryptedTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.ConfirmPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.ArgusEmailAddressTextBox = New DevExpress.XtraEditors.TextEdit()
            Me.txtUserBSB = New DevExpress.XtraEditors.TextEdit()
            Me.UserPasswordTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.txtUserABN = New DevExpress.XtraEditors.TextEdit()
            Me.chkUseBusinessABN = New DevExpress.XtraEditors.CheckEdit()
            Me.chkEnabled = New DevExpress.XtraEditors.CheckEdit()
            Me.UserLastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.UserFirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.txtWindowsUsername = New DevExpress.XtraEditors.TextEdit()
            Me.DateOfBirthDateEdit = New DevExpress.XtraEditors.DateEdit()
            Me.PractitionerQualifications2TextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.ReferralNetIDTextBox = New DevExpress.XtraEditors.TextEdit()
            Me.UserIDTextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.PractitionerQualifications1TextEdit = New DevExpress.XtraEditors.TextEdit()
            Me.btnClearCredentials = New DevExpress.XtraEditors.SimpleButton()
            Me.btnFutureAppointments = New DevExpress.XtraEditors.SimpleButton()
            Me.ddUserSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
            Me.SearchLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
            Me.colUserSearchUserID = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.colUserSearchUserFirstLastName = New DevExpress.XtraGrid.Columns.GridColumn()
            Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem52 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem51 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
            Me.lgrpUserDetails = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem42 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem53 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem43 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lciSMSConfirmationTemplate = New DevExpress.XtraLayout.LayoutControlItem()
            Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lgrpBanking = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem37 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem36 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem40 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lgrpUserBankingDetails = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem58 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lciUserTyroMerchantID = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem59 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.lgrpGoogleCal = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.grpGoogleCalSync = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem33 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem38 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem39 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem41 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem44 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem46 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem47 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem48 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem49 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.txtCalURLLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.btnClearCredentialsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lgrpPermissions = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.lciRole = New DevExpress.XtraLayout.LayoutControlItem()
            Me.chkEnabledLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.txtWindowsUsernameLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.btnManagePermissionsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
            Me.btnResetPermissionsForUserLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.btnFutureAppointmentsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lgrpProviderIDs = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.grdMultipleProviderIDsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
            Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
            Me.chkUseBusinessMedicareCertificateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lblCertificateExplain = New DevExpress.XtraLayout.SimpleLabelItem()
            Me.lgrpUserMedicareCertificateLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.lblCurrentlyEditing = New DevExpress.XtraLayout.SimpleLabelItem()
            Me.lciDataNavigator = New DevExpress.XtraLayout.LayoutControlItem()
            Me.UserSearchLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
            Me.xpcUserPermissions = New DevExpress.Xpo.XPCollection(Me.components)
            Me.xpcPermissions = New DevExpress.Xpo.XPCollection(Me.components)
            Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
            CType(Me.ProviderActiveCheckEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.LayoutControl1.SuspendLayout()
            CType(Me.txtiCalFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ReferralNetPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtOnlineAppointmentDefaultDuration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkOnlineApptBook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserArgusPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpUserMedicareCertificate, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.lgrpUserMedicareCertificate.SuspendLayout()
            CType(Me.ddTemplatesSMSConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserTyroMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkTyroMerchantID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkUseBusinessMedicareCertificate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.grdMultipleProviderIDs, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.gvPractitionerProviders, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LocationLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.HealthFundLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.AuthGroupLookUpEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PractitionerLookupEdit, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.RoleIDLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.xpcRoles, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkIncReferralQty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.HealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkIncConsultType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkIncEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkIncApptNotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkIncPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtDaysFwd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtDaysBack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lnkGoogle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkEnableGCalSync.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ceSendDailyTaskList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ceReceiveAppointmentChanges.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.VelviTiaIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ddTemplatesEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ddTemplatesSMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.MustChangePasswordAtLoginCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserBankBranch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserAccountName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkUseBusinessBankingInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserAccountNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PasswordEncryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ConfirmPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ArgusEmailAddressTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserBSB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtUserABN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkUseBusinessABN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtWindowsUsername.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateOfBirthDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DateOfBirthDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PractitionerQualifications2TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ReferralNetIDTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PractitionerQualifications1TextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.ddUserSearch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpUserDetails, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciSMSConfirmationTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpBanking, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpUserBankingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciUserTyroMerchantID, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpGoogleCal, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.grpGoogleCalSync, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtCalURLLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.btnClearCredentialsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciRole, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkEnabledLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.txtWindowsUsernameLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.btnManagePermissionsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.btnResetPermissionsForUserLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.btnFutureAppointmentsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpProviderIDs, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.grdMultipleProviderIDsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.chkUseBusinessMedicareCertificateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblCertificateExplain, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lgrpUserMedicareCertificateLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lblCurrentlyEditing, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.lciDataNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.UserSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.xpcUserPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.xpcPermissions, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'colActive
            '
            Me.colActive.Caption = "Active"
            Me.colActive.ColumnEdit = Me.ProviderActiveCheckEdit
            Me.colActive.FieldName = "Active"
            Me.colActive.Name = "colActive"
            Me.colActive.Visible = True
            Me.colActive.VisibleIndex = 4
            '
            'ProviderActiveCheckEdit
            '
            Me.ProviderActiveCheckEdit.AutoHeight = False
            Me.ProviderActiveCheckEdit.Name = "ProviderActiveCheckEdit"
            '
            'UserTitleGUIDLookUpEdit
            '
            Me.UserTitleGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserTitleGUID", True))
            Me.UserTitleGUIDLookUpEdit.Location = New System.Drawing.Point(445, 75)
            Me.UserTitleGUIDLookUpEdit.Name = "UserTitleGUIDLookUpEdit"
            Me.UserTitleGUIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.UserTitleGUIDLookUpEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TitleGUID", "", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Title", "", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
            Me.UserTitleGUIDLookUpEdit.Properties.NullText = ""
            Me.UserTitleGUIDLookUpEdit.Properties.ShowHeader = False
            Me.UserTitleGUIDLookUpEdit.Size = New System.Drawing.Size(91, 20)
            Me.UserTitleGUIDLookUpEdit.StyleController = Me.LayoutControl1
            Me.UserTitleGUIDLookUpEdit.TabIndex = 1
            '
            'UsersBindingSource
            '
            Me.UsersBindingSource.DataSource = GetType(vellaLix.Data.Users)
            '
            'LayoutControl1
            '
            Me.LayoutControl1.AllowCustomization = False
            Me.LayoutControl1.Controls.Add(Me.txtiCalFile)
            Me.LayoutControl1.Controls.Add(Me.ReferralNetPasswordTextEdit)
            Me.LayoutControl1.Controls.Add(Me.txtOnlineAppointmentDefaultDuration)
            Me.LayoutControl1.Controls.Add(Me.chkOnlineApptBook)
            Me.LayoutControl1.Controls.Add(Me.UserArgusPasswordTextEdit)
            Me.LayoutControl1.Controls.Add(Me.lgrpUserMedicareCertificate)
            Me.LayoutControl1.Controls.Add(Me.btnResetPermissionsForUser)
            Me.LayoutControl1.Controls.Add(Me.ddTemplatesSMSConfirmation)
            Me.LayoutControl1.Controls.Add(Me.LabelControl2)
            Me.LayoutControl1.Controls.Add(Me.txtUserTyroMerchantID)
            Me.LayoutControl1.Controls.Add(Me.chkTyroMerchantID)
            Me.LayoutControl1.Controls.Add(Me.chkUseBusinessMedicareCertificate)
            Me.LayoutControl1.Controls.Add(Me.grdMultipleProviderIDs)
            Me.LayoutControl1.Controls.Add(Me.LabelControl8)
            Me.LayoutControl1.Controls.Add(Me.btnManagePermissions)
            Me.LayoutControl1.Controls.Add(Me.RoleIDLookupEdit)
            Me.LayoutControl1.Controls.Add(Me.txtCalURL)
            Me.LayoutControl1.Controls.Add(Me.chkIncReferralQty)
            Me.LayoutControl1.Controls.Add(Me.HealthIdentifierTextEdit)
            Me.LayoutControl1.Controls.Add(Me.chkIncConsultType)
            Me.LayoutControl1.Controls.Add(Me.chkIncEmail)
            Me.LayoutControl1.Controls.Add(Me.chkIncApptNotes)
            Me.LayoutControl1.Controls.Add(Me.chkIncPhone)
            Me.LayoutControl1.Controls.Add(Me.txtDaysFwd)
            Me.LayoutControl1.Controls.Add(Me.txtDaysBack)
            Me.LayoutControl1.Controls.Add(Me.btnCheckCalendarID)
            Me.LayoutControl1.Controls.Add(Me.btnTestConnection)
            Me.LayoutControl1.Controls.Add(Me.lnkGoogle)
            Me.LayoutControl1.Controls.Add(Me.txtP)
            Me.LayoutControl1.Controls.Add(Me.btnGetAccessCode)
            Me.LayoutControl1.Controls.Add(Me.txtU)
            Me.LayoutControl1.Controls.Add(Me.chkEnableGCalSync)
            Me.LayoutControl1.Controls.Add(Me.LabelControl1)
            Me.LayoutControl1.Controls.Add(Me.ceSendDailyTaskList)
            Me.LayoutControl1.Controls.Add(Me.ceReceiveAppointmentChanges)
            Me.LayoutControl1.Controls.Add(Me.VelviTiaIDTextEdit)
            Me.LayoutControl1.Controls.Add(Me.ddTemplatesEmail)
            Me.LayoutControl1.Controls.Add(Me.ddTemplatesSMS)
            Me.LayoutControl1.Controls.Add(Me.MustChangePasswordAtLoginCheckEdit)
            Me.LayoutControl1.Controls.Add(Me.txtUserBankBranch)
            Me.LayoutControl1.Controls.Add(Me.UserEmailAddressTextEdit)
            Me.LayoutControl1.Controls.Add(Me.txtUserAccountName)
            Me.LayoutControl1.Controls.Add(Me.chkUseBusinessBankingInfo)
            Me.LayoutControl1.Controls.Add(Me.txtUserAccountNumber)
            Me.LayoutControl1.Controls.Add(Me.UsersDataNavigator)
            Me.LayoutControl1.Controls.Add(Me.PasswordEncryptedTextEdit)
            Me.LayoutControl1.Controls.Add(Me.ConfirmPasswordTextEdit)
            Me.LayoutControl1.Controls.Add(Me.ArgusEmailAddressTextBox)
            Me.LayoutControl1.Controls.Add(Me.txtUserBSB)
            Me.LayoutControl1.Controls.Add(Me.UserPasswordTextEdit)
            Me.LayoutControl1.Controls.Add(Me.txtUserABN)
            Me.LayoutControl1.Controls.Add(Me.chkUseBusinessABN)
            Me.LayoutControl1.Controls.Add(Me.chkEnabled)
            Me.LayoutControl1.Controls.Add(Me.UserLastNameTextEdit)
            Me.LayoutControl1.Controls.Add(Me.UserFirstNameTextEdit)
            Me.LayoutControl1.Controls.Add(Me.txtWindowsUsername)
            Me.LayoutControl1.Controls.Add(Me.DateOfBirthDateEdit)
            Me.LayoutControl1.Controls.Add(Me.PractitionerQualifications2TextEdit)
            Me.LayoutControl1.Controls.Add(Me.UserTitleGUIDLookUpEdit)
            Me.LayoutControl1.Controls.Add(Me.ReferralNetIDTextBox)
            Me.LayoutControl1.Controls.Add(Me.UserIDTextEdit)
            Me.LayoutControl1.Controls.Add(Me.PractitionerQualifications1TextEdit)
            Me.LayoutControl1.Controls.Add(Me.btnClearCredentials)
            Me.LayoutControl1.Controls.Add(Me.btnFutureAppointments)
            Me.LayoutControl1.Controls.Add(Me.ddUserSearch)
            Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem34, Me.LayoutControlItem18, Me.LayoutControlItem17, Me.LayoutControlItem8, Me.LayoutControlItem52, Me.LayoutControlItem51})
            Me.LayoutControl1.LayoutVersion = "5.1"
            Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControl1.Name = "LayoutControl1"
            Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1013, 344, 482, 672))
            Me.LayoutControl1.Root = Me.LayoutControlGroup1
            Me.LayoutControl1.Size = New System.Drawing.Size(545, 602)
            Me.LayoutControl1.TabIndex = 0
            Me.LayoutControl1.Text = "LayoutControl1"
            '
            'txtiCalFile
            '
            Me.txtiCalFile.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "iCalID", True))
            Me.txtiCalFile.Location = New System.Drawing.Point(24, 429)
            Me.txtiCalFile.Name = "txtiCalFile"
            Me.txtiCalFile.Size = New System.Drawing.Size(366, 20)
            Me.txtiCalFile.StyleController = Me.LayoutControl1
            Me.txtiCalFile.TabIndex = 64
            '
            'ReferralNetPasswordTextEdit
            '
            Me.ReferralNetPasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserReferralNetAccountPassword", True))
            Me.ReferralNetPasswordTextEdit.Location = New System.Drawing.Point(191, 388)
            Me.ReferralNetPasswordTextEdit.Name = "ReferralNetPasswordTextEdit"
            Me.ReferralNetPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.ReferralNetPasswordTextEdit.Size = New System.Drawing.Size(213, 20)
            Me.ReferralNetPasswordTextEdit.StyleController = Me.LayoutControl1
            Me.ReferralNetPasswordTextEdit.TabIndex = 65
            '
            'txtOnlineAppointmentDefaultDuration
            '
            Me.txtOnlineAppointmentDefaultDuration.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "OnlineBookingDefaultDuration", True))
            Me.txtOnlineAppointmentDefaultDuration.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.txtOnlineAppointmentDefaultDuration.Location = New System.Drawing.Point(190, 464)
            Me.txtOnlineAppointmentDefaultDuration.Name = "txtOnlineAppointmentDefaultDuration"
            Me.txtOnlineAppointmentDefaultDuration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.txtOnlineAppointmentDefaultDuration.Properties.MaxValue = New Decimal(New Integer() {300, 0, 0, 0})
            Me.txtOnlineAppointmentDefaultDuration.Size = New System.Drawing.Size(164, 20)
            Me.txtOnlineAppointmentDefaultDuration.StyleController = Me.LayoutControl1
            Me.txtOnlineAppointmentDefaultDuration.TabIndex = 18
            '
            'chkOnlineApptBook
            '
            Me.chkOnlineApptBook.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "OnlineBookingEnabled", True))
            Me.chkOnlineApptBook.Enabled = False
            Me.chkOnlineApptBook.Location = New System.Drawing.Point(9, 441)
            Me.chkOnlineApptBook.Name = "chkOnlineApptBook"
            Me.chkOnlineApptBook.Properties.Caption = "Enable Online Appointment Bookings (Coming soon)"
            Me.chkOnlineApptBook.Size = New System.Drawing.Size(628, 19)
            Me.chkOnlineApptBook.StyleController = Me.LayoutControl1
            Me.chkOnlineApptBook.TabIndex = 17
            '
            'UserArgusPasswordTextEdit
            '
            Me.UserArgusPasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserArgusPassword", True))
            Me.UserArgusPasswordTextEdit.Location = New System.Drawing.Point(190, 362)
            Me.UserArgusPasswordTextEdit.Name = "UserArgusPasswordTextEdit"
            Me.UserArgusPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.UserArgusPasswordTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.UserArgusPasswordTextEdit.StyleController = Me.LayoutControl1
            Me.UserArgusPasswordTextEdit.TabIndex = 13
            '
            'lgrpUserMedicareCertificate
            '
            Me.lgrpUserMedicareCertificate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.lgrpUserMedicareCertificate.Controls.Add(Me.btnCheckCertificate)
            Me.lgrpUserMedicareCertificate.Controls.Add(Me.btnInstallUserMedicareCert)
            Me.lgrpUserMedicareCertificate.Controls.Add(Me.lblUserCertificateInstalled)
            Me.lgrpUserMedicareCertificate.Controls.Add(Me.LabelControl5)
            Me.lgrpUserMedicareCertificate.Location = New System.Drawing.Point(9, 163)
            Me.lgrpUserMedicareCertificate.Name = "lgrpUserMedicareCertificate"
            Me.lgrpUserMedicareCertificate.Size = New System.Drawing.Size(527, 430)
            Me.lgrpUserMedicareCertificate.TabIndex = 75
            Me.lgrpUserMedicareCertificate.TabStop = True
            Me.lgrpUserMedicareCertificate.Text = "User Medicare Certificate"
            '
            'btnCheckCertificate
            '
            Me.btnCheckCertificate.Location = New System.Drawing.Point(25, 84)
            Me.btnCheckCertificate.Name = "btnCheckCertificate"
            Me.btnCheckCertificate.Size = New System.Drawing.Size(126, 23)
            Me.btnCheckCertificate.TabIndex = 34
            Me.btnCheckCertificate.Text = "Check Certificate"
            '
            'btnInstallUserMedicareCert
            '
            Me.btnInstallUserMedicareCert.Location = New System.Drawing.Point(25, 42)
            Me.btnInstallUserMedicareCert.Name = "btnInstallUserMedicareCert"
            Me.btnInstallUserMedicareCert.Size = New System.Drawing.Size(126, 23)
            Me.btnInstallUserMedicareCert.TabIndex = 33
            Me.btnInstallUserMedicareCert.Text = "Install Certificate"
            '
            'lblUserCertificateInstalled
            '
            Me.lblUserCertificateInstalled.Location = New System.Drawing.Point(301, 46)
            Me.lblUserCertificateInstalled.Name = "lblUserCertificateInstalled"
            Me.lblUserCertificateInstalled.Size = New System.Drawing.Size(41, 13)
            Me.lblUserCertificateInstalled.TabIndex = 32
            Me.lblUserCertificateInstalled.Text = "Installed"
            '
            'LabelControl5
            '
            Me.LabelControl5.Location = New System.Drawing.Point(194, 46)
            Me.LabelControl5.Name = "LabelControl5"
            Me.LabelControl5.Size = New System.Drawing.Size(87, 13)
            Me.LabelControl5.TabIndex = 31
            Me.LabelControl5.Text = "Certificate status:"
            '
            'btnResetPermissionsForUser
            '
            Me.btnResetPermissionsForUser.Location = New System.Drawing.Point(401, 101)
            Me.btnResetPermissionsForUser.Name = "btnResetPermissionsForUser"
            Me.btnResetPermissionsForUser.Size = New System.Drawing.Size(135, 22)
            Me.btnResetPermissionsForUser.StyleController = Me.LayoutControl1
            Me.btnResetPermissionsForUser.TabIndex = 68
            Me.btnResetPermissionsForUser.Text = "Reset Permissions..."
            '
            'ddTemplatesSMSConfirmation
            '
            Me.ddTemplatesSMSConfirmation.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserConfirmationSMSTemplate", True))
            Me.ddTemplatesSMSConfirmation.Location = New System.Drawing.Point(190, 410)
            Me.ddTemplatesSMSConfirmation.Name = "ddTemplatesSMSConfirmation"
            Me.ddTemplatesSMSConfirmation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.ddTemplatesSMSConfirmation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", 150, "Template Name")})
            Me.ddTemplatesSMSConfirmation.Properties.NullText = "<Use the Practice SMS Confirmation Template>"
            Me.ddTemplatesSMSConfirmation.Properties.NullValuePrompt = "<Use the Practice SMS Confirmation Template>"
            Me.ddTemplatesSMSConfirmation.Properties.NullValuePromptShowForEmptyValue = True
            Me.ddTemplatesSMSConfirmation.Size = New System.Drawing.Size(346, 20)
            Me.ddTemplatesSMSConfirmation.StyleController = Me.LayoutControl1
            Me.ddTemplatesSMSConfirmation.TabIndex = 15
            '
            'LabelControl2
            '
            Me.LabelControl2.AllowHtmlString = True
            Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.LabelControl2.Location = New System.Drawing.Point(9, 283)
            Me.LabelControl2.Name = "LabelControl2"
            Me.LabelControl2.Size = New System.Drawing.Size(527, 78)
            Me.LabelControl2.StyleController = Me.LayoutControl1
            Me.LabelControl2.TabIndex = 7
            Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
            '
            'txtUserTyroMerchantID
            '
            Me.txtUserTyroMerchantID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserTyroMerchantID", True))
            Me.txtUserTyroMerchantID.Enabled = False
            Me.txtUserTyroMerchantID.Location = New System.Drawing.Point(190, 388)
            Me.txtUserTyroMerchantID.Name = "txtUserTyroMerchantID"
            Me.txtUserTyroMerchantID.Properties.MaxLength = 10
            Me.txtUserTyroMerchantID.Size = New System.Drawing.Size(346, 20)
            Me.txtUserTyroMerchantID.StyleController = Me.LayoutControl1
            Me.txtUserTyroMerchantID.TabIndex = 9
            '
            'chkTyroMerchantID
            '
            Me.chkTyroMerchantID.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UseBusinessTyroMerchantID", True))
            Me.chkTyroMerchantID.EditValue = True
            Me.chkTyroMerchantID.Location = New System.Drawing.Point(190, 365)
            Me.chkTyroMerchantID.Name = "chkTyroMerchantID"
            Me.chkTyroMerchantID.Properties.Caption = ""
            Me.chkTyroMerchantID.Size = New System.Drawing.Size(346, 19)
            Me.chkTyroMerchantID.StyleController = Me.LayoutControl1
            Me.chkTyroMerchantID.TabIndex = 8
            '
            'chkUseBusinessMedicareCertificate
            '
            Me.chkUseBusinessMedicareCertificate.AutoSizeInLayoutControl = True
            Me.chkUseBusinessMedicareCertificate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UseBusinessMedicareCertificate", True))
            Me.chkUseBusinessMedicareCertificate.Location = New System.Drawing.Point(334, 75)
            Me.chkUseBusinessMedicareCertificate.Name = "chkUseBusinessMedicareCertificate"
            Me.chkUseBusinessMedicareCertificate.Properties.Caption = ""
            Me.chkUseBusinessMedicareCertificate.Size = New System.Drawing.Size(202, 19)
            Me.chkUseBusinessMedicareCertificate.StyleController = Me.LayoutControl1
            Me.chkUseBusinessMedicareCertificate.TabIndex = 1
            '
            'grdMultipleProviderIDs
            '
            Me.grdMultipleProviderIDs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                        Or System.Windows.Forms.AnchorStyles.Left) _
                        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.grdMultipleProviderIDs.EmbeddedNavigator.Buttons.Remove.Visible = False
            Me.grdMultipleProviderIDs.Location = New System.Drawing.Point(21, 117)
            Me.grdMultipleProviderIDs.MainView = Me.gvPractitionerProviders
            Me.grdMultipleProviderIDs.Name = "grdMultipleProviderIDs"
            Me.grdMultipleProviderIDs.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PractitionerLookupEdit, Me.LocationLookupEdit, Me.HealthFundLookupEdit, Me.AuthGroupLookUpEdit, Me.ProviderActiveCheckEdit})
            Me.grdMultipleProviderIDs.ShowOnlyPredefinedDetails = True
            Me.grdMultipleProviderIDs.Size = New System.Drawing.Size(503, 464)
            Me.grdMultipleProviderIDs.TabIndex = 0
            Me.grdMultipleProviderIDs.UseEmbeddedNavigator = True
            Me.grdMultipleProviderIDs.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPractitionerProviders})
            '
            'gvPractitionerProviders
            '
            Me.gvPractitionerProviders.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProviderDetailsGUID, Me.colLocationID, Me.colHealthFundGUID, Me.colProviderNumber, Me.colUserID, Me.colAuthGroup, Me.colActive})
            GridFormatRule1.ApplyToRow = True
            GridFormatRule1.Column = Me.colActive
            GridFormatRule1.Name = "Format0"
            FormatConditionRuleValue1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
            FormatConditionRuleValue1.Appearance.Options.UseBackColor = True
            FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal
            FormatConditionRuleValue1.Value1 = False
            GridFormatRule1.Rule = FormatConditionRuleValue1
            Me.gvPractitionerProviders.FormatRules.Add(GridFormatRule1)
            Me.gvPractitionerProviders.GridControl = Me.grdMultipleProviderIDs
            Me.gvPractitionerProviders.Name = "gvPractitionerProviders"
            Me.gvPractitionerProviders.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Top
            Me.gvPractitionerProviders.OptionsView.ShowGroupPanel = False
            '
            'colProviderDetailsGUID
            '
            Me.colProviderDetailsGUID.Caption = "ProviderDetailsGUID"
            Me.colProviderDetailsGUID.FieldName = "ProviderDetailsGUID"
            Me.colProviderDetailsGUID.Name = "colProviderDetailsGUID"
            '
            'colLocationID
            '
            Me.colLocationID.Caption = "Location"
            Me.colLocationID.ColumnEdit = Me.LocationLookupEdit
            Me.colLocationID.FieldName = "Location!Key"
            Me.colLocationID.Name = "colLocationID"
            Me.colLocationID.Visible = True
            Me.colLocationID.VisibleIndex = 1
            '
            'LocationLookupEdit
            '
            Me.LocationLookupEdit.AutoHeight = False
            Me.LocationLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.LocationLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("This!", "LocationID", 70, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location", 46, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine1", "LocationAddressLine1", 110, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationAddressLine2", "LocationAddressLine2", 110, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PostcodeID", "PostcodeID", 61, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationPhone", "LocationPhone", 76, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationEmail", "LocationEmail", 70, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationFax", "LocationFax", 64, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
            Me.LocationLookupEdit.DisplayMember = "Location"
            Me.LocationLookupEdit.Name = "LocationLookupEdit"
            Me.LocationLookupEdit.NullText = ""
            Me.LocationLookupEdit.ValueMember = "LocationID"
            '
            'colHealthFundGUID
            '
            Me.colHealthFundGUID.Caption = "Health Fund"
            Me.colHealthFundGUID.ColumnEdit = Me.HealthFundLookupEdit
            Me.colHealthFundGUID.FieldName = "HealthFundGUID"
            Me.colHealthFundGUID.Name = "colHealthFundGUID"
            Me.colHealthFundGUID.Visible = True
            Me.colHealthFundGUID.VisibleIndex = 0
            '
            'HealthFundLookupEdit
            '
            Me.HealthFundLookupEdit.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
            Me.HealthFundLookupEdit.AutoHeight = False
            Me.HealthFundLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.HealthFundLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HealthFundGUID", "Health Fund ID", 91, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("HealthFund_", "Health Fund", 64, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
            Me.HealthFundLookupEdit.DisplayMember = "HealthFund"
            Me.HealthFundLookupEdit.Name = "HealthFundLookupEdit"
            Me.HealthFundLookupEdit.NullText = "<Select a Fund>"
            Me.HealthFundLookupEdit.NullValuePrompt = "<Select a Fund>"
            Me.HealthFundLookupEdit.NullValuePromptShowForEmptyValue = True
            Me.HealthFundLookupEdit.ShowHeader = False
            Me.HealthFundLookupEdit.ValueMember = "HealthFundGUID"
            '
            'colProviderNumber
            '
            Me.colProviderNumber.Caption = "Provider Number"
            Me.colProviderNumber.FieldName = "ProviderNumber"
            Me.colProviderNumber.Name = "colProviderNumber"
            Me.colProviderNumber.Visible = True
            Me.colProviderNumber.VisibleIndex = 2
            '
            'colUserID
            '
            Me.colUserID.Caption = "UserID"
            Me.colUserID.Name = "colUserID"
            '
            'colAuthGroup
            '
            Me.colAuthGroup.Caption = "Auth Group"
            Me.colAuthGroup.ColumnEdit = Me.AuthGroupLookUpEdit
            Me.colAuthGroup.FieldName = "MedicareAuthGroup!Key"
            Me.colAuthGroup.Name = "colAuthGroup"
            Me.colAuthGroup.ToolTip = "Medicare Online Auth Group"
            Me.colAuthGroup.Visible = True
            Me.colAuthGroup.VisibleIndex = 3
            '
            'AuthGroupLookUpEdit
            '
            Me.AuthGroupLookUpEdit.AutoHeight = False
            Me.AuthGroupLookUpEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.AuthGroupLookUpEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AuthGroupId", "AuthGroupId", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AuthGroupName", "AuthGroupName")})
            Me.AuthGroupLookUpEdit.DisplayMember = "AuthGroupName"
            Me.AuthGroupLookUpEdit.Name = "AuthGroupLookUpEdit"
            Me.AuthGroupLookUpEdit.NullText = "<Medicare Auth Group>"
            Me.AuthGroupLookUpEdit.ValueMember = "AuthGroupId"
            '
            'PractitionerLookupEdit
            '
            Me.PractitionerLookupEdit.AutoHeight = False
            Me.PractitionerLookupEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.PractitionerLookupEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", "", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
            Me.PractitionerLookupEdit.DataSource = Me.UsersBindingSource
            Me.PractitionerLookupEdit.DisplayMember = "UserFullName"
            Me.PractitionerLookupEdit.Name = "PractitionerLookupEdit"
            Me.PractitionerLookupEdit.NullText = ""
            Me.PractitionerLookupEdit.ValueMember = "UserID"
            '
            'LabelControl8
            '
            Me.LabelControl8.Appearance.Options.UseTextOptions = True
            Me.LabelControl8.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.LabelControl8.Location = New System.Drawing.Point(9, 75)
            Me.LabelControl8.Name = "LabelControl8"
            Me.LabelControl8.Size = New System.Drawing.Size(527, 26)
            Me.LabelControl8.StyleController = Me.LayoutControl1
            Me.LabelControl8.TabIndex = 1
            Me.LabelControl8.Text = "Enter your Provider numbers for each location you work at." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "These are then di" & _
    "splayed on your Invoices and used in Medicare Online Claiming." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
            '
            'btnManagePermissions
            '
            Me.btnManagePermissions.Location = New System.Drawing.Point(9, 151)
            Me.btnManagePermissions.Name = "btnManagePermissions"
            Me.btnManagePermissions.Size = New System.Drawing.Size(527, 22)
            Me.btnManagePermissions.StyleController = Me.LayoutControl1
            Me.btnManagePermissions.TabIndex = 3
            Me.btnManagePermissions.Text = "Manage Permissions and Roles"
            '
            'RoleIDLookupEdit
            '
            Me.RoleIDLookupEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "RoleID", True))
            Me.RoleIDLookupEdit.Location = New System.Drawing.Point(190, 101)
            Me.RoleIDLookupEdit.Name = "RoleIDLookupEdit"
            Me.RoleIDLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.RoleIDLookupEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role!", "Role!", 35, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("RoleID", "Role ID", 58, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Role", "Role", 31, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("IncludeInPractitionerList", "Include In Practitioner List", 135, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
            Me.RoleIDLookupEdit.Properties.DataSource = Me.xpcRoles
            Me.RoleIDLookupEdit.Properties.DisplayMember = "Role"
            Me.RoleIDLookupEdit.Properties.NullText = "Not Selected"
            Me.RoleIDLookupEdit.Properties.ValueMember = "RoleID"
            Me.RoleIDLookupEdit.Size = New System.Drawing.Size(207, 20)
            Me.RoleIDLookupEdit.StyleController = Me.LayoutControl1
            Me.RoleIDLookupEdit.TabIndex = 1
            '
            'xpcRoles
            '
            Me.xpcRoles.BindingBehavior = DevExpress.Xpo.CollectionBindingBehavior.AllowNone
            Me.xpcRoles.ObjectType = GetType(vellaLix.Data.Role)
            '
            'txtCalURL
            '
            Me.txtCalURL.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsersBindingSource, "GCalId", True))
            Me.txtCalURL.Location = New System.Drawing.Point(16, 332)
            Me.txtCalURL.MaxLength = 300
            Me.txtCalURL.Name = "txtCalURL"
            Me.txtCalURL.Size = New System.Drawing.Size(513, 20)
            Me.txtCalURL.TabIndex = 6
            '
            'chkIncReferralQty
            '
            Me.chkIncReferralQty.Location = New System.Drawing.Point(23, 527)
            Me.chkIncReferralQty.Name = "chkIncReferralQty"
            Me.chkIncReferralQty.Properties.Caption = "Referral Appointment Qty"
            Me.chkIncReferralQty.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
            Me.chkIncReferralQty.Properties.ValueGrayed = False
            Me.chkIncReferralQty.Size = New System.Drawing.Size(499, 19)
            Me.chkIncReferralQty.StyleController = Me.LayoutControl1
            Me.chkIncReferralQty.TabIndex = 14
            '
            'HealthIdentifierTextEdit
            '
            Me.HealthIdentifierTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserHealthProviderID", True))
            Me.HealthIdentifierTextEdit.Location = New System.Drawing.Point(190, 458)
            Me.HealthIdentifierTextEdit.Name = "HealthIdentifierTextEdit"
            Me.HealthIdentifierTextEdit.Properties.MaxLength = 16
            Me.HealthIdentifierTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.HealthIdentifierTextEdit.StyleController = Me.LayoutControl1
            Me.HealthIdentifierTextEdit.TabIndex = 17
            '
            'chkIncConsultType
            '
            Me.chkIncConsultType.Location = New System.Drawing.Point(244, 504)
            Me.chkIncConsultType.Name = "chkIncConsultType"
            Me.chkIncConsultType.Properties.Caption = "Consultation Type"
            Me.chkIncConsultType.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
            Me.chkIncConsultType.Properties.ValueGrayed = False
            Me.chkIncConsultType.Size = New System.Drawing.Size(278, 19)
            Me.chkIncConsultType.StyleController = Me.LayoutControl1
            Me.chkIncConsultType.TabIndex = 16
            '
            'chkIncEmail
            '
            Me.chkIncEmail.Location = New System.Drawing.Point(23, 504)
            Me.chkIncEmail.Name = "chkIncEmail"
            Me.chkIncEmail.Properties.Caption = "Email Address"
            Me.chkIncEmail.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
            Me.chkIncEmail.Properties.ValueGrayed = False
            Me.chkIncEmail.Size = New System.Drawing.Size(217, 19)
            Me.chkIncEmail.StyleController = Me.LayoutControl1
            Me.chkIncEmail.TabIndex = 13
            '
            'chkIncApptNotes
            '
            Me.chkIncApptNotes.Location = New System.Drawing.Point(244, 481)
            Me.chkIncApptNotes.Name = "chkIncApptNotes"
            Me.chkIncApptNotes.Properties.Caption = "Appointment Notes"
            Me.chkIncApptNotes.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
            Me.chkIncApptNotes.Properties.ValueGrayed = False
            Me.chkIncApptNotes.Size = New System.Drawing.Size(278, 19)
            Me.chkIncApptNotes.StyleController = Me.LayoutControl1
            Me.chkIncApptNotes.TabIndex = 15
            '
            'chkIncPhone
            '
            Me.chkIncPhone.Location = New System.Drawing.Point(23, 481)
            Me.chkIncPhone.Name = "chkIncPhone"
            Me.chkIncPhone.Properties.Caption = "Phone Numbers"
            Me.chkIncPhone.Properties.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
            Me.chkIncPhone.Properties.ValueGrayed = False
            Me.chkIncPhone.Size = New System.Drawing.Size(217, 19)
            Me.chkIncPhone.StyleController = Me.LayoutControl1
            Me.chkIncPhone.TabIndex = 12
            '
            'txtDaysFwd
            '
            Me.txtDaysFwd.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "GSyncDaysFwd", True))
            Me.txtDaysFwd.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.txtDaysFwd.Location = New System.Drawing.Point(390, 432)
            Me.txtDaysFwd.Name = "txtDaysFwd"
            Me.txtDaysFwd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.txtDaysFwd.Properties.IsFloatValue = False
            Me.txtDaysFwd.Properties.Mask.EditMask = "n0"
            Me.txtDaysFwd.Properties.MaxValue = New Decimal(New Integer() {180, 0, 0, 0})
            Me.txtDaysFwd.Size = New System.Drawing.Size(139, 20)
            Me.txtDaysFwd.StyleController = Me.LayoutControl1
            Me.txtDaysFwd.TabIndex = 11
            '
            'txtDaysBack
            '
            Me.txtDaysBack.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "GSyncDaysPrev", True))
            Me.txtDaysBack.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
            Me.txtDaysBack.Location = New System.Drawing.Point(146, 432)
            Me.txtDaysBack.Name = "txtDaysBack"
            Me.txtDaysBack.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.txtDaysBack.Properties.IsFloatValue = False
            Me.txtDaysBack.Properties.Mask.EditMask = "n0"
            Me.txtDaysBack.Properties.MaxValue = New Decimal(New Integer() {30, 0, 0, 0})
            Me.txtDaysBack.Size = New System.Drawing.Size(98, 20)
            Me.txtDaysBack.StyleController = Me.LayoutControl1
            Me.txtDaysBack.TabIndex = 10
            '
            'btnCheckCalendarID
            '
            Me.btnCheckCalendarID.ImageList = Me.ImageCollection1
            Me.btnCheckCalendarID.Location = New System.Drawing.Point(16, 406)
            Me.btnCheckCalendarID.Name = "btnCheckCalendarID"
            Me.btnCheckCalendarID.Size = New System.Drawing.Size(513, 22)
            Me.btnCheckCalendarID.StyleController = Me.LayoutControl1
            Me.btnCheckCalendarID.TabIndex = 9
            Me.btnCheckCalendarID.Text = "6 - Check Calendar is accessible"
            '
            'ImageCollection1
            '
            Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
            Me.ImageCollection1.Images.SetKeyName(0, "cancel_16.png")
            Me.ImageCollection1.Images.SetKeyName(1, "ok_16.png")
            '
            'btnTestConnection
            '
            Me.btnTestConnection.ImageList = Me.ImageCollection1
            Me.btnTestConnection.Location = New System.Drawing.Point(16, 380)
            Me.btnTestConnection.Name = "btnTestConnection"
            Me.btnTestConnection.Size = New System.Drawing.Size(513, 22)
            Me.btnTestConnection.StyleController = Me.LayoutControl1
            Me.btnTestConnection.TabIndex = 8
            Me.btnTestConnection.Text = "5 - Get Access Token"
            '
            'lnkGoogle
            '
            Me.lnkGoogle.EditValue = "Click here to learn where to find your Google Calendar ID."
            Me.lnkGoogle.Location = New System.Drawing.Point(16, 356)
            Me.lnkGoogle.Name = "lnkGoogle"
            Me.lnkGoogle.Properties.Appearance.Options.UseTextOptions = True
            Me.lnkGoogle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.lnkGoogle.Size = New System.Drawing.Size(513, 20)
            Me.lnkGoogle.StyleController = Me.LayoutControl1
            Me.lnkGoogle.TabIndex = 7
            '
            'txtP
            '
            Me.txtP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.txtP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsersBindingSource, "UnEncryptedGooglePW", True))
            Me.txtP.Location = New System.Drawing.Point(141, 279)
            Me.txtP.Name = "txtP"
            Me.txtP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.txtP.Size = New System.Drawing.Size(388, 28)
            Me.txtP.TabIndex = 5
            '
            'btnGetAccessCode
            '
            Me.btnGetAccessCode.Location = New System.Drawing.Point(16, 253)
            Me.btnGetAccessCode.Name = "btnGetAccessCode"
            Me.btnGetAccessCode.Size = New System.Drawing.Size(513, 22)
            Me.btnGetAccessCode.StyleController = Me.LayoutControl1
            Me.btnGetAccessCode.TabIndex = 4
            Me.btnGetAccessCode.Text = "2 - Get Access Code"
            '
            'txtU
            '
            Me.txtU.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.txtU.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsersBindingSource, "GoogleLogin", True))
            Me.txtU.Location = New System.Drawing.Point(141, 229)
            Me.txtU.MaxLength = 200
            Me.txtU.Name = "txtU"
            Me.txtU.Size = New System.Drawing.Size(388, 20)
            Me.txtU.TabIndex = 3
            '
            'chkEnableGCalSync
            '
            Me.chkEnableGCalSync.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "GoogleSyncEnabled", True))
            Me.chkEnableGCalSync.Location = New System.Drawing.Point(9, 196)
            Me.chkEnableGCalSync.Name = "chkEnableGCalSync"
            Me.chkEnableGCalSync.Properties.Caption = "Enable Google Calendar Sync"
            Me.chkEnableGCalSync.Size = New System.Drawing.Size(200, 19)
            Me.chkEnableGCalSync.StyleController = Me.LayoutControl1
            Me.chkEnableGCalSync.TabIndex = 2
            '
            'LabelControl1
            '
            Me.LabelControl1.AllowHtmlString = True
            Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
            Me.LabelControl1.Location = New System.Drawing.Point(9, 75)
            Me.LabelControl1.Name = "LabelControl1"
            Me.LabelControl1.Size = New System.Drawing.Size(527, 117)
            Me.LabelControl1.StyleController = Me.LayoutControl1
            Me.LabelControl1.TabIndex = 1
            Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
            '
            'ceSendDailyTaskList
            '
            Me.ceSendDailyTaskList.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "SendDailyTaskList", True))
            Me.ceSendDailyTaskList.Location = New System.Drawing.Point(9, 505)
            Me.ceSendDailyTaskList.Name = "ceSendDailyTaskList"
            Me.ceSendDailyTaskList.Properties.Caption = "Email Daily Task List (due and overdue Tasks)"
            Me.ceSendDailyTaskList.Size = New System.Drawing.Size(527, 19)
            Me.ceSendDailyTaskList.StyleController = Me.LayoutControl1
            Me.ceSendDailyTaskList.TabIndex = 19
            '
            'ceReceiveAppointmentChanges
            '
            Me.ceReceiveAppointmentChanges.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "SendEmailOnAppointmentChanges", True))
            Me.ceReceiveAppointmentChanges.Location = New System.Drawing.Point(9, 482)
            Me.ceReceiveAppointmentChanges.Name = "ceReceiveAppointmentChanges"
            Me.ceReceiveAppointmentChanges.Properties.Caption = "Receive e-mail notifications on Appointment Changes"
            Me.ceReceiveAppointmentChanges.Size = New System.Drawing.Size(527, 19)
            Me.ceReceiveAppointmentChanges.StyleController = Me.LayoutControl1
            Me.ceReceiveAppointmentChanges.TabIndex = 18
            '
            'VelviTiaIDTextEdit
            '
            Me.VelviTiaIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserVelviTiaID", True))
            Me.VelviTiaIDTextEdit.Location = New System.Drawing.Point(190, 314)
            Me.VelviTiaIDTextEdit.Name = "VelviTiaIDTextEdit"
            Me.VelviTiaIDTextEdit.Properties.MaxLength = 50
            Me.VelviTiaIDTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.VelviTiaIDTextEdit.StyleController = Me.LayoutControl1
            Me.VelviTiaIDTextEdit.TabIndex = 11
            '
            'ddTemplatesEmail
            '
            Me.ddTemplatesEmail.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserEmailTemplate", True))
            Me.ddTemplatesEmail.Location = New System.Drawing.Point(190, 434)
            Me.ddTemplatesEmail.Name = "ddTemplatesEmail"
            Me.ddTemplatesEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.ddTemplatesEmail.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", 150, "Template Name")})
            Me.ddTemplatesEmail.Properties.NullText = "<Use Practice Email Reminder Template>"
            Me.ddTemplatesEmail.Properties.NullValuePrompt = "<Use Practice Email Reminder Template>"
            Me.ddTemplatesEmail.Properties.NullValuePromptShowForEmptyValue = True
            Me.ddTemplatesEmail.Size = New System.Drawing.Size(346, 20)
            Me.ddTemplatesEmail.StyleController = Me.LayoutControl1
            Me.ddTemplatesEmail.TabIndex = 16
            '
            'ddTemplatesSMS
            '
            Me.ddTemplatesSMS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserSMSTemplate", True))
            Me.ddTemplatesSMS.Location = New System.Drawing.Point(190, 386)
            Me.ddTemplatesSMS.Name = "ddTemplatesSMS"
            Me.ddTemplatesSMS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.ddTemplatesSMS.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateID", "TemplateID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TemplateName", "Template Name", 150, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.Ascending)})
            Me.ddTemplatesSMS.Properties.NullText = "<Use the Practice SMS Reminder Template>"
            Me.ddTemplatesSMS.Properties.NullValuePrompt = "<Use the Practice SMS Reminder Template>"
            Me.ddTemplatesSMS.Properties.NullValuePromptShowForEmptyValue = True
            Me.ddTemplatesSMS.Size = New System.Drawing.Size(346, 20)
            Me.ddTemplatesSMS.StyleController = Me.LayoutControl1
            Me.ddTemplatesSMS.TabIndex = 14
            '
            'MustChangePasswordAtLoginCheckEdit
            '
            Me.MustChangePasswordAtLoginCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "MustChangePasswordAtLogin", True))
            Me.MustChangePasswordAtLoginCheckEdit.Location = New System.Drawing.Point(190, 219)
            Me.MustChangePasswordAtLoginCheckEdit.Name = "MustChangePasswordAtLoginCheckEdit"
            Me.MustChangePasswordAtLoginCheckEdit.Properties.Caption = ""
            Me.MustChangePasswordAtLoginCheckEdit.Size = New System.Drawing.Size(346, 19)
            Me.MustChangePasswordAtLoginCheckEdit.StyleController = Me.LayoutControl1
            Me.MustChangePasswordAtLoginCheckEdit.TabIndex = 7
            '
            'txtUserBankBranch
            '
            Me.txtUserBankBranch.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserBankBranch", True))
            Me.txtUserBankBranch.Location = New System.Drawing.Point(202, 175)
            Me.txtUserBankBranch.Name = "txtUserBankBranch"
            Me.txtUserBankBranch.Properties.MaxLength = 50
            Me.txtUserBankBranch.Size = New System.Drawing.Size(322, 20)
            Me.txtUserBankBranch.StyleController = Me.LayoutControl1
            Me.txtUserBankBranch.TabIndex = 3
            '
            'UserEmailAddressTextEdit
            '
            Me.UserEmailAddressTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserEmailAddress", True))
            Me.UserEmailAddressTextEdit.Location = New System.Drawing.Point(190, 171)
            Me.UserEmailAddressTextEdit.Name = "UserEmailAddressTextEdit"
            Me.UserEmailAddressTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.UserEmailAddressTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            Me.UserEmailAddressTextEdit.Properties.Appearance.Options.UseBackColor = True
            Me.UserEmailAddressTextEdit.Properties.Appearance.Options.UseForeColor = True
            Me.UserEmailAddressTextEdit.Properties.MaxLength = 254
            Me.UserEmailAddressTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.UserEmailAddressTextEdit.StyleController = Me.LayoutControl1
            Me.UserEmailAddressTextEdit.TabIndex = 5
            '
            'txtUserAccountName
            '
            Me.txtUserAccountName.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserBankAccountName", True))
            Me.txtUserAccountName.Location = New System.Drawing.Point(202, 247)
            Me.txtUserAccountName.Name = "txtUserAccountName"
            Me.txtUserAccountName.Properties.MaxLength = 50
            Me.txtUserAccountName.Size = New System.Drawing.Size(322, 20)
            Me.txtUserAccountName.StyleController = Me.LayoutControl1
            Me.txtUserAccountName.TabIndex = 6
            '
            'chkUseBusinessBankingInfo
            '
            Me.chkUseBusinessBankingInfo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserUseBusinessBankingDetails", True))
            Me.chkUseBusinessBankingInfo.EditValue = True
            Me.chkUseBusinessBankingInfo.Location = New System.Drawing.Point(190, 122)
            Me.chkUseBusinessBankingInfo.Name = "chkUseBusinessBankingInfo"
            Me.chkUseBusinessBankingInfo.Properties.Caption = ""
            Me.chkUseBusinessBankingInfo.Size = New System.Drawing.Size(346, 19)
            Me.chkUseBusinessBankingInfo.StyleController = Me.LayoutControl1
            ToolTipTitleItem1.Text = "Use Business Banking Details"
            ToolTipItem1.LeftIndent = 6
            ToolTipItem1.Text = "On Invoices, the Business Banking details will be shown when this is checked.  Whe" & _
    "n unchecked, the Banking Details for this Practitioner listed below will be used" & _
    " on Invoices."
            SuperToolTip1.Items.Add(ToolTipTitleItem1)
            SuperToolTip1.Items.Add(ToolTipItem1)
            Me.chkUseBusinessBankingInfo.SuperTip = SuperToolTip1
            Me.chkUseBusinessBankingInfo.TabIndex = 2
            '
            'txtUserAccountNumber
            '
            Me.txtUserAccountNumber.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserBankAccountNumber", True))
            Me.txtUserAccountNumber.Location = New System.Drawing.Point(202, 223)
            Me.txtUserAccountNumber.Name = "txtUserAccountNumber"
            Me.txtUserAccountNumber.Properties.MaxLength = 50
            Me.txtUserAccountNumber.Size = New System.Drawing.Size(322, 20)
            Me.txtUserAccountNumber.StyleController = Me.LayoutControl1
            Me.txtUserAccountNumber.TabIndex = 5
            '
            'UsersDataNavigator
            '
            Me.UsersDataNavigator.Buttons.CancelEdit.Visible = False
            Me.UsersDataNavigator.Buttons.EndEdit.Visible = False
            Me.UsersDataNavigator.Buttons.NextPage.Visible = False
            Me.UsersDataNavigator.Buttons.PrevPage.Visible = False
            Me.UsersDataNavigator.Buttons.Remove.Enabled = False
            Me.UsersDataNavigator.Buttons.Remove.Visible = False
            Me.UsersDataNavigator.DataSource = Me.UsersBindingSource
            Me.UsersDataNavigator.Location = New System.Drawing.Point(453, 2)
            Me.UsersDataNavigator.Name = "UsersDataNavigator"
            Me.UsersDataNavigator.Size = New System.Drawing.Size(90, 19)
            Me.UsersDataNavigator.StyleController = Me.LayoutControl1
            Me.UsersDataNavigator.TabIndex = 20
            Me.UsersDataNavigator.Text = "DataNavigator1"
            '
            'PasswordEncryptedTextEdit
            '
            Me.PasswordEncryptedTextEdit.Location = New System.Drawing.Point(205, 453)
            Me.PasswordEncryptedTextEdit.Name = "PasswordEncryptedTextEdit"
            Me.PasswordEncryptedTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.PasswordEncryptedTextEdit.Size = New System.Drawing.Size(202, 20)
            Me.PasswordEncryptedTextEdit.StyleController = Me.LayoutControl1
            Me.PasswordEncryptedTextEdit.TabIndex = 33
            Me.PasswordEncryptedTextEdit.Visible = False
            '
            'ConfirmPasswordTextEdit
            '
            Me.ConfirmPasswordTextEdit.Location = New System.Drawing.Point(205, 214)
            Me.ConfirmPasswordTextEdit.Name = "ConfirmPasswordTextEdit"
            Me.ConfirmPasswordTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.ConfirmPasswordTextEdit.Properties.Appearance.Options.UseBackColor = True
            Me.ConfirmPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.ConfirmPasswordTextEdit.Size = New System.Drawing.Size(202, 20)
            Me.ConfirmPasswordTextEdit.StyleController = Me.LayoutControl1
            Me.ConfirmPasswordTextEdit.TabIndex = 5
            '
            'ArgusEmailAddressTextBox
            '
            Me.ArgusEmailAddressTextBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserArgusEmailAddress", True))
            Me.ArgusEmailAddressTextBox.Location = New System.Drawing.Point(190, 338)
            Me.ArgusEmailAddressTextBox.Name = "ArgusEmailAddressTextBox"
            Me.ArgusEmailAddressTextBox.Properties.MaxLength = 254
            Me.ArgusEmailAddressTextBox.Size = New System.Drawing.Size(346, 20)
            Me.ArgusEmailAddressTextBox.StyleController = Me.LayoutControl1
            Me.ArgusEmailAddressTextBox.TabIndex = 12
            '
            'txtUserBSB
            '
            Me.txtUserBSB.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserBankBSB", True))
            Me.txtUserBSB.Location = New System.Drawing.Point(202, 199)
            Me.txtUserBSB.Name = "txtUserBSB"
            Me.txtUserBSB.Properties.MaxLength = 10
            Me.txtUserBSB.Size = New System.Drawing.Size(322, 20)
            Me.txtUserBSB.StyleController = Me.LayoutControl1
            Me.txtUserBSB.TabIndex = 4
            '
            'UserPasswordTextEdit
            '
            Me.UserPasswordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UnEncryptedPW", True))
            Me.UserPasswordTextEdit.Location = New System.Drawing.Point(190, 195)
            Me.UserPasswordTextEdit.Name = "UserPasswordTextEdit"
            Me.UserPasswordTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.UserPasswordTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            Me.UserPasswordTextEdit.Properties.Appearance.Options.UseBackColor = True
            Me.UserPasswordTextEdit.Properties.Appearance.Options.UseForeColor = True
            Me.UserPasswordTextEdit.Properties.MaxLength = 50
            Me.UserPasswordTextEdit.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
            Me.UserPasswordTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.UserPasswordTextEdit.StyleController = Me.LayoutControl1
            Me.UserPasswordTextEdit.TabIndex = 6
            '
            'txtUserABN
            '
            Me.txtUserABN.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserABN", True))
            Me.txtUserABN.Enabled = False
            Me.txtUserABN.Location = New System.Drawing.Point(190, 98)
            Me.txtUserABN.Name = "txtUserABN"
            Me.txtUserABN.Properties.MaxLength = 50
            Me.txtUserABN.Size = New System.Drawing.Size(346, 20)
            Me.txtUserABN.StyleController = Me.LayoutControl1
            Me.txtUserABN.TabIndex = 1
            '
            'chkUseBusinessABN
            '
            Me.chkUseBusinessABN.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserUseBusinessABN", True))
            Me.chkUseBusinessABN.EditValue = True
            Me.chkUseBusinessABN.Location = New System.Drawing.Point(190, 75)
            Me.chkUseBusinessABN.Name = "chkUseBusinessABN"
            Me.chkUseBusinessABN.Properties.Caption = ""
            Me.chkUseBusinessABN.Size = New System.Drawing.Size(346, 19)
            Me.chkUseBusinessABN.StyleController = Me.LayoutControl1
            Me.chkUseBusinessABN.TabIndex = 0
            '
            'chkEnabled
            '
            Me.chkEnabled.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserEnabled", True))
            Me.chkEnabled.Location = New System.Drawing.Point(190, 75)
            Me.chkEnabled.Name = "chkEnabled"
            Me.chkEnabled.Properties.Caption = ""
            Me.chkEnabled.Size = New System.Drawing.Size(134, 19)
            Me.chkEnabled.StyleController = Me.LayoutControl1
            Me.chkEnabled.TabIndex = 0
            '
            'UserLastNameTextEdit
            '
            Me.UserLastNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserLastName", True))
            Me.UserLastNameTextEdit.Location = New System.Drawing.Point(190, 123)
            Me.UserLastNameTextEdit.Name = "UserLastNameTextEdit"
            Me.UserLastNameTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.UserLastNameTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            Me.UserLastNameTextEdit.Properties.Appearance.Options.UseBackColor = True
            Me.UserLastNameTextEdit.Properties.Appearance.Options.UseForeColor = True
            Me.UserLastNameTextEdit.Properties.MaxLength = 40
            Me.UserLastNameTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.UserLastNameTextEdit.StyleController = Me.LayoutControl1
            Me.UserLastNameTextEdit.TabIndex = 3
            '
            'UserFirstNameTextEdit
            '
            Me.UserFirstNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserFirstName", True))
            Me.UserFirstNameTextEdit.Location = New System.Drawing.Point(190, 99)
            Me.UserFirstNameTextEdit.Name = "UserFirstNameTextEdit"
            Me.UserFirstNameTextEdit.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.UserFirstNameTextEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            Me.UserFirstNameTextEdit.Properties.Appearance.Options.UseBackColor = True
            Me.UserFirstNameTextEdit.Properties.Appearance.Options.UseForeColor = True
            Me.UserFirstNameTextEdit.Properties.MaxLength = 40
            Me.UserFirstNameTextEdit.Size = New System.Drawing.Size(346, 20)
            Me.UserFirstNameTextEdit.StyleController = Me.LayoutControl1
            Me.UserFirstNameTextEdit.TabIndex = 2
            '
            'txtWindowsUsername
            '
            Me.txtWindowsUsername.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "WindowsUserLogon", True))
            Me.txtWindowsUsername.Location = New System.Drawing.Point(190, 127)
            Me.txtWindowsUsername.Name = "txtWindowsUsername"
            Me.txtWindowsUsername.Properties.MaxLength = 100
            Me.txtWindowsUsername.Size = New System.Drawing.Size(346, 20)
            Me.txtWindowsUsername.StyleController = Me.LayoutControl1
            Me.txtWindowsUsername.TabIndex = 2
            Me.txtWindowsUsername.ToolTip = "(Only used on Networks where Windows Authentication is available)"
            Me.txtWindowsUsername.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.txtWindowsUsername.ToolTipTitle = "Windows Username"
            '
            'DateOfBirthDateEdit
            '
            Me.DateOfBirthDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserDateOfBirth", True))
            Me.DateOfBirthDateEdit.EditValue = Nothing
            Me.DateOfBirthDateEdit.Location = New System.Drawing.Point(190, 147)
            Me.DateOfBirthDateEdit.Name = "DateOfBirthDateEdit"
            Me.DateOfBirthDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.DateOfBirthDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
            Me.DateOfBirthDateEdit.Size = New System.Drawing.Size(346, 20)
            Me.DateOfBirthDateEdit.StyleController = Me.LayoutControl1
            Me.DateOfBirthDateEdit.TabIndex = 4
            '
            'PractitionerQualifications2TextEdit
            '
            Me.PractitionerQualifications2TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "PractitionerQualifications2", True))
            Me.PractitionerQualifications2TextEdit.Location = New System.Drawing.Point(190, 266)
            Me.PractitionerQualifications2TextEdit.Name = "PractitionerQualifications2TextEdit"
            Me.PractitionerQualifications2TextEdit.Properties.MaxLength = 50
            Me.PractitionerQualifications2TextEdit.Size = New System.Drawing.Size(346, 20)
            Me.PractitionerQualifications2TextEdit.StyleController = Me.LayoutControl1
            Me.PractitionerQualifications2TextEdit.TabIndex = 9
            '
            'ReferralNetIDTextBox
            '
            Me.ReferralNetIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserReferralNetAccount", True))
            Me.ReferralNetIDTextBox.Location = New System.Drawing.Point(190, 290)
            Me.ReferralNetIDTextBox.Name = "ReferralNetIDTextBox"
            Me.ReferralNetIDTextBox.Properties.MaxLength = 50
            Me.ReferralNetIDTextBox.Size = New System.Drawing.Size(346, 20)
            Me.ReferralNetIDTextBox.StyleController = Me.LayoutControl1
            Me.ReferralNetIDTextBox.TabIndex = 10
            '
            'UserIDTextEdit
            '
            Me.UserIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "UserID", True))
            Me.UserIDTextEdit.Enabled = False
            Me.UserIDTextEdit.Location = New System.Drawing.Point(190, 75)
            Me.UserIDTextEdit.Name = "UserIDTextEdit"
            Me.UserIDTextEdit.Size = New System.Drawing.Size(196, 20)
            Me.UserIDTextEdit.StyleController = Me.LayoutControl1
            Me.UserIDTextEdit.TabIndex = 0
            Me.UserIDTextEdit.TabStop = False
            '
            'PractitionerQualifications1TextEdit
            '
            Me.PractitionerQualifications1TextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.UsersBindingSource, "PractitionerQualifications1", True))
            Me.PractitionerQualifications1TextEdit.Location = New System.Drawing.Point(190, 242)
            Me.PractitionerQualifications1TextEdit.Name = "PractitionerQualifications1TextEdit"
            Me.PractitionerQualifications1TextEdit.Properties.MaxLength = 50
            Me.PractitionerQualifications1TextEdit.Size = New System.Drawing.Size(346, 20)
            Me.PractitionerQualifications1TextEdit.StyleController = Me.LayoutControl1
            Me.PractitionerQualifications1TextEdit.TabIndex = 8
            '
            'btnClearCredentials
            '
            Me.btnClearCredentials.Location = New System.Drawing.Point(394, 196)
            Me.btnClearCredentials.Name = "btnClearCredentials"
            Me.btnClearCredentials.Size = New System.Drawing.Size(142, 22)
            Me.btnClearCredentials.StyleController = Me.LayoutControl1
            Me.btnClearCredentials.TabIndex = 67
            Me.btnClearCredentials.Text = "Clear..."
            '
            'btnFutureAppointments
            '
            Me.btnFutureAppointments.Location = New System.Drawing.Point(328, 75)
            Me.btnFutureAppointments.Name = "btnFutureAppointments"
            Me.btnFutureAppointments.Size = New System.Drawing.Size(208, 22)
            Me.btnFutureAppointments.StyleController = Me.LayoutControl1
            Me.btnFutureAppointments.TabIndex = 69
            Me.btnFutureAppointments.Text = "Get Future Appointments"
            '
            'ddUserSearch
            '
            Me.ddUserSearch.Location = New System.Drawing.Point(52, 2)
            Me.ddUserSearch.Name = "ddUserSearch"
            Me.ddUserSearch.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
            Me.ddUserSearch.Properties.NullText = "Type to search..."
            Me.ddUserSearch.Properties.NullValuePromptShowForEmptyValue = True
            Me.ddUserSearch.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
            Me.ddUserSearch.Properties.View = Me.SearchLookUpEdit1View
            Me.ddUserSearch.Size = New System.Drawing.Size(397, 20)
            Me.ddUserSearch.StyleController = Me.LayoutControl1
            Me.ddUserSearch.TabIndex = 76
            '
            'SearchLookUpEdit1View
            '
            Me.SearchLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colUserSearchUserID, Me.colUserSearchUserFirstLastName})
            Me.SearchLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
            Me.SearchLookUpEdit1View.Name = "SearchLookUpEdit1View"
            Me.SearchLookUpEdit1View.OptionsBehavior.Editable = False
            Me.SearchLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
            Me.SearchLookUpEdit1View.OptionsView.ShowColumnHeaders = False
            Me.SearchLookUpEdit1View.OptionsView.ShowGroupPanel = False
            Me.SearchLookUpEdit1View.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colUserSearchUserFirstLastName, DevExpress.Data.ColumnSortOrder.Ascending)})
            '
            'colUserSearchUserID
            '
            Me.colUserSearchUserID.Caption = "UserID"
            Me.colUserSearchUserID.FieldName = "UserID"
            Me.colUserSearchUserID.Name = "colUserSearchUserID"
            '
            'colUserSearchUserFirstLastName
            '
            Me.colUserSearchUserFirstLastName.Caption = "UserFirstLastName"
            Me.colUserSearchUserFirstLastName.FieldName = "UserFirstLastName"
            Me.colUserSearchUserFirstLastName.Name = "colUserSearchUserFirstLastName"
            Me.colUserSearchUserFirstLastName.OptionsColumn.AllowEdit = False
            Me.colUserSearchUserFirstLastName.OptionsColumn.ShowCaption = False
            Me.colUserSearchUserFirstLastName.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
            Me.colUserSearchUserFirstLastName.Visible = True
            Me.colUserSearchUserFirstLastName.VisibleIndex = 0
            '
            'LayoutControlItem34
            '
            Me.LayoutControlItem34.Control = Me.PasswordEncryptedTextEdit
            Me.LayoutControlItem34.CustomizationFormText = "LayoutControlItem34"
            Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 407)
            Me.LayoutControlItem34.Name = "LayoutControlItem34"
            Me.LayoutControlItem34.Size = New System.Drawing.Size(387, 24)
            Me.LayoutControlItem34.TextSize = New System.Drawing.Size(50, 20)
            Me.LayoutControlItem34.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'LayoutControlItem18
            '
            Me.LayoutControlItem18.Control = Me.txtiCalFile
            Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
            Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 383)
            Me.LayoutControlItem18.Name = "LayoutControlItem18"
            Me.LayoutControlItem18.Size = New System.Drawing.Size(370, 24)
            Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem18.TextVisible = False
            '
            'LayoutControlItem17
            '
            Me.LayoutControlItem17.Control = Me.ReferralNetPasswordTextEdit
            Me.LayoutControlItem17.CustomizationFormText = "ReferralNet Password"
            Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 358)
            Me.LayoutControlItem17.Name = "LayoutControlItem17"
            Me.LayoutControlItem17.Size = New System.Drawing.Size(404, 30)
            Me.LayoutControlItem17.Text = "ReferralNet Password"
            Me.LayoutControlItem17.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem8
            '
            Me.LayoutControlItem8.Control = Me.ConfirmPasswordTextEdit
            Me.LayoutControlItem8.CustomizationFormText = "Confirm Password"
            Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 168)
            Me.LayoutControlItem8.Name = "LayoutControlItem8"
            Me.LayoutControlItem8.Size = New System.Drawing.Size(387, 24)
            Me.LayoutControlItem8.Text = "Confirm Password"
            Me.LayoutControlItem8.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem52
            '
            Me.LayoutControlItem52.Control = Me.txtOnlineAppointmentDefaultDuration
            Me.LayoutControlItem52.CustomizationFormText = "Default Online Appointment Duration"
            Me.LayoutControlItem52.Location = New System.Drawing.Point(0, 406)
            Me.LayoutControlItem52.Name = "LayoutControlItem52"
            Me.LayoutControlItem52.Size = New System.Drawing.Size(349, 24)
            Me.LayoutControlItem52.Text = "Default Online Appointment Duration"
            Me.LayoutControlItem52.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem51
            '
            Me.LayoutControlItem51.Control = Me.chkOnlineApptBook
            Me.LayoutControlItem51.CustomizationFormText = "LayoutControlItem51"
            Me.LayoutControlItem51.Location = New System.Drawing.Point(0, 383)
            Me.LayoutControlItem51.Name = "LayoutControlItem51"
            Me.LayoutControlItem51.Size = New System.Drawing.Size(632, 23)
            Me.LayoutControlItem51.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem51.TextVisible = False
            '
            'LayoutControlGroup1
            '
            Me.LayoutControlGroup1.CustomizationFormText = "Root"
            Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
            Me.LayoutControlGroup1.GroupBordersVisible = False
            Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.lblCurrentlyEditing, Me.lciDataNavigator, Me.UserSearchLayoutControlItem})
            Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroup1.Name = "Root"
            Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
            Me.LayoutControlGroup1.Size = New System.Drawing.Size(545, 602)
            Me.LayoutControlGroup1.TextVisible = False
            '
            'TabbedControlGroup1
            '
            Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
            Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
            Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 41)
            Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
            Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
            Me.TabbedControlGroup1.SelectedTabPage = Me.lgrpUserDetails
            Me.TabbedControlGroup1.SelectedTabPageIndex = 0
            Me.TabbedControlGroup1.Size = New System.Drawing.Size(545, 561)
            Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lgrpUserDetails, Me.lgrpBanking, Me.lgrpGoogleCal, Me.lgrpPermissions, Me.lgrpProviderIDs, Me.LayoutControlGroup3})
            '
            'lgrpUserDetails
            '
            Me.lgrpUserDetails.CaptionImage = My.Resources.Resources.user_16
            Me.lgrpUserDetails.CustomizationFormText = "User Details"
            Me.lgrpUserDetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem22, Me.LayoutControlItem25, Me.LayoutControlItem24, Me.LayoutControlItem42, Me.LayoutControlItem15, Me.LayoutControlItem9, Me.LayoutControlItem23, Me.LayoutControlItem26, Me.LayoutControlItem53, Me.LayoutControlItem43, Me.LayoutControlItem2, Me.lciSMSConfirmationTemplate, Me.EmptySpaceItem2, Me.LayoutControlItem27, Me.LayoutControlItem19})
            Me.lgrpUserDetails.Location = New System.Drawing.Point(0, 0)
            Me.lgrpUserDetails.Name = "lgrpUserDetails"
            Me.lgrpUserDetails.OptionsItemText.TextToControlDistance = 5
            Me.lgrpUserDetails.Size = New System.Drawing.Size(531, 522)
            Me.lgrpUserDetails.Text = "User Details"
            '
            'LayoutControlItem1
            '
            Me.LayoutControlItem1.Control = Me.UserIDTextEdit
            Me.LayoutControlItem1.CustomizationFormText = "UserID"
            Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem1.Name = "LayoutControlItem1"
            Me.LayoutControlItem1.Size = New System.Drawing.Size(381, 24)
            Me.LayoutControlItem1.Text = "UserID"
            Me.LayoutControlItem1.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem3
            '
            Me.LayoutControlItem3.Control = Me.UserFirstNameTextEdit
            Me.LayoutControlItem3.CustomizationFormText = "First Name"
            Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 24)
            Me.LayoutControlItem3.Name = "LayoutControlItem3"
            Me.LayoutControlItem3.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem3.Text = "First Name"
            Me.LayoutControlItem3.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem4
            '
            Me.LayoutControlItem4.Control = Me.UserLastNameTextEdit
            Me.LayoutControlItem4.CustomizationFormText = "Last Name"
            Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 48)
            Me.LayoutControlItem4.Name = "LayoutControlItem4"
            Me.LayoutControlItem4.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem4.Text = "Last Name"
            Me.LayoutControlItem4.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem5
            '
            Me.LayoutControlItem5.Control = Me.DateOfBirthDateEdit
            Me.LayoutControlItem5.CustomizationFormText = "Date of Birth"
            Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 72)
            Me.LayoutControlItem5.Name = "LayoutControlItem5"
            Me.LayoutControlItem5.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem5.Text = "Date of Birth"
            Me.LayoutControlItem5.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem6
            '
            Me.LayoutControlItem6.Control = Me.UserEmailAddressTextEdit
            Me.LayoutControlItem6.CustomizationFormText = "Email Address"
            Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 96)
            Me.LayoutControlItem6.Name = "LayoutControlItem6"
            Me.LayoutControlItem6.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem6.Text = "Email Address"
            Me.LayoutControlItem6.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem7
            '
            Me.LayoutControlItem7.Control = Me.UserPasswordTextEdit
            Me.LayoutControlItem7.CustomizationFormText = "Password"
            Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 120)
            Me.LayoutControlItem7.Name = "LayoutControlItem7"
            Me.LayoutControlItem7.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem7.Text = "Password"
            Me.LayoutControlItem7.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem22
            '
            Me.LayoutControlItem22.Control = Me.PractitionerQualifications1TextEdit
            Me.LayoutControlItem22.CustomizationFormText = "Practitioner Qualifications 1"
            Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 167)
            Me.LayoutControlItem22.Name = "LayoutControlItem22"
            Me.LayoutControlItem22.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem22.Text = "Practitioner Qualifications 1"
            Me.LayoutControlItem22.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem25
            '
            Me.LayoutControlItem25.Control = Me.PractitionerQualifications2TextEdit
            Me.LayoutControlItem25.CustomizationFormText = "Practitioner Qualifications 2"
            Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 191)
            Me.LayoutControlItem25.Name = "LayoutControlItem25"
            Me.LayoutControlItem25.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem25.Text = "Practitioner Qualifications 2"
            Me.LayoutControlItem25.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem24
            '
            Me.LayoutControlItem24.Control = Me.ReferralNetIDTextBox
            Me.LayoutControlItem24.CustomizationFormText = "ReferralNet ID (urn:refnet:)"
            Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 215)
            Me.LayoutControlItem24.Name = "LayoutControlItem24"
            Me.LayoutControlItem24.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem24.Text = "ReferralNet ID (exclude urn:refnet:)"
            Me.LayoutControlItem24.TextSize = New System.Drawing.Size(176, 13)
            Me.LayoutControlItem24.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'LayoutControlItem42
            '
            Me.LayoutControlItem42.Control = Me.ddTemplatesSMS
            Me.LayoutControlItem42.CustomizationFormText = "SMS Reminder Template"
            Me.LayoutControlItem42.Location = New System.Drawing.Point(0, 311)
            Me.LayoutControlItem42.Name = "LayoutControlItem42"
            Me.LayoutControlItem42.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem42.Text = "SMS Appt Reminder Template"
            Me.LayoutControlItem42.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem15
            '
            Me.LayoutControlItem15.Control = Me.VelviTiaIDTextEdit
            Me.LayoutControlItem15.CustomizationFormText = "VelviTia ID"
            Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 239)
            Me.LayoutControlItem15.Name = "LayoutControlItem15"
            Me.LayoutControlItem15.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem15.Text = "VelviTia ID"
            Me.LayoutControlItem15.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem9
            '
            Me.LayoutControlItem9.Control = Me.MustChangePasswordAtLoginCheckEdit
            Me.LayoutControlItem9.CustomizationFormText = "Must change password at next Login"
            Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 144)
            Me.LayoutControlItem9.Name = "LayoutControlItem9"
            Me.LayoutControlItem9.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem9.Text = "Must change password at next Login"
            Me.LayoutControlItem9.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem23
            '
            Me.LayoutControlItem23.Control = Me.ceReceiveAppointmentChanges
            Me.LayoutControlItem23.CustomizationFormText = "LayoutControlItem23"
            Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 407)
            Me.LayoutControlItem23.Name = "LayoutControlItem23"
            Me.LayoutControlItem23.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem23.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem23.TextVisible = False
            '
            'LayoutControlItem26
            '
            Me.LayoutControlItem26.Control = Me.ceSendDailyTaskList
            Me.LayoutControlItem26.CustomizationFormText = "LayoutControlItem26"
            Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 430)
            Me.LayoutControlItem26.Name = "LayoutControlItem26"
            Me.LayoutControlItem26.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem26.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem26.TextVisible = False
            '
            'LayoutControlItem53
            '
            Me.LayoutControlItem53.Control = Me.HealthIdentifierTextEdit
            Me.LayoutControlItem53.CustomizationFormText = "Health Provider Identifier (HPI-I)"
            Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 383)
            Me.LayoutControlItem53.Name = "LayoutControlItem53"
            Me.LayoutControlItem53.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem53.Text = "Health Provider Identifier (HPI-I)"
            Me.LayoutControlItem53.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem43
            '
            Me.LayoutControlItem43.Control = Me.ddTemplatesEmail
            Me.LayoutControlItem43.CustomizationFormText = "Email Reminder Template"
            Me.LayoutControlItem43.Location = New System.Drawing.Point(0, 359)
            Me.LayoutControlItem43.Name = "LayoutControlItem43"
            Me.LayoutControlItem43.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem43.Text = "Email Appt Reminder Template"
            Me.LayoutControlItem43.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem2
            '
            Me.LayoutControlItem2.Control = Me.UserTitleGUIDLookUpEdit
            Me.LayoutControlItem2.CustomizationFormText = "Title"
            Me.LayoutControlItem2.Location = New System.Drawing.Point(381, 0)
            Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(150, 24)
            Me.LayoutControlItem2.MinSize = New System.Drawing.Size(150, 24)
            Me.LayoutControlItem2.Name = "LayoutControlItem2"
            Me.LayoutControlItem2.Size = New System.Drawing.Size(150, 24)
            Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem2.Text = "Title"
            Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.LayoutControlItem2.TextSize = New System.Drawing.Size(50, 13)
            Me.LayoutControlItem2.TextToControlDistance = 5
            '
            'lciSMSConfirmationTemplate
            '
            Me.lciSMSConfirmationTemplate.Control = Me.ddTemplatesSMSConfirmation
            Me.lciSMSConfirmationTemplate.Location = New System.Drawing.Point(0, 335)
            Me.lciSMSConfirmationTemplate.Name = "lciSMSConfirmationTemplate"
            Me.lciSMSConfirmationTemplate.Size = New System.Drawing.Size(531, 24)
            Me.lciSMSConfirmationTemplate.Text = "SMS Appt Confirmation Template"
            Me.lciSMSConfirmationTemplate.TextSize = New System.Drawing.Size(176, 13)
            '
            'EmptySpaceItem2
            '
            Me.EmptySpaceItem2.AllowHotTrack = False
            Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 453)
            Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(104, 24)
            Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
            Me.EmptySpaceItem2.Size = New System.Drawing.Size(531, 69)
            Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
            '
            'LayoutControlItem27
            '
            Me.LayoutControlItem27.Control = Me.ArgusEmailAddressTextBox
            Me.LayoutControlItem27.CustomizationFormText = "Argus Email Address"
            Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 263)
            Me.LayoutControlItem27.Name = "LayoutControlItem27"
            Me.LayoutControlItem27.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem27.Text = "Argus ID "
            Me.LayoutControlItem27.TextSize = New System.Drawing.Size(176, 13)
            Me.LayoutControlItem27.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'LayoutControlItem19
            '
            Me.LayoutControlItem19.Control = Me.UserArgusPasswordTextEdit
            Me.LayoutControlItem19.CustomizationFormText = "Argus Password"
            Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 287)
            Me.LayoutControlItem19.Name = "LayoutControlItem19"
            Me.LayoutControlItem19.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem19.Text = "Argus Password"
            Me.LayoutControlItem19.TextSize = New System.Drawing.Size(176, 13)
            Me.LayoutControlItem19.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            '
            'lgrpBanking
            '
            Me.lgrpBanking.CaptionImage = My.Resources.Resources.taxes_16
            Me.lgrpBanking.CustomizationFormText = "Banking"
            Me.lgrpBanking.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem37, Me.LayoutControlItem36, Me.LayoutControlItem40, Me.lgrpUserBankingDetails, Me.LayoutControlItem58, Me.lciUserTyroMerchantID, Me.LayoutControlItem59, Me.EmptySpaceItem5})
            Me.lgrpBanking.Location = New System.Drawing.Point(0, 0)
            Me.lgrpBanking.Name = "lgrpBanking"
            Me.lgrpBanking.OptionsItemText.TextToControlDistance = 5
            Me.lgrpBanking.Size = New System.Drawing.Size(531, 522)
            Me.lgrpBanking.Text = "Banking"
            '
            'LayoutControlItem37
            '
            Me.LayoutControlItem37.Control = Me.txtUserABN
            Me.LayoutControlItem37.CustomizationFormText = "User ABN"
            Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 23)
            Me.LayoutControlItem37.Name = "LayoutControlItem37"
            Me.LayoutControlItem37.Size = New System.Drawing.Size(531, 24)
            Me.LayoutControlItem37.Text = "User ABN"
            Me.LayoutControlItem37.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem36
            '
            Me.LayoutControlItem36.Control = Me.chkUseBusinessABN
            Me.LayoutControlItem36.CustomizationFormText = "Use Business ABN/Reg Code"
            Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem36.Name = "LayoutControlItem36"
            Me.LayoutControlItem36.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem36.Text = "Use Business ABN/Reg Code"
            Me.LayoutControlItem36.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem40
            '
            Me.LayoutControlItem40.Control = Me.chkUseBusinessBankingInfo
            Me.LayoutControlItem40.CustomizationFormText = "Use Business Banking Details"
            Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 47)
            Me.LayoutControlItem40.Name = "LayoutControlItem40"
            Me.LayoutControlItem40.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem40.Text = "Use Business Banking Details"
            Me.LayoutControlItem40.TextSize = New System.Drawing.Size(176, 13)
            '
            'lgrpUserBankingDetails
            '
            Me.lgrpUserBankingDetails.CustomizationFormText = "User Banking Details"
            Me.lgrpUserBankingDetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
            Me.lgrpUserBankingDetails.Location = New System.Drawing.Point(0, 70)
            Me.lgrpUserBankingDetails.Name = "lgrpUserBankingDetails"
            Me.lgrpUserBankingDetails.OptionsItemText.TextToControlDistance = 5
            Me.lgrpUserBankingDetails.OptionsToolTip.IconToolTip = "Merges the Users details into Invoices"
            Me.lgrpUserBankingDetails.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.lgrpUserBankingDetails.OptionsToolTip.IconToolTipTitle = "Users Banking Details"
            Me.lgrpUserBankingDetails.Size = New System.Drawing.Size(531, 138)
            Me.lgrpUserBankingDetails.Text = "User Banking Details"
            '
            'LayoutControlItem11
            '
            Me.LayoutControlItem11.Control = Me.txtUserBSB
            Me.LayoutControlItem11.CustomizationFormText = "User BSB"
            Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 24)
            Me.LayoutControlItem11.Name = "LayoutControlItem11"
            Me.LayoutControlItem11.Size = New System.Drawing.Size(507, 24)
            Me.LayoutControlItem11.Text = "Account B.S.B. Number"
            Me.LayoutControlItem11.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem12
            '
            Me.LayoutControlItem12.Control = Me.txtUserAccountNumber
            Me.LayoutControlItem12.CustomizationFormText = "User Account No"
            Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 48)
            Me.LayoutControlItem12.Name = "LayoutControlItem12"
            Me.LayoutControlItem12.Size = New System.Drawing.Size(507, 24)
            Me.LayoutControlItem12.Text = "Account Number"
            Me.LayoutControlItem12.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem13
            '
            Me.LayoutControlItem13.Control = Me.txtUserAccountName
            Me.LayoutControlItem13.CustomizationFormText = "Account Name"
            Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 72)
            Me.LayoutControlItem13.Name = "LayoutControlItem13"
            Me.LayoutControlItem13.Size = New System.Drawing.Size(507, 24)
            Me.LayoutControlItem13.Text = "Account Name"
            Me.LayoutControlItem13.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem14
            '
            Me.LayoutControlItem14.Control = Me.txtUserBankBranch
            Me.LayoutControlItem14.CustomizationFormText = "Bank Branch"
            Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem14.Name = "LayoutControlItem14"
            Me.LayoutControlItem14.Size = New System.Drawing.Size(507, 24)
            Me.LayoutControlItem14.Text = "Bank Suburb/Branch"
            Me.LayoutControlItem14.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem58
            '
            Me.LayoutControlItem58.Control = Me.chkTyroMerchantID
            Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 290)
            Me.LayoutControlItem58.Name = "LayoutControlItem58"
            Me.LayoutControlItem58.Size = New System.Drawing.Size(531, 23)
            Me.LayoutControlItem58.Text = "Use Business Tyro Merchant ID"
            Me.LayoutControlItem58.TextSize = New System.Drawing.Size(176, 13)
            '
            'lciUserTyroMerchantID
            '
            Me.lciUserTyroMerchantID.Control = Me.txtUserTyroMerchantID
            Me.lciUserTyroMerchantID.Location = New System.Drawing.Point(0, 313)
            Me.lciUserTyroMerchantID.Name = "lciUserTyroMerchantID"
            Me.lciUserTyroMerchantID.Size = New System.Drawing.Size(531, 24)
            Me.lciUserTyroMerchantID.Text = "Tyro Merchant ID"
            Me.lciUserTyroMerchantID.TextSize = New System.Drawing.Size(176, 13)
            '
            'LayoutControlItem59
            '
            Me.LayoutControlItem59.Control = Me.LabelControl2
            Me.LayoutControlItem59.Location = New System.Drawing.Point(0, 208)
            Me.LayoutControlItem59.Name = "LayoutControlItem59"
            Me.LayoutControlItem59.Size = New System.Drawing.Size(531, 82)
            Me.LayoutControlItem59.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem59.TextVisible = False
            '
            'EmptySpaceItem5
            '
            Me.EmptySpaceItem5.AllowHotTrack = False
            Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 337)
            Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
            Me.EmptySpaceItem5.Size = New System.Drawing.Size(531, 185)
            Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
            '
            'lgrpGoogleCal
            '
            Me.lgrpGoogleCal.CaptionImage = My.Resources.Resources.google
            Me.lgrpGoogleCal.CustomizationFormText = "Google Calendar"
            Me.lgrpGoogleCal.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem21, Me.LayoutControlItem29, Me.grpGoogleCalSync, Me.btnClearCredentialsLayoutControlItem})
            Me.lgrpGoogleCal.Location = New System.Drawing.Point(0, 0)
            Me.lgrpGoogleCal.Name = "lgrpGoogleCal"
            Me.lgrpGoogleCal.Size = New System.Drawing.Size(531, 522)
            Me.lgrpGoogleCal.Text = "Google"
            '
            'LayoutControlItem21
            '
            Me.LayoutControlItem21.Control = Me.LabelControl1
            Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem21"
            Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem21.Name = "LayoutControlItem21"
            Me.LayoutControlItem21.Size = New System.Drawing.Size(531, 121)
            Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem21.TextVisible = False
            '
            'LayoutControlItem29
            '
            Me.LayoutControlItem29.Control = Me.chkEnableGCalSync
            Me.LayoutControlItem29.CustomizationFormText = "LayoutControlItem29"
            Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 121)
            Me.LayoutControlItem29.Name = "LayoutControlItem29"
            Me.LayoutControlItem29.Size = New System.Drawing.Size(204, 26)
            Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem29.TextVisible = False
            '
            'grpGoogleCalSync
            '
            Me.grpGoogleCalSync.CustomizationFormText = "LayoutControlGroup3"
            Me.grpGoogleCalSync.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem41, Me.LayoutControlItem44, Me.LayoutControlGroup4, Me.txtCalURLLayoutControlItem})
            Me.grpGoogleCalSync.Location = New System.Drawing.Point(0, 147)
            Me.grpGoogleCalSync.Name = "grpGoogleCalSync"
            Me.grpGoogleCalSync.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
            Me.grpGoogleCalSync.Size = New System.Drawing.Size(531, 375)
            Me.grpGoogleCalSync.TextVisible = False
            '
            'LayoutControlItem30
            '
            Me.LayoutControlItem30.Control = Me.txtU
            Me.LayoutControlItem30.CustomizationFormText = "1 - Google Login"
            Me.LayoutControlItem30.Image = My.Resources.Resources.info_16
            Me.LayoutControlItem30.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
            Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem30.MaxSize = New System.Drawing.Size(0, 24)
            Me.LayoutControlItem30.MinSize = New System.Drawing.Size(205, 24)
            Me.LayoutControlItem30.Name = "LayoutControlItem30"
            Me.LayoutControlItem30.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.LayoutControlItem30.OptionsToolTip.ToolTip = "The login name for your Google Account (must be the full email address inc. @gmai" & _
    "l.com)"
            Me.LayoutControlItem30.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.LayoutControlItem30.OptionsToolTip.ToolTipTitle = "Google Calendar Help"
            Me.LayoutControlItem30.Size = New System.Drawing.Size(517, 24)
            Me.LayoutControlItem30.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem30.Text = "1 - Google Login"
            Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.LayoutControlItem30.TextSize = New System.Drawing.Size(120, 16)
            Me.LayoutControlItem30.TextToControlDistance = 5
            '
            'LayoutControlItem31
            '
            Me.LayoutControlItem31.Control = Me.btnGetAccessCode
            Me.LayoutControlItem31.CustomizationFormText = "LayoutControlItem31"
            Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 24)
            Me.LayoutControlItem31.MaxSize = New System.Drawing.Size(0, 26)
            Me.LayoutControlItem31.MinSize = New System.Drawing.Size(110, 26)
            Me.LayoutControlItem31.Name = "LayoutControlItem31"
            Me.LayoutControlItem31.Size = New System.Drawing.Size(517, 26)
            Me.LayoutControlItem31.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem31.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem31.TextVisible = False
            '
            'LayoutControlItem32
            '
            Me.LayoutControlItem32.Control = Me.txtP
            Me.LayoutControlItem32.CustomizationFormText = "3 - Access Code"
            Me.LayoutControlItem32.Image = My.Resources.Resources.info_16
            Me.LayoutControlItem32.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
            Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 50)
            Me.LayoutControlItem32.MaxSize = New System.Drawing.Size(0, 32)
            Me.LayoutControlItem32.MinSize = New System.Drawing.Size(229, 32)
            Me.LayoutControlItem32.Name = "LayoutControlItem32"
            Me.LayoutControlItem32.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.LayoutControlItem32.OptionsToolTip.ToolTip = "The Access Code shown on the Google site when you click 'Get Access Code' and logi" & _
    "n to Google"
            Me.LayoutControlItem32.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.LayoutControlItem32.OptionsToolTip.ToolTipTitle = "Google Calendar Help"
            Me.LayoutControlItem32.Size = New System.Drawing.Size(517, 32)
            Me.LayoutControlItem32.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem32.Text = "3 - Access Code"
            Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.LayoutControlItem32.TextSize = New System.Drawing.Size(120, 20)
            Me.LayoutControlItem32.TextToControlDistance = 5
            '
            'LayoutControlItem33
            '
            Me.LayoutControlItem33.Control = Me.lnkGoogle
            Me.LayoutControlItem33.CustomizationFormText = "LayoutControlItem33"
            Me.LayoutControlItem33.Location = New System.Drawing.Point(0, 127)
            Me.LayoutControlItem33.MaxSize = New System.Drawing.Size(0, 24)
            Me.LayoutControlItem33.MinSize = New System.Drawing.Size(54, 24)
            Me.LayoutControlItem33.Name = "LayoutControlItem33"
            Me.LayoutControlItem33.Size = New System.Drawing.Size(517, 24)
            Me.LayoutControlItem33.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem33.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem33.TextVisible = False
            '
            'LayoutControlItem38
            '
            Me.LayoutControlItem38.Control = Me.btnTestConnection
            Me.LayoutControlItem38.CustomizationFormText = "LayoutControlItem38"
            Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 151)
            Me.LayoutControlItem38.MaxSize = New System.Drawing.Size(0, 26)
            Me.LayoutControlItem38.MinSize = New System.Drawing.Size(107, 26)
            Me.LayoutControlItem38.Name = "LayoutControlItem38"
            Me.LayoutControlItem38.Size = New System.Drawing.Size(517, 26)
            Me.LayoutControlItem38.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem38.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem38.TextVisible = False
            '
            'LayoutControlItem39
            '
            Me.LayoutControlItem39.Control = Me.btnCheckCalendarID
            Me.LayoutControlItem39.CustomizationFormText = "LayoutControlItem39"
            Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 177)
            Me.LayoutControlItem39.MaxSize = New System.Drawing.Size(0, 26)
            Me.LayoutControlItem39.MinSize = New System.Drawing.Size(165, 26)
            Me.LayoutControlItem39.Name = "LayoutControlItem39"
            Me.LayoutControlItem39.Size = New System.Drawing.Size(517, 26)
            Me.LayoutControlItem39.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.LayoutControlItem39.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem39.TextVisible = False
            '
            'LayoutControlItem41
            '
            Me.LayoutControlItem41.Control = Me.txtDaysBack
            Me.LayoutControlItem41.CustomizationFormText = "Days in Arrears (max=30)"
            Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 203)
            Me.LayoutControlItem41.Name = "LayoutControlItem41"
            Me.LayoutControlItem41.Size = New System.Drawing.Size(232, 24)
            Me.LayoutControlItem41.Text = "Days in Arrears (max=30)"
            Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutControlItem41.TextSize = New System.Drawing.Size(125, 13)
            Me.LayoutControlItem41.TextToControlDistance = 5
            '
            'LayoutControlItem44
            '
            Me.LayoutControlItem44.Control = Me.txtDaysFwd
            Me.LayoutControlItem44.CustomizationFormText = "Days in Advance (max=180)"
            Me.LayoutControlItem44.Location = New System.Drawing.Point(232, 203)
            Me.LayoutControlItem44.Name = "LayoutControlItem44"
            Me.LayoutControlItem44.Size = New System.Drawing.Size(285, 24)
            Me.LayoutControlItem44.Text = "Days in Advance (max=180)"
            Me.LayoutControlItem44.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.LayoutControlItem44.TextSize = New System.Drawing.Size(137, 13)
            Me.LayoutControlItem44.TextToControlDistance = 5
            '
            'LayoutControlGroup4
            '
            Me.LayoutControlGroup4.CustomizationFormText = "Include in Google Sync:"
            Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.EmptySpaceItem6})
            Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 227)
            Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
            Me.LayoutControlGroup4.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
            Me.LayoutControlGroup4.Size = New System.Drawing.Size(517, 134)
            Me.LayoutControlGroup4.Text = "Include in Google Sync:"
            '
            'LayoutControlItem45
            '
            Me.LayoutControlItem45.Control = Me.chkIncPhone
            Me.LayoutControlItem45.CustomizationFormText = "LayoutControlItem45"
            Me.LayoutControlItem45.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem45.Name = "LayoutControlItem45"
            Me.LayoutControlItem45.Size = New System.Drawing.Size(221, 23)
            Me.LayoutControlItem45.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem45.TextVisible = False
            '
            'LayoutControlItem46
            '
            Me.LayoutControlItem46.Control = Me.chkIncApptNotes
            Me.LayoutControlItem46.CustomizationFormText = "LayoutControlItem46"
            Me.LayoutControlItem46.Location = New System.Drawing.Point(221, 0)
            Me.LayoutControlItem46.Name = "LayoutControlItem46"
            Me.LayoutControlItem46.Size = New System.Drawing.Size(282, 23)
            Me.LayoutControlItem46.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem46.TextVisible = False
            '
            'LayoutControlItem47
            '
            Me.LayoutControlItem47.Control = Me.chkIncEmail
            Me.LayoutControlItem47.CustomizationFormText = "LayoutControlItem47"
            Me.LayoutControlItem47.Location = New System.Drawing.Point(0, 23)
            Me.LayoutControlItem47.Name = "LayoutControlItem47"
            Me.LayoutControlItem47.Size = New System.Drawing.Size(221, 23)
            Me.LayoutControlItem47.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem47.TextVisible = False
            '
            'LayoutControlItem48
            '
            Me.LayoutControlItem48.Control = Me.chkIncConsultType
            Me.LayoutControlItem48.CustomizationFormText = "LayoutControlItem48"
            Me.LayoutControlItem48.Location = New System.Drawing.Point(221, 23)
            Me.LayoutControlItem48.Name = "LayoutControlItem48"
            Me.LayoutControlItem48.Size = New System.Drawing.Size(282, 23)
            Me.LayoutControlItem48.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem48.TextVisible = False
            '
            'LayoutControlItem49
            '
            Me.LayoutControlItem49.Control = Me.chkIncReferralQty
            Me.LayoutControlItem49.CustomizationFormText = "LayoutControlItem49"
            Me.LayoutControlItem49.Location = New System.Drawing.Point(0, 46)
            Me.LayoutControlItem49.Name = "LayoutControlItem49"
            Me.LayoutControlItem49.Size = New System.Drawing.Size(503, 23)
            Me.LayoutControlItem49.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem49.TextVisible = False
            '
            'EmptySpaceItem6
            '
            Me.EmptySpaceItem6.AllowHotTrack = False
            Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 69)
            Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
            Me.EmptySpaceItem6.Size = New System.Drawing.Size(503, 33)
            Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
            '
            'txtCalURLLayoutControlItem
            '
            Me.txtCalURLLayoutControlItem.Control = Me.txtCalURL
            Me.txtCalURLLayoutControlItem.CustomizationFormText = "4 - Google Calendar ID"
            Me.txtCalURLLayoutControlItem.Image = My.Resources.Resources.info_16
            Me.txtCalURLLayoutControlItem.ImageAlignment = System.Drawing.ContentAlignment.MiddleRight
            Me.txtCalURLLayoutControlItem.Location = New System.Drawing.Point(0, 82)
            Me.txtCalURLLayoutControlItem.Name = "txtCalURLLayoutControlItem"
            Me.txtCalURLLayoutControlItem.OptionsToolTip.IconToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.txtCalURLLayoutControlItem.OptionsToolTip.ToolTip = "Your Google Calendar ID for the Calendar you wish to view your vellaLix Appoint" & _
    "ments in"
            Me.txtCalURLLayoutControlItem.OptionsToolTip.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
            Me.txtCalURLLayoutControlItem.OptionsToolTip.ToolTipTitle = "Google Calendar Help"
            Me.txtCalURLLayoutControlItem.Size = New System.Drawing.Size(517, 45)
            Me.txtCalURLLayoutControlItem.Text = "4 - Google Calendar ID"
            Me.txtCalURLLayoutControlItem.TextLocation = DevExpress.Utils.Locations.Top
            Me.txtCalURLLayoutControlItem.TextSize = New System.Drawing.Size(176, 16)
            '
            'btnClearCredentialsLayoutControlItem
            '
            Me.btnClearCredentialsLayoutControlItem.Control = Me.btnClearCredentials
            Me.btnClearCredentialsLayoutControlItem.Location = New System.Drawing.Point(204, 121)
            Me.btnClearCredentialsLayoutControlItem.Name = "LayoutControlItem60"
            Me.btnClearCredentialsLayoutControlItem.Size = New System.Drawing.Size(327, 26)
            Me.btnClearCredentialsLayoutControlItem.Text = "Clear Credentials"
            Me.btnClearCredentialsLayoutControlItem.TextSize = New System.Drawing.Size(176, 13)
            '
            'lgrpPermissions
            '
            Me.lgrpPermissions.CustomizationFormText = "Permissions"
            Me.lgrpPermissions.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciRole, Me.chkEnabledLayoutControlItem, Me.txtWindowsUsernameLayoutControlItem, Me.btnManagePermissionsLayoutControlItem, Me.EmptySpaceItem7, Me.btnResetPermissionsForUserLayoutControlItem, Me.btnFutureAppointmentsLayoutControlItem})
            Me.lgrpPermissions.Location = New System.Drawing.Point(0, 0)
            Me.lgrpPermissions.Name = "lgrpPermissions"
            Me.lgrpPermissions.Size = New System.Drawing.Size(531, 522)
            Me.lgrpPermissions.Text = "Permissions"
            '
            'lciRole
            '
            Me.lciRole.Control = Me.RoleIDLookupEdit
            Me.lciRole.CustomizationFormText = "Role"
            Me.lciRole.Location = New System.Drawing.Point(0, 26)
            Me.lciRole.Name = "lciRole"
            Me.lciRole.Size = New System.Drawing.Size(392, 26)
            Me.lciRole.Text = "Role"
            Me.lciRole.TextSize = New System.Drawing.Size(176, 13)
            '
            'chkEnabledLayoutControlItem
            '
            Me.chkEnabledLayoutControlItem.Control = Me.chkEnabled
            Me.chkEnabledLayoutControlItem.CustomizationFormText = "Account Enabled"
            Me.chkEnabledLayoutControlItem.Location = New System.Drawing.Point(0, 0)
            Me.chkEnabledLayoutControlItem.Name = "chkEnabledLayoutControlItem"
            Me.chkEnabledLayoutControlItem.Size = New System.Drawing.Size(319, 26)
            Me.chkEnabledLayoutControlItem.Text = "Account Enabled"
            Me.chkEnabledLayoutControlItem.TextSize = New System.Drawing.Size(176, 13)
            '
            'txtWindowsUsernameLayoutControlItem
            '
            Me.txtWindowsUsernameLayoutControlItem.Control = Me.txtWindowsUsername
            Me.txtWindowsUsernameLayoutControlItem.CustomizationFormText = "Windows Username"
            Me.txtWindowsUsernameLayoutControlItem.Location = New System.Drawing.Point(0, 52)
            Me.txtWindowsUsernameLayoutControlItem.Name = "txtWindowsUsernameLayoutControlItem"
            Me.txtWindowsUsernameLayoutControlItem.Size = New System.Drawing.Size(531, 24)
            Me.txtWindowsUsernameLayoutControlItem.Text = "Windows Username"
            Me.txtWindowsUsernameLayoutControlItem.TextSize = New System.Drawing.Size(176, 13)
            '
            'btnManagePermissionsLayoutControlItem
            '
            Me.btnManagePermissionsLayoutControlItem.Control = Me.btnManagePermissions
            Me.btnManagePermissionsLayoutControlItem.CustomizationFormText = "btnManagePermissionsLayoutControlItem"
            Me.btnManagePermissionsLayoutControlItem.Location = New System.Drawing.Point(0, 76)
            Me.btnManagePermissionsLayoutControlItem.Name = "btnManagePermissionsLayoutControlItem"
            Me.btnManagePermissionsLayoutControlItem.Size = New System.Drawing.Size(531, 26)
            Me.btnManagePermissionsLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
            Me.btnManagePermissionsLayoutControlItem.TextVisible = False
            '
            'EmptySpaceItem7
            '
            Me.EmptySpaceItem7.AllowHotTrack = False
            Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 102)
            Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
            Me.EmptySpaceItem7.Size = New System.Drawing.Size(531, 420)
            Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
            '
            'btnResetPermissionsForUserLayoutControlItem
            '
            Me.btnResetPermissionsForUserLayoutControlItem.Control = Me.btnResetPermissionsForUser
            Me.btnResetPermissionsForUserLayoutControlItem.Location = New System.Drawing.Point(392, 26)
            Me.btnResetPermissionsForUserLayoutControlItem.Name = "LayoutControlItem61"
            Me.btnResetPermissionsForUserLayoutControlItem.Size = New System.Drawing.Size(139, 26)
            Me.btnResetPermissionsForUserLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
            Me.btnResetPermissionsForUserLayoutControlItem.TextVisible = False
            '
            'btnFutureAppointmentsLayoutControlItem
            '
            Me.btnFutureAppointmentsLayoutControlItem.Control = Me.btnFutureAppointments
            Me.btnFutureAppointmentsLayoutControlItem.Location = New System.Drawing.Point(319, 0)
            Me.btnFutureAppointmentsLayoutControlItem.Name = "btnFutureAppointmentsLayoutControlItem"
            Me.btnFutureAppointmentsLayoutControlItem.Size = New System.Drawing.Size(212, 26)
            Me.btnFutureAppointmentsLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.btnFutureAppointmentsLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
            Me.btnFutureAppointmentsLayoutControlItem.TextToControlDistance = 0
            Me.btnFutureAppointmentsLayoutControlItem.TextVisible = False
            Me.btnFutureAppointmentsLayoutControlItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
            '
            'lgrpProviderIDs
            '
            Me.lgrpProviderIDs.CustomizationFormText = "Provider IDs"
            Me.lgrpProviderIDs.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlItem16})
            Me.lgrpProviderIDs.Location = New System.Drawing.Point(0, 0)
            Me.lgrpProviderIDs.Name = "lgrpProviderIDs"
            Me.lgrpProviderIDs.Size = New System.Drawing.Size(531, 522)
            Me.lgrpProviderIDs.Text = "Provider IDs"
            '
            'LayoutControlGroup2
            '
            Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
            Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grdMultipleProviderIDsLayoutControlItem})
            Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 30)
            Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
            Me.LayoutControlGroup2.Size = New System.Drawing.Size(531, 492)
            Me.LayoutControlGroup2.TextVisible = False
            '
            'grdMultipleProviderIDsLayoutControlItem
            '
            Me.grdMultipleProviderIDsLayoutControlItem.Control = Me.grdMultipleProviderIDs
            Me.grdMultipleProviderIDsLayoutControlItem.CustomizationFormText = "grdMultipleProviderIDs"
            Me.grdMultipleProviderIDsLayoutControlItem.Location = New System.Drawing.Point(0, 0)
            Me.grdMultipleProviderIDsLayoutControlItem.Name = "grdMultipleProviderIDs"
            Me.grdMultipleProviderIDsLayoutControlItem.Size = New System.Drawing.Size(507, 468)
            Me.grdMultipleProviderIDsLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
            Me.grdMultipleProviderIDsLayoutControlItem.TextVisible = False
            '
            'LayoutControlItem16
            '
            Me.LayoutControlItem16.Control = Me.LabelControl8
            Me.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16"
            Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlItem16.Name = "LayoutControlItem16"
            Me.LayoutControlItem16.Size = New System.Drawing.Size(531, 30)
            Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
            Me.LayoutControlItem16.TextVisible = False
            '
            'LayoutControlGroup3
            '
            Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.chkUseBusinessMedicareCertificateLayoutControlItem, Me.lblCertificateExplain, Me.lgrpUserMedicareCertificateLayoutControlItem})
            Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
            Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
            Me.LayoutControlGroup3.Size = New System.Drawing.Size(531, 522)
            Me.LayoutControlGroup3.Text = "Medicare"
            '
            'chkUseBusinessMedicareCertificateLayoutControlItem
            '
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.Control = Me.chkUseBusinessMedicareCertificate
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.CustomizationFormText = "Use Business Medicare Certificate"
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.Location = New System.Drawing.Point(0, 0)
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.Name = "chkUseBusinessMedicareCertificateLayoutControlItem"
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.Size = New System.Drawing.Size(531, 23)
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.Text = "Use Business Medicare Certificate"
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.TextSize = New System.Drawing.Size(320, 13)
            Me.chkUseBusinessMedicareCertificateLayoutControlItem.TextToControlDistance = 5
            '
            'lblCertificateExplain
            '
            Me.lblCertificateExplain.AllowHotTrack = False
            Me.lblCertificateExplain.AppearanceItemCaption.Options.UseTextOptions = True
            Me.lblCertificateExplain.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
            Me.lblCertificateExplain.CustomizationFormText = "lblCertificateExplain"
            Me.lblCertificateExplain.Location = New System.Drawing.Point(0, 23)
            Me.lblCertificateExplain.MinSize = New System.Drawing.Size(54, 24)
            Me.lblCertificateExplain.Name = "lblCertificateExplain"
            Me.lblCertificateExplain.Size = New System.Drawing.Size(531, 65)
            Me.lblCertificateExplain.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
            Me.lblCertificateExplain.Text = resources.GetString("lblCertificateExplain.Text")
            Me.lblCertificateExplain.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
            Me.lblCertificateExplain.TextSize = New System.Drawing.Size(50, 20)
            '
            'lgrpUserMedicareCertificateLayoutControlItem
            '
            Me.lgrpUserMedicareCertificateLayoutControlItem.Control = Me.lgrpUserMedicareCertificate
            Me.lgrpUserMedicareCertificateLayoutControlItem.Location = New System.Drawing.Point(0, 88)
            Me.lgrpUserMedicareCertificateLayoutControlItem.Name = "lgrpUserMedicareCertificateLayoutControlItem"
            Me.lgrpUserMedicareCertificateLayoutControlItem.Size = New System.Drawing.Size(531, 434)
            Me.lgrpUserMedicareCertificateLayoutControlItem.TextSize = New System.Drawing.Size(0, 0)
            Me.lgrpUserMedicareCertificateLayoutControlItem.TextVisible = False
            '
            'lblCurrentlyEditing
            '
            Me.lblCurrentlyEditing.AllowHotTrack = False
            Me.lblCurrentlyEditing.AllowHtmlStringInCaption = True
            Me.lblCurrentlyEditing.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
            Me.lblCurrentlyEditing.AppearanceItemCaption.Options.UseFont = True
            Me.lblCurrentlyEditing.AppearanceItemCaption.Options.UseTextOptions = True
            Me.lblCurrentlyEditing.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.lblCurrentlyEditing.CustomizationFormText = "Selected User: "
            Me.lblCurrentlyEditing.Location = New System.Drawing.Point(0, 24)
            Me.lblCurrentlyEditing.Name = "lblCurrentlyEditing"
            Me.lblCurrentlyEditing.Size = New System.Drawing.Size(451, 17)
            Me.lblCurrentlyEditing.Text = "Selected User: "
            Me.lblCurrentlyEditing.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.lblCurrentlyEditing.TextSize = New System.Drawing.Size(84, 13)
            '
            'lciDataNavigator
            '
            Me.lciDataNavigator.Control = Me.UsersDataNavigator
            Me.lciDataNavigator.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
            Me.lciDataNavigator.Location = New System.Drawing.Point(451, 0)
            Me.lciDataNavigator.Name = "lciDataNavigator"
            Me.lciDataNavigator.Size = New System.Drawing.Size(94, 41)
            Me.lciDataNavigator.TextSize = New System.Drawing.Size(0, 0)
            Me.lciDataNavigator.TextVisible = False
            '
            'UserSearchLayoutControlItem
            '
            Me.UserSearchLayoutControlItem.Control = Me.ddUserSearch
            Me.UserSearchLayoutControlItem.Location = New System.Drawing.Point(0, 0)
            Me.UserSearchLayoutControlItem.Name = "UserSearchLayoutControlItem"
            Me.UserSearchLayoutControlItem.Size = New System.Drawing.Size(451, 24)
            Me.UserSearchLayoutControlItem.Text = "Search..."
            Me.UserSearchLayoutControlItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
            Me.UserSearchLayoutControlItem.TextSize = New System.Drawing.Size(45, 13)
            Me.UserSearchLayoutControlItem.TextToControlDistance = 5
            '
            'xpcUserPermissions
            '
            Me.xpcUserPermissions.ObjectType = GetType(vellaLix.Data.UserPermissions)
            '
            'xpcPermissions
            '
            Me.xpcPermissions.ObjectType = GetType(vellaLix.Data.Permissions)
            '
            'DxErrorProvider1
            '
            Me.DxErrorProvider1.ContainerControl = Me
            '
            'Options_Users
            '
            Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.Controls.Add(Me.LayoutControl1)
            Me.Name = "Options_Users"
            Me.Size = New System.Drawing.Size(545, 602)
            CType(Me.ProviderActiveCheckEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserTitleGUIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UsersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.LayoutControl1.ResumeLayout(False)
            CType(Me.txtiCalFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ReferralNetPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtOnlineAppointmentDefaultDuration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkOnlineApptBook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserArgusPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpUserMedicareCertificate, System.ComponentModel.ISupportInitialize).EndInit()
            Me.lgrpUserMedicareCertificate.ResumeLayout(False)
            Me.lgrpUserMedicareCertificate.PerformLayout()
            CType(Me.ddTemplatesSMSConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserTyroMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkTyroMerchantID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkUseBusinessMedicareCertificate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.grdMultipleProviderIDs, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.gvPractitionerProviders, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LocationLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.HealthFundLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.AuthGroupLookUpEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PractitionerLookupEdit, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.RoleIDLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.xpcRoles, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkIncReferralQty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.HealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkIncConsultType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkIncEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkIncApptNotes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkIncPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtDaysFwd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtDaysBack.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lnkGoogle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkEnableGCalSync.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ceSendDailyTaskList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ceReceiveAppointmentChanges.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.VelviTiaIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ddTemplatesEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ddTemplatesSMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.MustChangePasswordAtLoginCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserBankBranch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserEmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserAccountName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkUseBusinessBankingInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserAccountNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PasswordEncryptedTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ConfirmPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ArgusEmailAddressTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserBSB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserPasswordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtUserABN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkUseBusinessABN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkEnabled.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserLastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserFirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtWindowsUsername.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateOfBirthDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DateOfBirthDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PractitionerQualifications2TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ReferralNetIDTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserIDTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PractitionerQualifications1TextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.ddUserSearch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.SearchLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem52, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem51, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpUserDetails, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem42, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem53, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem43, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciSMSConfirmationTemplate, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpBanking, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem37, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem36, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem40, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpUserBankingDetails, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem58, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciUserTyroMerchantID, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem59, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpGoogleCal, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.grpGoogleCalSync, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem33, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem38, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem39, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem41, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem44, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem46, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem47, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem48, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem49, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtCalURLLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnClearCredentialsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpPermissions, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciRole, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkEnabledLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.txtWindowsUsernameLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnManagePermissionsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnResetPermissionsForUserLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.btnFutureAppointmentsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpProviderIDs, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.grdMultipleProviderIDsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.chkUseBusinessMedicareCertificateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblCertificateExplain, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lgrpUserMedicareCertificateLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lblCurrentlyEditing, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.lciDataNavigator, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.UserSearchLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.xpcUserPermissions, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.xpcPermissions, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.DxErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
