namespace vellaLix.UI {
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ReferrersView : DevExpress.XtraEditors.XtraUserControl, MPPresenter.IReferrers, IMaintenanceControlGrid {

		private System.ComponentModel.IContainer components;

		#region "AccessedThroughProperty Items"
		private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddTitle;
		private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnEdit;
		private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddReferralSource;
		private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkInactive;

		private System.Windows.Forms.BindingSource _ReferrersBindingSource;
		private DevExpress.Xpo.XPCollection _XpCollection1;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerGUID;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerLastFirstName;

		private global::DevExpress.XtraDataLayout.DataLayoutControl _DataLayoutControl1;
		private DevExpress.XtraEditors.SimpleButton _btnAddReferrer;
		private DevExpress.XtraEditors.TextEdit _ReferrerFirstNameTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerLastNameTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerOrganisationTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerPhone1TextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerPhone2TextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerFaxTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerAddressLine1TextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerAddressLine2TextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerProviderIDTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerEmailTextEdit;
		private DevExpress.XtraEditors.LookUpEdit _ReferralSourceGUIDLookUpEdit;
		private DevExpress.XtraEditors.LookUpEdit _ReferrerTitleGUIDLookUpEdit;
		private DevExpress.XtraEditors.LookUpEdit _PostcodeLookUpEdit;
		private DevExpress.XtraEditors.TextEdit _ArgusEmailAddressTextEdit;
		private DevExpress.XtraEditors.TextEdit _ReferralNetUserIDTextEdit;
		private DevExpress.XtraEditors.TextEdit _VelviTiaUserIDTextEdit;
		private DevExpress.XtraEditors.CheckEdit _ReferrerInactiveCheckEdit;
		private DevExpress.XtraEditors.TextEdit _ReferrerATAPSTypeTextEdit;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerFirstName;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerOrganisation;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerPhone1;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerFax;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerAddressLine1;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerAddressLine2;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerProviderID;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerEmail;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferralSourceGUID;
		private DevExpress.XtraLayout.LayoutControlItem _ArgusEmailAddressLayoutItem;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerSecureMessagingProvider;
		private DevExpress.XtraLayout.LayoutControlItem _ReferralNetUserIDLayoutControlItem;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerLastName;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerTitleGUID;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerPhone2;
		private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup3;
		private DevExpress.XtraLayout.LayoutControlItem _VelviTiaLayoutControlItem;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerInactive;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerATAPSCode;
		private DevExpress.XtraLayout.LayoutControlItem _ItemForReferrerATAPSType;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup4;

		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup5;

		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup6;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup7;
		private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem3;
		private DevExpress.XtraEditors.TextEdit _ReferrerATAPSCodeTextEdit;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvReferrers;
		private DevExpress.XtraGrid.Views.Grid.GridView _gvPrint;

		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerGUID1;

		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerFirstName;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerLastName;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerOrganisation;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerCreated;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerPhone1;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerPhone2;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerFax;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerAddressLine1;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerAddressLine2;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerProviderID;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerEmail;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferralSourceGUID;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerTitleGUID;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;
		private DevExpress.XtraGrid.Columns.GridColumn _GridColumn2;
		private DevExpress.XtraGrid.Columns.GridColumn _colArgusEmailAddress;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerSecureMessagingProvider;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferralNetUserID;
		private DevExpress.XtraGrid.Columns.GridColumn _colVelviTiaUserID;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerInactive;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerATAPSCode;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerATAPSType;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerFullName;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerLastFirstName1;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerPostcode;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerSuburb;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerStateRegion;
		private global::DevExpress.XtraGrid.GridControl _MaintenanceGridControl;
		private DevExpress.XtraGrid.Columns.GridColumn _colReferrerTitleText;
		private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
		private DevExpress.XtraEditors.SimpleButton _btnDelete;
		private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup8;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
		private DevExpress.XtraEditors.LookUpEdit _ReferrerSecureMessagingProviderLookupEdit;
		private DevExpress.XtraEditors.SimpleButton _VelviTiaSearchButton;
		private DevExpress.XtraEditors.SimpleButton _ReferralNetSearchButton;
		private DevExpress.XtraEditors.SimpleButton _ArgusSearchButton;
		private DevExpress.XtraLayout.LayoutControlItem _ArgusSearchLayoutControlItem;
		private DevExpress.XtraLayout.LayoutControlItem _ReferralNetSearchLayoutControlItem;
		private DevExpress.XtraLayout.LayoutControlItem _VelviTiaSearchLayoutControlItem;
		private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
		private DevExpress.XtraEditors.SimpleButton _HealthLinkSearchButton;
		private DevExpress.XtraEditors.TextEdit _HealthLinkIDTextEdit;
		private DevExpress.XtraLayout.LayoutControlItem _HealthLinkIDLayoutItem;
		private DevExpress.XtraLayout.LayoutControlItem _HealthLinkSearchLayoutItem;
		private DevExpress.XtraLayout.SplitterItem _SplitterItem1;
		private DevExpress.XtraGrid.Columns.GridColumn _colIsInactive;
		private DevExpress.XtraLayout.SimpleLabelItem _SimpleLabelItem1;
		private DevExpress.XtraEditors.TextEdit _txtHPII;
		private DevExpress.XtraEditors.TextEdit _txtHPIO;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
		private DevExpress.XtraEditors.RadioGroup _rgrpPostcodeStateLookup;
		private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
		private DevExpress.XtraGrid.Columns.GridColumn _colRefOrganisation;

		#endregion

		private readonly MPPresenter.ReferrersPresenter presenter;
		private MPPresenter.IBaseMaintenance _baseMaintenance;
		private readonly bool _readOnly;
		private const string IDField = "ReferrerGUID";
		private const string FieldName = "ReferrerLastFirstName";
		private MPPresenter.ApplicationEnums.SecureMessagingProvider _secureMessagingProvider;
		private ReportFlyoutWarning _fp;

		[global::System.Diagnostics.DebuggerNonUserCode()]
		protected override void Dispose(bool disposing) {
			if (disposing && components != null) {
				components.Dispose();
			}
			base.Dispose(disposing);
		}

	}
}
