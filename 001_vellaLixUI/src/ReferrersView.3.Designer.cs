using global::DevExpress.XtraGrid.Columns;

namespace vellaLix.UI
{
    public partial class ReferrersView : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IReferrers, IMaintenanceControlGrid
    {
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPrint { get; set; }
        internal virtual GridColumn colReferrerGUID1 { get; set; }
        internal virtual GridColumn colReferrerFirstName { get; set; }
        internal virtual GridColumn colReferrerLastName { get; set; }
        internal virtual GridColumn colReferrerOrganisation { get; set; }
        internal virtual GridColumn colReferrerCreated { get; set; }
        internal virtual GridColumn colReferrerPhone1 { get; set; }
        internal virtual GridColumn colReferrerPhone2 { get; set; }
        internal virtual GridColumn colReferrerFax { get; set; }
        internal virtual GridColumn colReferrerAddressLine1 { get; set; }
        internal virtual GridColumn colReferrerAddressLine2 { get; set; }
        internal virtual GridColumn colReferrerProviderID { get; set; }
        internal virtual GridColumn colReferrerEmail { get; set; }
        internal virtual GridColumn colReferralSourceGUID { get; set; }
        internal virtual GridColumn colReferrerTitleGUID { get; set; }
        internal virtual GridColumn GridColumn1 { get; set; }
        internal virtual GridColumn GridColumn2 { get; set; }
        internal virtual GridColumn colArgusEmailAddress { get; set; }
        internal virtual GridColumn colReferrerSecureMessagingProvider { get; set; }
        internal virtual GridColumn colReferralNetUserID { get; set; }
        internal virtual GridColumn colVelviTiaUserID { get; set; }
        internal virtual GridColumn colReferrerInactive { get; set; }
        internal virtual GridColumn colReferrerATAPSCode { get; set; }
        internal virtual GridColumn colReferrerATAPSType { get; set; }
        internal virtual GridColumn colReferrerFullName { get; set; }
        internal virtual GridColumn colReferrerLastFirstName1 { get; set; }
        internal virtual GridColumn colReferrerPostcode { get; set; }
        internal virtual GridColumn colReferrerSuburb { get; set; }
        internal virtual GridColumn colReferrerStateRegion { get; set; }
        internal virtual GridColumn colReferrerTitleText { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 { get; set; }

        internal virtual DevExpress.XtraEditors.SimpleButton btnDelete
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _btnDelete;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(btnDelete_Click);
                if (_btnDelete != null)
                {
                    _btnDelete.Click -= value1;
                }
                _btnDelete = value;
                if (_btnDelete != null)
                {
                    _btnDelete.Click += value1;
                }
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup8 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 { get; set; }

        internal virtual DevExpress.XtraEditors.LookUpEdit ReferrerSecureMessagingProviderLookupEdit
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _ReferrerSecureMessagingProviderLookupEdit;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ReferrerSecureMessagingProviderComboBox_EditValueChanged);
                if (_ReferrerSecureMessagingProviderLookupEdit != null)
                {
                    _ReferrerSecureMessagingProviderLookupEdit.EditValueChanged -= value1;
                }
                _ReferrerSecureMessagingProviderLookupEdit = value;
                if (_ReferrerSecureMessagingProviderLookupEdit != null)
                {
                    _ReferrerSecureMessagingProviderLookupEdit.EditValueChanged += value1;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton VelviTiaSearchButton
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _VelviTiaSearchButton;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(VelviTiaSearchButton_Click);
                if (_VelviTiaSearchButton != null)
                {
                    _VelviTiaSearchButton.Click -= value1;
                }
                _VelviTiaSearchButton = value;
                if (_VelviTiaSearchButton != null)
                {
                    _VelviTiaSearchButton.Click += value1;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton ReferralNetSearchButton
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _ReferralNetSearchButton;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ReferralNetSearchButton_Click);
                if (_ReferralNetSearchButton != null)
                {
                    _ReferralNetSearchButton.Click -= value1;
                }
                _ReferralNetSearchButton = value;
                if (_ReferralNetSearchButton != null)
                {
                    _ReferralNetSearchButton.Click += value1;
                }
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton ArgusSearchButton
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _ArgusSearchButton;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(ArgusSearchButton_Click);
                if (_ArgusSearchButton != null)
                {
                    _ArgusSearchButton.Click -= value1;
                }
                _ArgusSearchButton = value;
                if (_ArgusSearchButton != null)
                {
                    _ArgusSearchButton.Click += value1;
                }
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlItem ArgusSearchLayoutControlItem { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem ReferralNetSearchLayoutControlItem { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem VelviTiaSearchLayoutControlItem { get; set; }
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 { get; set; }
        internal virtual DevExpress.XtraEditors.SimpleButton HealthLinkSearchButton { get; set; }
        internal virtual DevExpress.XtraEditors.TextEdit HealthLinkIDTextEdit { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem HealthLinkIDLayoutItem { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem HealthLinkSearchLayoutItem { get; set; }
        internal virtual DevExpress.XtraLayout.SplitterItem SplitterItem1 { get; set; }
        internal virtual GridColumn colIsInactive { get; set; }
        internal virtual DevExpress.XtraLayout.SimpleLabelItem SimpleLabelItem1 { get; set; }
        internal virtual DevExpress.XtraEditors.TextEdit txtHPII { get; set; }
        internal virtual DevExpress.XtraEditors.TextEdit txtHPIO { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 { get; set; }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 { get; set; }

        internal virtual DevExpress.XtraEditors.RadioGroup rgrpPostcodeStateLookup
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            get
            {
                return _rgrpPostcodeStateLookup;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler value1 = new System.EventHandler(rgrpPostcodeStateLookup_EditValueChanged);
                if (_rgrpPostcodeStateLookup != null)
                {
                    _rgrpPostcodeStateLookup.EditValueChanged -= value1;
                }
                _rgrpPostcodeStateLookup = value;
                if (_rgrpPostcodeStateLookup != null)
                {
                    _rgrpPostcodeStateLookup.EditValueChanged += value1;
                }
            }
        }
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 { get; set; }
        internal virtual GridColumn colRefOrganisation { get; set; }
    }
}
