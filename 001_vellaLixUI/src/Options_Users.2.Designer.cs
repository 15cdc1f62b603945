namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Options_Users : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IUsers, MPPresenter.IOptionsBase
    {

        private System.Windows.Forms.BindingSource _UsersBindingSource;

        internal virtual System.Windows.Forms.BindingSource UsersBindingSource
        {
            get
            {
                return _UsersBindingSource;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.ComponentModel.AddingNewEventHandler AddingNewEventHandler = UsersBindingSource_AddingNew;
                System.EventHandler EventHandler = this.UsersBindingSource_PositionChanged;
                if (_UsersBindingSource != null)
                {
                    _UsersBindingSource.AddingNew -= AddingNewEventHandler;
                    _UsersBindingSource.PositionChanged -= EventHandler;
                }

                _UsersBindingSource = value;
                if (_UsersBindingSource != null)
                {
                    _UsersBindingSource.AddingNew += AddingNewEventHandler;
                    _UsersBindingSource.PositionChanged += EventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.LookUpEdit _UserTitleGUIDLookUpEdit;

        internal virtual DevExpress.XtraEditors.LookUpEdit UserTitleGUIDLookUpEdit
        {
            get
            {
                return _UserTitleGUIDLookUpEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _UserTitleGUIDLookUpEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _UserFirstNameTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit UserFirstNameTextEdit
        {
            get
            {
                return _UserFirstNameTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _UserFirstNameTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _UserLastNameTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit UserLastNameTextEdit
        {
            get
            {
                return _UserLastNameTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _UserLastNameTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _UserPasswordTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit UserPasswordTextEdit
        {
            get
            {
                return _UserPasswordTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = this.UserPasswordTextEdit_TextChanged;
                if (_UserPasswordTextEdit != null)
                {
                    _UserPasswordTextEdit.TextChanged -= EventHandler;
                }

                _UserPasswordTextEdit = value;
                if (_UserPasswordTextEdit != null)
                {
                    _UserPasswordTextEdit.TextChanged += EventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.TextEdit _UserEmailAddressTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit UserEmailAddressTextEdit
        {
            get
            {
                return _UserEmailAddressTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _UserEmailAddressTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.CheckEdit _MustChangePasswordAtLoginCheckEdit;

        internal virtual DevExpress.XtraEditors.CheckEdit MustChangePasswordAtLoginCheckEdit
        {
            get
            {
                return _MustChangePasswordAtLoginCheckEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _MustChangePasswordAtLoginCheckEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _ConfirmPasswordTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit ConfirmPasswordTextEdit
        {
            get
            {
                return _ConfirmPasswordTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ConfirmPasswordTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.DateEdit _DateOfBirthDateEdit;

        internal virtual DevExpress.XtraEditors.DateEdit DateOfBirthDateEdit
        {
            get
            {
                return _DateOfBirthDateEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _DateOfBirthDateEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _UserIDTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit UserIDTextEdit
        {
            get
            {
                return _UserIDTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _UserIDTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _PractitionerQualifications1TextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit PractitionerQualifications1TextEdit
        {
            get
            {
                return _PractitionerQualifications1TextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PractitionerQualifications1TextEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _PractitionerQualifications2TextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit PractitionerQualifications2TextEdit
        {
            get
            {
                return _PractitionerQualifications2TextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PractitionerQualifications2TextEdit = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _PasswordEncryptedTextEdit;

        internal virtual DevExpress.XtraEditors.TextEdit PasswordEncryptedTextEdit
        {
            get
            {
                return _PasswordEncryptedTextEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _PasswordEncryptedTextEdit = value;
            }
        }
        private DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider _DxErrorProvider1;

        internal virtual DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider DxErrorProvider1
        {
            get
            {
                return _DxErrorProvider1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _DxErrorProvider1 = value;
            }
        }
        private DevExpress.XtraEditors.CheckEdit _chkEnabled;

        internal virtual DevExpress.XtraEditors.CheckEdit chkEnabled
        {
            get
            {
                return _chkEnabled;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _chkEnabled = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtUserABN;

        internal virtual DevExpress.XtraEditors.TextEdit txtUserABN
        {
            get
            {
                return _txtUserABN;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtUserABN = value;
            }
        }
        private DevExpress.XtraEditors.CheckEdit _chkUseBusinessABN;

        internal virtual DevExpress.XtraEditors.CheckEdit chkUseBusinessABN
        {
            get
            {
                return _chkUseBusinessABN;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = this.chkUseBusinessABN_CheckedChanged;
                if (_chkUseBusinessABN != null)
                {
                    _chkUseBusinessABN.CheckedChanged -= EventHandler;
                }

                _chkUseBusinessABN = value;
                if (_chkUseBusinessABN != null)
                {
                    _chkUseBusinessABN.CheckedChanged += EventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.DataNavigator _UsersDataNavigator;

        internal virtual DevExpress.XtraEditors.DataNavigator UsersDataNavigator
        {
            get
            {
                return _UsersDataNavigator;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.NavigatorButtonClickEventHandler NavigatorButtonClickEventHandler = this.UsersDataNavigator_ButtonClick;
                if (_UsersDataNavigator != null)
                {
                    _UsersDataNavigator.ButtonClick -= NavigatorButtonClickEventHandler;
                }

                _UsersDataNavigator = value;
                if (_UsersDataNavigator != null)
                {
                    _UsersDataNavigator.ButtonClick += NavigatorButtonClickEventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.CheckEdit _chkUseBusinessBankingInfo;

        internal virtual DevExpress.XtraEditors.CheckEdit chkUseBusinessBankingInfo
        {
            get
            {
                return _chkUseBusinessBankingInfo;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler = this.chkUseBusinessBankingInfo_CheckedChanged;
                if (_chkUseBusinessBankingInfo != null)
                {
                    _chkUseBusinessBankingInfo.CheckStateChanged -= EventHandler;
                }

                _chkUseBusinessBankingInfo = value;
                if (_chkUseBusinessBankingInfo != null)
                {
                    _chkUseBusinessBankingInfo.CheckStateChanged += EventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtUserBankBranch;

        internal virtual DevExpress.XtraEditors.TextEdit txtUserBankBranch
        {
            get
            {
                return _txtUserBankBranch;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtUserBankBranch = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtUserAccountName;

        internal virtual DevExpress.XtraEditors.TextEdit txtUserAccountName
        {
            get
            {
                return _txtUserAccountName;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtUserAccountName = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtUserAccountNumber;

        internal virtual DevExpress.XtraEditors.TextEdit txtUserAccountNumber
        {
            get
            {
                return _txtUserAccountNumber;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtUserAccountNumber = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtUserBSB;

        internal virtual DevExpress.XtraEditors.TextEdit txtUserBSB
        {
            get
            {
                return _txtUserBSB;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtUserBSB = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _ArgusEmailAddressTextBox;

        internal virtual DevExpress.XtraEditors.TextEdit ArgusEmailAddressTextBox
        {
            get
            {
                return _ArgusEmailAddressTextBox;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ArgusEmailAddressTextBox = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _ReferralNetIDTextBox;

        internal virtual DevExpress.XtraEditors.TextEdit ReferralNetIDTextBox
        {
            get
            {
                return _ReferralNetIDTextBox;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _ReferralNetIDTextBox = value;
            }
        }
        private DevExpress.XtraEditors.TextEdit _txtWindowsUsername;

        internal virtual DevExpress.XtraEditors.TextEdit txtWindowsUsername
        {
            get
            {
                return _txtWindowsUsername;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _txtWindowsUsername = value;
            }
        }
        private DevExpress.XtraEditors.LookUpEdit _ddTemplatesEmail;

        internal virtual DevExpress.XtraEditors.LookUpEdit ddTemplatesEmail
        {
            get
            {
                return _ddTemplatesEmail;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyEventHandler KeyEventHandler = this.ddTemplatesEmail_KeyDown;
                if (_ddTemplatesEmail != null)
                {
                    _ddTemplatesEmail.KeyDown -= KeyEventHandler;
                }

                _ddTemplatesEmail = value;
                if (_ddTemplatesEmail != null)
                {
                    _ddTemplatesEmail.KeyDown += KeyEventHandler;
                }
            }
        }
        private DevExpress.XtraEditors.LookUpEdit _ddTemplatesSMS;

        internal virtual DevExpress.XtraEditors.LookUpEdit ddTemplatesSMS
        {
            get
            {
                return _ddTemplatesSMS;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyEventHandler KeyEventHandler = this.ddTemplatesSMS_KeyDown;
                if (_ddTemplatesSMS != null)
                {
                    _ddTemplatesSMS.KeyDown -= KeyEventHandler;
                }

                _ddTemplatesSMS = value;
                if (_ddTemplatesSMS != null)
                {
                    _ddTemplatesSMS.KeyDown += KeyEventHandler;
                }
            }
        }
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;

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
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem22;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem22
        {
            get
            {
                return _LayoutControlItem22;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem22 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem24;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem24
        {
            get
            {
                return _LayoutControlItem24;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem24 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem25;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem25
        {
            get
            {
                return _LayoutControlItem25;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem25 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem27;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem27
        {
            get
            {
                return _LayoutControlItem27;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem27 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem28;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem28
        {
            get
            {
                return _LayoutControlItem28;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem28 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem34;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem34
        {
            get
            {
                return _LayoutControlItem34;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem34 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem35;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem35
        {
            get
            {
                return _LayoutControlItem35;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem35 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem36;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem36
        {
            get
            {
                return _LayoutControlItem36;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem36 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem37;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem37
        {
            get
            {
                return _LayoutControlItem37;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem37 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _lciDataNavigator;

        internal virtual DevExpress.XtraLayout.LayoutControlItem lciDataNavigator
        {
            get
            {
                return _lciDataNavigator;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lciDataNavigator = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem40;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem40
        {
            get
            {
                return _LayoutControlItem40;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem40 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem42;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem42
        {
            get
            {
                return _LayoutControlItem42;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem42 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem43;

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem43
        {
            get
            {
                return _LayoutControlItem43;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem43 = value;
            }
        }
        private DevExpress.XtraLayout.TabbedControlGroup _TabbedControlGroup1;

        internal virtual DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1
        {
            get
            {
                return _TabbedControlGroup1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _TabbedControlGroup1 = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _lgrpUserDetails;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lgrpUserDetails
        {
            get
            {
                return _lgrpUserDetails;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lgrpUserDetails = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;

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
        private DevExpress.XtraLayout.LayoutControlGroup _lgrpBanking;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lgrpBanking
        {
            get
            {
                return _lgrpBanking;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lgrpBanking = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlGroup _lgrpUserBankingDetails;

        internal virtual DevExpress.XtraLayout.LayoutControlGroup lgrpUserBankingDetails
        {
            get
            {
                return _lgrpUserBankingDetails;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _lgrpUserBankingDetails = value;
            }
        }
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem13;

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
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem14;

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
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;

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
    }
}
