namespace vellaLix.UI {
    using System;
    
    
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class MedicareClaimReport : global::DevExpress.XtraEditors.XtraForm, global::vellaLix.MPPresenter.IMedicareClaimReport {
        
        public MedicareClaimReport() {
            this.InitializeComponent();
            this.UpdateRequired = true;
        }
        //Form overrides dispose to clean up the component list.
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        protected override void Dispose(bool disposing) {
            if ((disposing && (this.components != null))) {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }
        
        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        private DevExpress.XtraEditors.SimpleButton _btnExcel;
        private DevExpress.XtraEditors.SimpleButton _btnClose;
        private DevExpress.XtraEditors.SimpleButton _btnPrintPreview;
        private DevExpress.XtraGrid.GridControl _grdAll;
        private DevExpress.XtraGrid.Views.Grid.GridView _gvAll;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        private DevExpress.XtraGrid.Columns.GridColumn _colMedicareClaimHistoryGUID;
        private DevExpress.XtraGrid.Columns.GridColumn _colRecordDateTime;
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        private DevExpress.XtraEditors.SimpleButton _btnGetData;
        private DevExpress.XtraEditors.RadioGroup _rgrpDate;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        private DevExpress.XtraEditors.CheckEdit _chkFilter;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem2;
        private DevExpress.XtraGrid.Columns.GridColumn _colClient;
        private DevExpress.XtraGrid.Columns.GridColumn _colInvoiceItem;
        private DevExpress.XtraGrid.Columns.GridColumn _colInvoice;
        private DevExpress.XtraGrid.Columns.GridColumn _colItemCode;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimAmount;
        private DevExpress.XtraGrid.Columns.GridColumn _colChargeAmount;
        private DevExpress.XtraGrid.Columns.GridColumn _colAppointment;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimID;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimMessage;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimTransactionID;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimStatus;
        private DevExpress.XtraGrid.Columns.GridColumn _colServicingProviderID;
        private DevExpress.XtraGrid.Columns.GridColumn _colReferringProviderID;
        private DevExpress.XtraGrid.Columns.GridColumn _colReferral;
        private DevExpress.XtraGrid.Columns.GridColumn _colItemIndex;
        private DevExpress.XtraLayout.LayoutControlItem _lciFrom;
        private DevExpress.XtraLayout.LayoutControlItem _lciTo;
        private DevExpress.XtraGrid.Columns.GridColumn _colCheckStatus;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimType;
        private DevExpress.XtraGrid.Columns.GridColumn _colLastStatusCheck;
        private DevExpress.XtraGrid.Columns.GridColumn _colAuthGroupID;
        private DevExpress.XtraEditors.SimpleButton _btnCheckStatusAll;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
        private DevExpress.XtraEditors.DateEdit _dteFrom;
        private DevExpress.XtraEditors.DateEdit _dteTo;
        private DevExpress.XtraGrid.Columns.GridColumn _colAssessmentNoteAssessor;
        private DevExpress.XtraGrid.Columns.GridColumn _colAssessmentNoteCode;
        private DevExpress.XtraGrid.Columns.GridColumn _colAssessmentNoteNote;
        private DevExpress.XtraGrid.Columns.GridColumn _colBenefitAssessor;
        private DevExpress.XtraGrid.Columns.GridColumn _colBenefitBenefitPaid;
        private DevExpress.XtraGrid.Columns.GridColumn _colPaymentRun;
        private DevExpress.XtraGrid.Columns.GridColumn _colDebugProcessClaim;
        private DevExpress.XtraGrid.Columns.GridColumn _colDebugProcessPayment;
        private DevExpress.XtraGrid.Columns.GridColumn _colPractitioner;
        private DevExpress.XtraGrid.Columns.GridColumn _colResubmit;
        private DevExpress.XtraGrid.Columns.GridColumn _colClientObject;
        private DevExpress.XtraGrid.Columns.GridColumn _colInvoiceObject;
        private DevExpress.XtraGrid.Columns.GridColumn _colClaimNotes;
        private DevExpress.XtraGrid.Columns.GridColumn _colResubmitted;
        private DevExpress.XtraGrid.Columns.GridColumn _colResubmittedDate;
        private DevExpress.XtraGrid.Columns.GridColumn _colPayment;
        private DevExpress.XtraLayout.TabbedControlGroup _TabbedControlGroup1;
        private DevExpress.XtraGrid.GridControl _grdFailed;
        private DevExpress.XtraGrid.Views.Grid.GridView _gvFailed;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn112;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn113;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn114;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn115;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn116;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn117;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn118;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn119;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn120;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn121;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn122;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn123;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn124;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn125;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn126;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn127;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn128;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn129;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn130;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn131;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn132;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn133;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn134;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn135;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn136;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn137;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn138;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessClaim_Failed;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessPayment_Failed;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn141;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn142;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn143;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn144;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn145;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn146;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn147;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn148;
        private DevExpress.XtraGrid.GridControl _grdPending;
        private DevExpress.XtraGrid.Views.Grid.GridView _gvPending;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn38;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn39;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn40;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn41;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn42;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn43;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn44;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn45;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn46;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn47;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn48;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn49;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn50;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn51;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn52;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn53;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn54;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn55;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn56;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn57;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn58;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn59;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn60;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn61;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn62;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn63;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn64;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessClaim_Pending;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessPayment_Pending;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn67;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn68;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn69;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn70;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn71;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn72;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn73;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn74;
        private DevExpress.XtraGrid.GridControl _grdComplete;
        private DevExpress.XtraGrid.Views.Grid.GridView _gvComplete;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn2;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn3;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn4;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn5;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn6;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn7;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn8;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn9;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn10;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn11;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn12;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn13;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn14;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn15;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn16;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn17;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn18;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn19;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn20;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn21;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn22;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn23;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn24;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn25;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn26;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn27;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessClaim_Complete;
        private DevExpress.XtraGrid.Columns.GridColumn _colProcessPayment_Complete;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn30;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn31;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn32;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn33;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn34;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn35;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn36;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn37;
        private DevExpress.XtraLayout.LayoutControlGroup _lcgComplete;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;
        private DevExpress.XtraLayout.LayoutControlGroup _lcgPending;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;
        private DevExpress.XtraLayout.LayoutControlGroup _lcgFailed;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;
        private DevExpress.XtraLayout.LayoutControlGroup _lcgAll;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        private DevExpress.XtraEditors.Repository.PersistentRepository _ClaimReportRepository;
        private DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit _chkResubmittedx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnCheckStatusx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnResubmitx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnProcessPaymentx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnProcessClaimx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnResubmitDisabledx;
        private DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _btnCheckStatusDisabledx;
        private DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _repoTextEditx;
        private DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit _lnkPaymentIDx;
        private DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit _lnkInvoiceIDx;
        private DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit _lnkClaimIDx;
        private DevExpress.XtraEditors.Repository.RepositoryItemTextEdit _ddResubmittedDatex;
        private DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit _ddPractitionerx;
        private DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit _ddNotesx;
        private DevExpress.XtraEditors.SimpleButton _btnResetGrids;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn75;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn76;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn77;
        private DevExpress.XtraGrid.Columns.GridColumn _colLinkedToMedicareHistoryGuid;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnGoToLinkedRecordx;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _btnGoToLinkedRecordDisabledx;

        private MPPresenter.MedicareClaimReportPresenter _presenter;
        private ReportFlyoutWarning _fp;
        private string regKeyMedicareClaimReport = "MedicareClaimReport";
        private string regKeyMedicareClaimReport_Complete = "MedicareClaimReport_Complete";
        private string regKeyMedicareClaimReport_Failed = "MedicareClaimReport_Failed";
        private string regKeyMedicareClaimReport_Pending = "MedicareClaimReport_Pending";

        private bool UpdateRequired = false;

        private bool ShowingInvalid = false;
        
        internal virtual DevExpress.XtraLayout.LayoutControl LayoutControl1 {
            get {
                return this._LayoutControl1;
            }
            set {
                this._LayoutControl1 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup1 {
            get {
                return this._LayoutControlGroup1;
            }
            set {
                this._LayoutControlGroup1 = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.SimpleButton btnExcel {
            get {
                return this._btnExcel;
            }
            set {
                if (((this._btnExcel != null) 
                            == false)) {
                    this._btnExcel = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraEditors.SimpleButton btnClose {
            get {
                return this._btnClose;
            }
            set {
                if (((this._btnClose != null) 
                            == false)) {
                    this._btnClose = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraEditors.SimpleButton btnPrintPreview {
            get {
                return this._btnPrintPreview;
            }
            set {
                if (((this._btnPrintPreview != null) 
                            == false)) {
                    this._btnPrintPreview = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraGrid.GridControl grdAll {
            get {
                return this._grdAll;
            }
            set {
                this._grdAll = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvAll {
            get {
                return this._gvAll;
            }
            set {
                this._gvAll = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem2 {
            get {
                return this._LayoutControlItem2;
            }
            set {
                this._LayoutControlItem2 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem3 {
            get {
                return this._LayoutControlItem3;
            }
            set {
                this._LayoutControlItem3 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem4 {
            get {
                return this._LayoutControlItem4;
            }
            set {
                this._LayoutControlItem4 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem1 {
            get {
                return this._EmptySpaceItem1;
            }
            set {
                this._EmptySpaceItem1 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colMedicareClaimHistoryGUID {
            get {
                return this._colMedicareClaimHistoryGUID;
            }
            set {
                this._colMedicareClaimHistoryGUID = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colRecordDateTime {
            get {
                return this._colRecordDateTime;
            }
            set {
                this._colRecordDateTime = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup LayoutControlGroup2 {
            get {
                return this._LayoutControlGroup2;
            }
            set {
                this._LayoutControlGroup2 = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.SimpleButton btnGetData {
            get {
                return this._btnGetData;
            }
            set {
                if (((this._btnGetData != null) 
                            == false)) {
                    this._btnGetData = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraEditors.RadioGroup rgrpDate {
            get {
                return this._rgrpDate;
            }
            set {
                this._rgrpDate = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem5 {
            get {
                return this._LayoutControlItem5;
            }
            set {
                this._LayoutControlItem5 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem6 {
            get {
                return this._LayoutControlItem6;
            }
            set {
                this._LayoutControlItem6 = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.CheckEdit chkFilter {
            get {
                return this._chkFilter;
            }
            set {
                this._chkFilter = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem7 {
            get {
                return this._LayoutControlItem7;
            }
            set {
                this._LayoutControlItem7 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.EmptySpaceItem EmptySpaceItem2 {
            get {
                return this._EmptySpaceItem2;
            }
            set {
                this._EmptySpaceItem2 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClient {
            get {
                return this._colClient;
            }
            set {
                this._colClient = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceItem {
            get {
                return this._colInvoiceItem;
            }
            set {
                this._colInvoiceItem = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoice {
            get {
                return this._colInvoice;
            }
            set {
                this._colInvoice = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemCode {
            get {
                return this._colItemCode;
            }
            set {
                this._colItemCode = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimAmount {
            get {
                return this._colClaimAmount;
            }
            set {
                this._colClaimAmount = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colChargeAmount {
            get {
                return this._colChargeAmount;
            }
            set {
                this._colChargeAmount = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAppointment {
            get {
                return this._colAppointment;
            }
            set {
                this._colAppointment = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimID {
            get {
                return this._colClaimID;
            }
            set {
                this._colClaimID = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimMessage {
            get {
                return this._colClaimMessage;
            }
            set {
                this._colClaimMessage = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimTransactionID {
            get {
                return this._colClaimTransactionID;
            }
            set {
                this._colClaimTransactionID = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimStatus {
            get {
                return this._colClaimStatus;
            }
            set {
                this._colClaimStatus = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colServicingProviderID {
            get {
                return this._colServicingProviderID;
            }
            set {
                this._colServicingProviderID = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferringProviderID {
            get {
                return this._colReferringProviderID;
            }
            set {
                this._colReferringProviderID = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colReferral {
            get {
                return this._colReferral;
            }
            set {
                this._colReferral = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colItemIndex {
            get {
                return this._colItemIndex;
            }
            set {
                this._colItemIndex = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciFrom {
            get {
                return this._lciFrom;
            }
            set {
                this._lciFrom = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem lciTo {
            get {
                return this._lciTo;
            }
            set {
                this._lciTo = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colCheckStatus {
            get {
                return this._colCheckStatus;
            }
            set {
                this._colCheckStatus = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimType {
            get {
                return this._colClaimType;
            }
            set {
                this._colClaimType = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLastStatusCheck {
            get {
                return this._colLastStatusCheck;
            }
            set {
                this._colLastStatusCheck = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAuthGroupID {
            get {
                return this._colAuthGroupID;
            }
            set {
                this._colAuthGroupID = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.SimpleButton btnCheckStatusAll {
            get {
                return this._btnCheckStatusAll;
            }
            set {
                if (((this._btnCheckStatusAll != null) 
                            == false)) {
                    this._btnCheckStatusAll = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem8 {
            get {
                return this._LayoutControlItem8;
            }
            set {
                this._LayoutControlItem8 = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.DateEdit dteFrom {
            get {
                return this._dteFrom;
            }
            set {
                this._dteFrom = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.DateEdit dteTo {
            get {
                return this._dteTo;
            }
            set {
                this._dteTo = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteAssessor {
            get {
                return this._colAssessmentNoteAssessor;
            }
            set {
                this._colAssessmentNoteAssessor = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteCode {
            get {
                return this._colAssessmentNoteCode;
            }
            set {
                this._colAssessmentNoteCode = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colAssessmentNoteNote {
            get {
                return this._colAssessmentNoteNote;
            }
            set {
                this._colAssessmentNoteNote = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBenefitAssessor {
            get {
                return this._colBenefitAssessor;
            }
            set {
                this._colBenefitAssessor = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colBenefitBenefitPaid {
            get {
                return this._colBenefitBenefitPaid;
            }
            set {
                this._colBenefitBenefitPaid = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPaymentRun {
            get {
                return this._colPaymentRun;
            }
            set {
                this._colPaymentRun = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDebugProcessClaim {
            get {
                return this._colDebugProcessClaim;
            }
            set {
                this._colDebugProcessClaim = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colDebugProcessPayment {
            get {
                return this._colDebugProcessPayment;
            }
            set {
                this._colDebugProcessPayment = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPractitioner {
            get {
                return this._colPractitioner;
            }
            set {
                this._colPractitioner = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmit {
            get {
                return this._colResubmit;
            }
            set {
                this._colResubmit = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClientObject {
            get {
                return this._colClientObject;
            }
            set {
                this._colClientObject = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colInvoiceObject {
            get {
                return this._colInvoiceObject;
            }
            set {
                this._colInvoiceObject = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colClaimNotes {
            get {
                return this._colClaimNotes;
            }
            set {
                this._colClaimNotes = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmitted {
            get {
                return this._colResubmitted;
            }
            set {
                this._colResubmitted = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colResubmittedDate {
            get {
                return this._colResubmittedDate;
            }
            set {
                this._colResubmittedDate = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colPayment {
            get {
                return this._colPayment;
            }
            set {
                this._colPayment = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.TabbedControlGroup TabbedControlGroup1 {
            get {
                return this._TabbedControlGroup1;
            }
            set {
                this._TabbedControlGroup1 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.GridControl grdFailed {
            get {
                return this._grdFailed;
            }
            set {
                this._grdFailed = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvFailed {
            get {
                return this._gvFailed;
            }
            set {
                this._gvFailed = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn112 {
            get {
                return this._GridColumn112;
            }
            set {
                this._GridColumn112 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn113 {
            get {
                return this._GridColumn113;
            }
            set {
                this._GridColumn113 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn114 {
            get {
                return this._GridColumn114;
            }
            set {
                this._GridColumn114 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn115 {
            get {
                return this._GridColumn115;
            }
            set {
                this._GridColumn115 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn116 {
            get {
                return this._GridColumn116;
            }
            set {
                this._GridColumn116 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn117 {
            get {
                return this._GridColumn117;
            }
            set {
                this._GridColumn117 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn118 {
            get {
                return this._GridColumn118;
            }
            set {
                this._GridColumn118 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn119 {
            get {
                return this._GridColumn119;
            }
            set {
                this._GridColumn119 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn120 {
            get {
                return this._GridColumn120;
            }
            set {
                this._GridColumn120 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn121 {
            get {
                return this._GridColumn121;
            }
            set {
                this._GridColumn121 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn122 {
            get {
                return this._GridColumn122;
            }
            set {
                this._GridColumn122 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn123 {
            get {
                return this._GridColumn123;
            }
            set {
                this._GridColumn123 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn124 {
            get {
                return this._GridColumn124;
            }
            set {
                this._GridColumn124 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn125 {
            get {
                return this._GridColumn125;
            }
            set {
                this._GridColumn125 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn126 {
            get {
                return this._GridColumn126;
            }
            set {
                this._GridColumn126 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn127 {
            get {
                return this._GridColumn127;
            }
            set {
                this._GridColumn127 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn128 {
            get {
                return this._GridColumn128;
            }
            set {
                this._GridColumn128 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn129 {
            get {
                return this._GridColumn129;
            }
            set {
                this._GridColumn129 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn130 {
            get {
                return this._GridColumn130;
            }
            set {
                this._GridColumn130 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn131 {
            get {
                return this._GridColumn131;
            }
            set {
                this._GridColumn131 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn132 {
            get {
                return this._GridColumn132;
            }
            set {
                this._GridColumn132 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn133 {
            get {
                return this._GridColumn133;
            }
            set {
                this._GridColumn133 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn134 {
            get {
                return this._GridColumn134;
            }
            set {
                this._GridColumn134 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn135 {
            get {
                return this._GridColumn135;
            }
            set {
                this._GridColumn135 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn136 {
            get {
                return this._GridColumn136;
            }
            set {
                this._GridColumn136 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn137 {
            get {
                return this._GridColumn137;
            }
            set {
                this._GridColumn137 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn138 {
            get {
                return this._GridColumn138;
            }
            set {
                this._GridColumn138 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessClaim_Failed {
            get {
                return this._colProcessClaim_Failed;
            }
            set {
                this._colProcessClaim_Failed = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessPayment_Failed {
            get {
                return this._colProcessPayment_Failed;
            }
            set {
                this._colProcessPayment_Failed = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn141 {
            get {
                return this._GridColumn141;
            }
            set {
                this._GridColumn141 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn142 {
            get {
                return this._GridColumn142;
            }
            set {
                this._GridColumn142 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn143 {
            get {
                return this._GridColumn143;
            }
            set {
                this._GridColumn143 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn144 {
            get {
                return this._GridColumn144;
            }
            set {
                this._GridColumn144 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn145 {
            get {
                return this._GridColumn145;
            }
            set {
                this._GridColumn145 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn146 {
            get {
                return this._GridColumn146;
            }
            set {
                this._GridColumn146 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn147 {
            get {
                return this._GridColumn147;
            }
            set {
                this._GridColumn147 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn148 {
            get {
                return this._GridColumn148;
            }
            set {
                this._GridColumn148 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.GridControl grdPending {
            get {
                return this._grdPending;
            }
            set {
                this._grdPending = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvPending {
            get {
                return this._gvPending;
            }
            set {
                this._gvPending = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn38 {
            get {
                return this._GridColumn38;
            }
            set {
                this._GridColumn38 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn39 {
            get {
                return this._GridColumn39;
            }
            set {
                this._GridColumn39 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn40 {
            get {
                return this._GridColumn40;
            }
            set {
                this._GridColumn40 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn41 {
            get {
                return this._GridColumn41;
            }
            set {
                this._GridColumn41 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn42 {
            get {
                return this._GridColumn42;
            }
            set {
                this._GridColumn42 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn43 {
            get {
                return this._GridColumn43;
            }
            set {
                this._GridColumn43 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn44 {
            get {
                return this._GridColumn44;
            }
            set {
                this._GridColumn44 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn45 {
            get {
                return this._GridColumn45;
            }
            set {
                this._GridColumn45 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn46 {
            get {
                return this._GridColumn46;
            }
            set {
                this._GridColumn46 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn47 {
            get {
                return this._GridColumn47;
            }
            set {
                this._GridColumn47 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn48 {
            get {
                return this._GridColumn48;
            }
            set {
                this._GridColumn48 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn49 {
            get {
                return this._GridColumn49;
            }
            set {
                this._GridColumn49 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn50 {
            get {
                return this._GridColumn50;
            }
            set {
                this._GridColumn50 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn51 {
            get {
                return this._GridColumn51;
            }
            set {
                this._GridColumn51 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn52 {
            get {
                return this._GridColumn52;
            }
            set {
                this._GridColumn52 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn53 {
            get {
                return this._GridColumn53;
            }
            set {
                this._GridColumn53 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn54 {
            get {
                return this._GridColumn54;
            }
            set {
                this._GridColumn54 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn55 {
            get {
                return this._GridColumn55;
            }
            set {
                this._GridColumn55 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn56 {
            get {
                return this._GridColumn56;
            }
            set {
                this._GridColumn56 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn57 {
            get {
                return this._GridColumn57;
            }
            set {
                this._GridColumn57 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn58 {
            get {
                return this._GridColumn58;
            }
            set {
                this._GridColumn58 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn59 {
            get {
                return this._GridColumn59;
            }
            set {
                this._GridColumn59 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn60 {
            get {
                return this._GridColumn60;
            }
            set {
                this._GridColumn60 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn61 {
            get {
                return this._GridColumn61;
            }
            set {
                this._GridColumn61 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn62 {
            get {
                return this._GridColumn62;
            }
            set {
                this._GridColumn62 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn63 {
            get {
                return this._GridColumn63;
            }
            set {
                this._GridColumn63 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn64 {
            get {
                return this._GridColumn64;
            }
            set {
                this._GridColumn64 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessClaim_Pending {
            get {
                return this._colProcessClaim_Pending;
            }
            set {
                this._colProcessClaim_Pending = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessPayment_Pending {
            get {
                return this._colProcessPayment_Pending;
            }
            set {
                this._colProcessPayment_Pending = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn67 {
            get {
                return this._GridColumn67;
            }
            set {
                this._GridColumn67 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn68 {
            get {
                return this._GridColumn68;
            }
            set {
                this._GridColumn68 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn69 {
            get {
                return this._GridColumn69;
            }
            set {
                this._GridColumn69 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn70 {
            get {
                return this._GridColumn70;
            }
            set {
                this._GridColumn70 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn71 {
            get {
                return this._GridColumn71;
            }
            set {
                this._GridColumn71 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn72 {
            get {
                return this._GridColumn72;
            }
            set {
                this._GridColumn72 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn73 {
            get {
                return this._GridColumn73;
            }
            set {
                this._GridColumn73 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn74 {
            get {
                return this._GridColumn74;
            }
            set {
                this._GridColumn74 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.GridControl grdComplete {
            get {
                return this._grdComplete;
            }
            set {
                this._grdComplete = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Views.Grid.GridView gvComplete {
            get {
                return this._gvComplete;
            }
            set {
                this._gvComplete = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1 {
            get {
                return this._GridColumn1;
            }
            set {
                this._GridColumn1 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn2 {
            get {
                return this._GridColumn2;
            }
            set {
                this._GridColumn2 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn3 {
            get {
                return this._GridColumn3;
            }
            set {
                this._GridColumn3 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn4 {
            get {
                return this._GridColumn4;
            }
            set {
                this._GridColumn4 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn5 {
            get {
                return this._GridColumn5;
            }
            set {
                this._GridColumn5 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn6 {
            get {
                return this._GridColumn6;
            }
            set {
                this._GridColumn6 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn7 {
            get {
                return this._GridColumn7;
            }
            set {
                this._GridColumn7 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn8 {
            get {
                return this._GridColumn8;
            }
            set {
                this._GridColumn8 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn9 {
            get {
                return this._GridColumn9;
            }
            set {
                this._GridColumn9 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn10 {
            get {
                return this._GridColumn10;
            }
            set {
                this._GridColumn10 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn11 {
            get {
                return this._GridColumn11;
            }
            set {
                this._GridColumn11 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn12 {
            get {
                return this._GridColumn12;
            }
            set {
                this._GridColumn12 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn13 {
            get {
                return this._GridColumn13;
            }
            set {
                this._GridColumn13 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn14 {
            get {
                return this._GridColumn14;
            }
            set {
                this._GridColumn14 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn15 {
            get {
                return this._GridColumn15;
            }
            set {
                this._GridColumn15 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn16 {
            get {
                return this._GridColumn16;
            }
            set {
                this._GridColumn16 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn17 {
            get {
                return this._GridColumn17;
            }
            set {
                this._GridColumn17 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn18 {
            get {
                return this._GridColumn18;
            }
            set {
                this._GridColumn18 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn19 {
            get {
                return this._GridColumn19;
            }
            set {
                this._GridColumn19 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn20 {
            get {
                return this._GridColumn20;
            }
            set {
                this._GridColumn20 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn21 {
            get {
                return this._GridColumn21;
            }
            set {
                this._GridColumn21 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn22 {
            get {
                return this._GridColumn22;
            }
            set {
                this._GridColumn22 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn23 {
            get {
                return this._GridColumn23;
            }
            set {
                this._GridColumn23 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn24 {
            get {
                return this._GridColumn24;
            }
            set {
                this._GridColumn24 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn25 {
            get {
                return this._GridColumn25;
            }
            set {
                this._GridColumn25 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn26 {
            get {
                return this._GridColumn26;
            }
            set {
                this._GridColumn26 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn27 {
            get {
                return this._GridColumn27;
            }
            set {
                this._GridColumn27 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessClaim_Complete {
            get {
                return this._colProcessClaim_Complete;
            }
            set {
                this._colProcessClaim_Complete = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn colProcessPayment_Complete {
            get {
                return this._colProcessPayment_Complete;
            }
            set {
                this._colProcessPayment_Complete = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn30 {
            get {
                return this._GridColumn30;
            }
            set {
                this._GridColumn30 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn31 {
            get {
                return this._GridColumn31;
            }
            set {
                this._GridColumn31 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn32 {
            get {
                return this._GridColumn32;
            }
            set {
                this._GridColumn32 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn33 {
            get {
                return this._GridColumn33;
            }
            set {
                this._GridColumn33 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn34 {
            get {
                return this._GridColumn34;
            }
            set {
                this._GridColumn34 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn35 {
            get {
                return this._GridColumn35;
            }
            set {
                this._GridColumn35 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn36 {
            get {
                return this._GridColumn36;
            }
            set {
                this._GridColumn36 = value;
            }
        }
        
        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn37 {
            get {
                return this._GridColumn37;
            }
            set {
                this._GridColumn37 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgComplete {
            get {
                return this._lcgComplete;
            }
            set {
                this._lcgComplete = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem9 {
            get {
                return this._LayoutControlItem9;
            }
            set {
                this._LayoutControlItem9 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgPending {
            get {
                return this._lcgPending;
            }
            set {
                this._lcgPending = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem10 {
            get {
                return this._LayoutControlItem10;
            }
            set {
                this._LayoutControlItem10 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgFailed {
            get {
                return this._lcgFailed;
            }
            set {
                this._lcgFailed = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem12 {
            get {
                return this._LayoutControlItem12;
            }
            set {
                this._LayoutControlItem12 = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlGroup lcgAll {
            get {
                return this._lcgAll;
            }
            set {
                this._lcgAll = value;
            }
        }
        
        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem1 {
            get {
                return this._LayoutControlItem1;
            }
            set {
                this._LayoutControlItem1 = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.PersistentRepository ClaimReportRepository {
            get {
                return this._ClaimReportRepository;
            }
            set {
                if (((this._ClaimReportRepository != null) 
                            == false)) {
                    this._ClaimReportRepository = value;
                }
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit chkResubmittedx {
            get {
                return this._chkResubmittedx;
            }
            set {
                this._chkResubmittedx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnCheckStatusx {
            get {
                return this._btnCheckStatusx;
            }
            set {
                this._btnCheckStatusx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitx {
            get {
                return this._btnResubmitx;
            }
            set {
                this._btnResubmitx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessPaymentx {
            get {
                return this._btnProcessPaymentx;
            }
            set {
                this._btnProcessPaymentx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnProcessClaimx {
            get {
                return this._btnProcessClaimx;
            }
            set {
                this._btnProcessClaimx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnResubmitDisabledx {
            get {
                return this._btnResubmitDisabledx;
            }
            set {
                this._btnResubmitDisabledx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit btnCheckStatusDisabledx {
            get {
                return this._btnCheckStatusDisabledx;
            }
            set {
                this._btnCheckStatusDisabledx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit repoTextEditx {
            get {
                return this._repoTextEditx;
            }
            set {
                this._repoTextEditx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkPaymentIDx {
            get {
                return this._lnkPaymentIDx;
            }
            set {
                this._lnkPaymentIDx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkInvoiceIDx {
            get {
                return this._lnkInvoiceIDx;
            }
            set {
                this._lnkInvoiceIDx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit lnkClaimIDx {
            get {
                return this._lnkClaimIDx;
            }
            set {
                this._lnkClaimIDx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemTextEdit ddResubmittedDatex {
            get {
                return this._ddResubmittedDatex;
            }
            set {
                this._ddResubmittedDatex = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit ddPractitionerx {
            get {
                return this._ddPractitionerx;
            }
            set {
                this._ddPractitionerx = value;
            }
        }
        
        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit ddNotesx {
            get {
                return this._ddNotesx;
            }
            set {
                this._ddNotesx = value;
            }
        }

        internal virtual DevExpress.XtraEditors.SimpleButton btnResetGrids
        {
            get
            {
                return this._btnResetGrids;
            }
            set
            {
                if ((this._btnResetGrids != null))
                {
                    this._btnResetGrids.Click -= new System.EventHandler(this.btnResetGrids_Click);
                }
                this._btnResetGrids = value;
                if ((this._btnResetGrids != null))
                {
                    this._btnResetGrids.Click += new System.EventHandler(this.btnResetGrids_Click);
                }
            }
        }

        internal virtual DevExpress.XtraLayout.LayoutControlItem LayoutControlItem11 {
            get {
                return this._LayoutControlItem11;
            }
            set {
                this._LayoutControlItem11 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn75 {
            get {
                return this._GridColumn75;
            }
            set {
                this._GridColumn75 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn76 {
            get {
                return this._GridColumn76;
            }
            set {
                this._GridColumn76 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn77 {
            get {
                return this._GridColumn77;
            }
            set {
                this._GridColumn77 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn colLinkedToMedicareHistoryGuid {
            get {
                return this._colLinkedToMedicareHistoryGuid;
            }
            set {
                this._colLinkedToMedicareHistoryGuid = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordx {
            get {
                return this._btnGoToLinkedRecordx;
            }
            set {
                this._btnGoToLinkedRecordx = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit btnGoToLinkedRecordDisabledx {
            get {
                return this._btnGoToLinkedRecordDisabledx;
            }
            set {
                this._btnGoToLinkedRecordDisabledx = value;
            }
        }
    }
}
