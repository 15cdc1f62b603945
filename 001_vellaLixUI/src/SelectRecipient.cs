/*
 * Backs the recipient-selection dialog as the view in a presenter pair: the form implements
 * ISelectRecipient and hands itself to a new SelectRecipientPresenter while it is being
 * constructed. Designer controls are exposed through wrapper properties over backing fields; for
 * the toolbar buttons, the secure messaging provider lookup and the referrer collection, the
 * setter moves an event subscription from the old instance to the new one. Lookup data arrives
 * through write-only properties such as Titles, Postcodes and SecureMessagingProviderList, each of
 * which binds a LookUpEdit's data source, value member and display member. The chosen referrer is
 * read back through Recipient, which falls back to the row focused in the address grid, while
 * SecureMessagingProvider and MessagingID hold plain values. InitializeComponent must run before
 * Init so that every control exists when the presenter is created.
 */
using DevExpress.XtraEditors;
using vellaLix.MPPresenter;
using vellaLix.Data;
using DevExpress.Xpo;
using System.Windows.Forms;

namespace vellaLix.UI
{
    public partial class SelectRecipient : DevExpress.XtraEditors.XtraForm, MPPresenter.ISelectRecipient
    {
        /// <summary>
        /// The layout item, group and empty-space properties from here on only read and write their
        /// backing fields and attach no handlers, so replacing one of them has no side effects
        /// beyond the assignment.
        /// </summary>
        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerSuburb
        {
            get
            {
                return _ItemForReferrerSuburb;
            }
            set
            {
                _ItemForReferrerSuburb = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerPostcode
        {
            get
            {
                return _ItemForReferrerPostcode;
            }
            set
            {
                _ItemForReferrerPostcode = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerStateRegion
        {
            get
            {
                return _ItemForReferrerStateRegion;
            }
            set
            {
                _ItemForReferrerStateRegion = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerFullNameAndTitle
        {
            get
            {
                return _ItemForReferrerFullNameAndTitle;
            }
            set
            {
                _ItemForReferrerFullNameAndTitle = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2
        {
            get
            {
                return _LayoutControlGroup2;
            }
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup3
        {
            get
            {
                return _LayoutControlGroup3;
            }
            set
            {
                _LayoutControlGroup3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerTitleGUID
        {
            get
            {
                return _ItemForReferrerTitleGUID;
            }
            set
            {
                _ItemForReferrerTitleGUID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerFirstName
        {
            get
            {
                return _ItemForReferrerFirstName;
            }
            set
            {
                _ItemForReferrerFirstName = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerLastName
        {
            get
            {
                return _ItemForReferrerLastName;
            }
            set
            {
                _ItemForReferrerLastName = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerOrganisation
        {
            get
            {
                return _ItemForReferrerOrganisation;
            }
            set
            {
                _ItemForReferrerOrganisation = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerPhone1
        {
            get
            {
                return _ItemForReferrerPhone1;
            }
            set
            {
                _ItemForReferrerPhone1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerPhone2
        {
            get
            {
                return _ItemForReferrerPhone2;
            }
            set
            {
                _ItemForReferrerPhone2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerFax
        {
            get
            {
                return _ItemForReferrerFax;
            }
            set
            {
                _ItemForReferrerFax = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerAddressLine1
        {
            get
            {
                return _ItemForReferrerAddressLine1;
            }
            set
            {
                _ItemForReferrerAddressLine1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerAddressLine2
        {
            get
            {
                return _ItemForReferrerAddressLine2;
            }
            set
            {
                _ItemForReferrerAddressLine2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerPostcodeGUID
        {
            get
            {
                return _ItemForReferrerPostcodeGUID;
            }
            set
            {
                _ItemForReferrerPostcodeGUID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerProviderID
        {
            get
            {
                return _ItemForReferrerProviderID;
            }
            set
            {
                _ItemForReferrerProviderID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerEmail
        {
            get
            {
                return _ItemForReferrerEmail;
            }
            set
            {
                _ItemForReferrerEmail = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferralSourceGUID
        {
            get
            {
                return _ItemForReferralSourceGUID;
            }
            set
            {
                _ItemForReferralSourceGUID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForArgusEmailAddress
        {
            get
            {
                return _ItemForArgusEmailAddress;
            }
            set
            {
                _ItemForArgusEmailAddress = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferrerSecureMessagingProvider
        {
            get
            {
                return _ItemForReferrerSecureMessagingProvider;
            }
            set
            {
                _ItemForReferrerSecureMessagingProvider = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup4
        {
            get
            {
                return _LayoutControlGroup4;
            }
            set
            {
                _LayoutControlGroup4 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForReferralNetUserID
        {
            get
            {
                return _ItemForReferralNetUserID;
            }
            set
            {
                _ItemForReferralNetUserID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem ItemForVelviTiaUserID
        {
            get
            {
                return _ItemForVelviTiaUserID;
            }
            set
            {
                _ItemForVelviTiaUserID = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3
        {
            get
            {
                return _LayoutControlItem3;
            }
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.LookUpEdit ReferrerSecureMessagingProviderLookupEdit
        {
            get
            {
                return _ReferrerSecureMessagingProviderLookupEdit;
            }
            set
            {
                // The handler is removed from the outgoing editor before the field changes. This
                // stops a replaced editor from still raising EditValueChanged into this form.
                // Attaching only after the new value is stored means the subscription always
                // follows whichever editor the property currently holds.
                if (_ReferrerSecureMessagingProviderLookupEdit != null)
                {
                    _ReferrerSecureMessagingProviderLookupEdit.EditValueChanged -= ReferrerSecureMessagingProviderLookupEdit_EditValueChanged;
                }
                _ReferrerSecureMessagingProviderLookupEdit = value;
                // A null assignment leaves the property holding no editor and no subscription, and
                // it does not throw.
                if (_ReferrerSecureMessagingProviderLookupEdit != null)
                {
                    _ReferrerSecureMessagingProviderLookupEdit.EditValueChanged += ReferrerSecureMessagingProviderLookupEdit_EditValueChanged;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarManager BarManager1
        {
            get
            {
                return _BarManager1;
            }
            set
            {
                _BarManager1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.Bar Bar1
        {
            get
            {
                return _Bar1;
            }
            set
            {
                _Bar1 = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmNew
        {
            get
            {
                return _barbtnitmNew;
            }
            set
            {
                // Same swap as the other wired properties: the old button loses its ItemClick
                // handler before the new one gains it. Assigning the same button twice therefore
                // still leaves exactly one subscription, not two.
                if (_barbtnitmNew != null)
                {
                    _barbtnitmNew.ItemClick -= barbtnitmNew_ItemClick;
                }
                _barbtnitmNew = value;
                if (_barbtnitmNew != null)
                {
                    _barbtnitmNew.ItemClick += barbtnitmNew_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmDelete
        {
            get
            {
                return _barbtnitmDelete;
            }
            set
            {
                // Delete follows the same detach-then-attach rule as New, so at most one ItemClick
                // handler is bound to the current button.
                if (_barbtnitmDelete != null)
                {
                    _barbtnitmDelete.ItemClick -= barbtnitmDelete_ItemClick;
                }
                _barbtnitmDelete = value;
                if (_barbtnitmDelete != null)
                {
                    _barbtnitmDelete.ItemClick += barbtnitmDelete_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.Bar Bar3
        {
            get
            {
                return _Bar3;
            }
            set
            {
                _Bar3 = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarDockControl barDockControlTop
        {
            get
            {
                return _barDockControlTop;
            }
            set
            {
                _barDockControlTop = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarDockControl barDockControlBottom
        {
            get
            {
                return _barDockControlBottom;
            }
            set
            {
                _barDockControlBottom = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarDockControl barDockControlLeft
        {
            get
            {
                return _barDockControlLeft;
            }
            set
            {
                _barDockControlLeft = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarDockControl barDockControlRight
        {
            get
            {
                return _barDockControlRight;
            }
            set
            {
                _barDockControlRight = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmSend
        {
            get
            {
                return _barbtnitmSend;
            }
            set
            {
                // Send is wired like the other action buttons; reassigning the property moves its
                // ItemClick subscription to the new button.
                if (_barbtnitmSend != null)
                {
                    _barbtnitmSend.ItemClick -= barbtnitmSend_ItemClick;
                }
                _barbtnitmSend = value;
                if (_barbtnitmSend != null)
                {
                    _barbtnitmSend.ItemClick += barbtnitmSend_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmCancel
        {
            get
            {
                return _barbtnitmCancel;
            }
            set
            {
                // Cancel keeps a single ItemClick subscription on whichever button the property
                // currently holds.
                if (_barbtnitmCancel != null)
                {
                    _barbtnitmCancel.ItemClick -= barbtnitmCancel_ItemClick;
                }
                _barbtnitmCancel = value;
                if (_barbtnitmCancel != null)
                {
                    _barbtnitmCancel.ItemClick += barbtnitmCancel_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1
        {
            get
            {
                return _EmptySpaceItem1;
            }
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2
        {
            get
            {
                return _EmptySpaceItem2;
            }
            set
            {
                _EmptySpaceItem2 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem3
        {
            get
            {
                return _EmptySpaceItem3;
            }
            set
            {
                _EmptySpaceItem3 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem4
        {
            get
            {
                return _EmptySpaceItem4;
            }
            set
            {
                _EmptySpaceItem4 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DataNavigator DataNavigator1
        {
            get
            {
                return _DataNavigator1;
            }
            set
            {
                _DataNavigator1 = value;
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2
        {
            get
            {
                return _LayoutControlItem2;
            }
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual DevExpress.XtraBars.BarLargeButtonItem barbtnitmSave
        {
            get
            {
                return _barbtnitmSave;
            }
            set
            {
                // Save is wired like the other buttons, but Init disables it as soon as the form
                // is set up, so clicks only reach the handler after something enables it again.
                if (_barbtnitmSave != null)
                {
                    _barbtnitmSave.ItemClick -= barbtnitmSave_ItemClick;
                }
                _barbtnitmSave = value;
                if (_barbtnitmSave != null)
                {
                    _barbtnitmSave.ItemClick += barbtnitmSave_ItemClick;
                }
            }
        }

        internal virtual DevExpress.XtraBars.BarStaticItem baritmReferrerInfo
        {
            get
            {
                return _baritmReferrerInfo;
            }
            set
            {
                _baritmReferrerInfo = value;
            }
        }

        internal virtual DevExpress.Xpo.XPCollection XpCollection1
        {
            get
            {
                return _XpCollection1;
            }
            set
            {
                _XpCollection1 = value;
            }
        }

        /// <summary>
        /// This CurrencyManager is private and only stores and returns its backing field; it adds
        /// no binding behaviour of its own.
        /// </summary>
        private System.Windows.Forms.CurrencyManager cm
        {
            get
            {
                return _cm;
            }
            set
            {
                _cm = value;
            }
        }

        public SelectRecipient()
        {
            // FormClosing is hooked before the designer code runs, so the closing handler is in
            // place however the form is later shown or closed.
            this.FormClosing += this.SelectRecipient_FormClosing;
            // Starting from Guid.Empty gives the parameterless form a defined "no referrer" value
            // rather than relying on the field's default.
            _referrerGUID = System.Guid.Empty;
            InitializeComponent();
            Init();
        }

        public SelectRecipient(System.Guid ReferrerGUID)
        {
            this.FormClosing += this.SelectRecipient_FormClosing;
            _referrerGUID = System.Guid.Empty;
            // The designer code runs first here too. The incoming GUID is stored after the
            // controls are built but before Init, so the field already holds the caller's referrer
            // when the presenter is constructed.
            InitializeComponent();
            // Guid.Empty passed here ends up in the same state as the parameterless constructor.
            _referrerGUID = ReferrerGUID;
            Init();
        }

        private void Init(System.Guid referrerGUID)
        {
            Init();
        }

        private void Init()
        {
            // The icon is assigned in code from the project resources rather than by the designer.
            this.Icon = My.Resources.Resources.bpa;

            // The presenter receives this form as its view. Creating it here, after
            // InitializeComponent, means any view member it touches, such as the lookup editors
            // behind Titles or Postcodes, is already built.
            _presenter = new MPPresenter.SelectRecipientPresenter(this);

            // Save starts disabled each time the form is initialised.
            barbtnitmSave.Enabled = false;

            // Cancel is the default result, so a caller using ShowDialog sees Cancel unless some
            // action sets a different result before the form closes.
            this.DialogResult = DialogResult.Cancel;
        }
        
        /// <summary>
        /// Private wrapper around the referrer collection. ReferrerList exposes it without a public
        /// setter, so only this class can swap the collection.
        /// </summary>
        private DevExpress.Xpo.XPCollection<vellaLix.Data.Referrers> _referrerList
        {
            get
            {
                return __referrerList;
            }
            set
            {
                // The ListChanged subscription is moved from the previous collection to the new
                // one, so list or item changes are only reported for the collection currently
                // shown. Setting null just unsubscribes.
                if (__referrerList != null)
                {
                    __referrerList.ListChanged -= _referrerListTable_ColumnChanged;
                }
                __referrerList = value;
                if (__referrerList != null)
                {
                    __referrerList.ListChanged += _referrerListTable_ColumnChanged;
                }
            }
        }

        public vellaLix.Data.Referrers Recipient
        {
            get
            {
                // The focused-row lookup runs only while no recipient is cached. Once a value is
                // found or set, later reads return it without asking the grid again.
                if (Microsoft.VisualBasic.Information.IsNothing(_recipient))
                {
                    // The GUID in the focused grid row's colReferrerGUID cell is used as a key
                    // into ReferrerList. For example, if the focused row holds referrer GUID G,
                    // Lookup(G) returns the Referrers object with that key from the collection. If
                    // the focused row holds no matching key, the result is null, and the next read
                    // tries the lookup again.
                    _recipient = ReferrerList.Lookup(gvAddress.GetFocusedRowCellValue(colReferrerGUID));
                }
                return _recipient;
            }
            set
            {
                // Assigning a recipient takes precedence over the grid. Assigning null clears the
                // cache, so the next read falls back to the focused row.
                _recipient = value;
            }
        }

        public MPPresenter.ApplicationEnums.SecureMessagingProvider SecureMessagingProvider
        {
            get
            {
                // Stored and returned without validation. The form never derives this value from
                // the lookup editor itself.
                return _secureMessagingProvider;
            }
            set
            {
                _secureMessagingProvider = value;
            }
        }

        /// <summary>
        /// A plain string slot, exposed through the view interface, for the messaging identifier;
        /// the form does not read or format it.
        /// </summary>
        public string MessagingID
        {
            get
            {
                return _messagingID;
            }
            set
            {
                _messagingID = value;
            }
        }
        
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Titles> Titles
        {
            set
            {
                // Write-only: the title lookup is rebound each time a collection is assigned, and
                // there is no getter to read the collection back.
                var properties = ReferrerTitleGUIDLookUpEdit.Properties;

                // The data source is set before the members, and ValueMember and DisplayMember are
                // given as literal strings. They must match property names on Titles exactly, or
                // the editor fails to resolve them at run time rather than at compile time.
                properties.DataSource = value;
                properties.ValueMember = "TitleGUID";
                properties.DisplayMember = "Title";
            }
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.Postcode> Postcodes
        {
            set
            {
                // The sort is added to the collection object that was passed in, so the caller's
                // collection is also sorted by Suburb. A null collection throws here, before any
                // binding is changed.
                value.Sorting.Add(new DevExpress.Xpo.SortProperty("Suburb", DevExpress.Xpo.DB.SortingDirection.Ascending));

                var properties = ReferrerPostcodeGUIDLookUpEdit.Properties;

                properties.DataSource = value;
                // The value member comes from the generated field metadata, so a renamed key
                // property is caught at compile time. The Suburb display member is still a literal
                // string.
                properties.ValueMember = Postcode.Fields.PostcodeGUID.PropertyName;
                properties.DisplayMember = "Suburb";
            }
        }

        public DevExpress.Xpo.XPCollection<vellaLix.Data.ReferralSource> ReferralSources
        {
            set
            {
                // Binds the referral source lookup in the same way as the other lookups. The key
                // member name comes from the field metadata, and the display member is the literal
                // "ReferralSource".
                var properties = ReferralSourceGUIDLookUpEdit.Properties;

                properties.DataSource = value;
                properties.ValueMember = ReferralSource.Fields.ReferralSourceGUID.PropertyName;
                properties.DisplayMember = "ReferralSource";
            }
        }

        /// <summary>
        /// Read-only view of the private referrer collection. Recipient's fallback lookup searches
        /// this same collection, so the grid and the lookup share one source of data.
        /// </summary>
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Referrers> ReferrerList
        {
            get
            {
                return _referrerList;
            }
        }

        public System.Data.DataTable SecureMessagingProviderList
        {
            set
            {
                // Binding a DataTable relies on column position rather than name. A null table or
                // one with fewer than two columns throws after DataSource has already been
                // assigned.
                var properties = ReferrerSecureMessagingProviderLookupEdit.Properties;

                properties.DataSource = value;
                // Column 0 supplies the stored key and column 1 the text the user sees. For a
                // table whose columns are (ProviderID, ProviderName), the editor stores ProviderID
                // values and displays ProviderName.
                properties.ValueMember = value.Columns[0].ColumnName;
                properties.DisplayMember = value.Columns[1].ColumnName;
            }
        }
    }
}
