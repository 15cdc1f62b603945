namespace vellaLix.UI
{
    public partial class MedicareClaimReport : global::DevExpress.XtraEditors.XtraForm, global::vellaLix.MPPresenter.IMedicareClaimReport
    {
        [global::System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var BackgroundImage_Properties = new global::DevExpress.Utils.SerializableAppearanceObject();
            var Appearance_Properties = new global::DevExpress.Utils.SerializableAppearanceObject();
            var Appearance_Properties1 = new global::DevExpress.Utils.SerializableAppearanceObject();
            var GridFormatRule1 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue1 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule2 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue2 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule3 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue3 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule4 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue4 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule5 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue5 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule6 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue6 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule7 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue7 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule8 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue8 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule9 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue9 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var SuperToolTip3 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem7 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem8 = new global::DevExpress.Utils.ToolTipItem();
            var GridFormatRule10 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue10 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule11 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue11 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var GridFormatRule12 = new global::DevExpress.XtraGrid.GridFormatRule();
            var FormatConditionRuleValue12 = new global::DevExpress.XtraEditors.FormatConditionRuleValue();
            var CustomHeaderButtonImageOptions1 = new global::DevExpress.Utils.SerializableAppearanceObject();
            var SuperToolTip4 = new global::DevExpress.Utils.SuperToolTip();
            var ToolTipTitleItem8 = new global::DevExpress.Utils.ToolTipTitleItem();
            var ToolTipItem9 = new global::DevExpress.Utils.ToolTipItem();
            var ToolTipTitleItem9 = new global::DevExpress.Utils.ToolTipTitleItem();
            var TransitionType_Push1 = new global::DevExpress.Utils.Animation.PushTransition();
            GridColumn125 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn51 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn14 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimStatus = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colCheckStatus = new global::DevExpress.XtraGrid.Columns.GridColumn();
            btnCheckStatusx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            LayoutControl1 = new global::DevExpress.XtraLayout.LayoutControl();
            grdFailed = new global::DevExpress.XtraGrid.GridControl();
            ClaimReportRepository = new global::DevExpress.XtraEditors.Repository.PersistentRepository();
            chkResubmittedx = new global::DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit();
            btnResubmitx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            btnProcessPaymentx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            btnProcessClaimx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            btnResubmitDisabledx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            btnCheckStatusDisabledx = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            repoTextEditx = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            lnkPaymentIDx = new global::DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            lnkInvoiceIDx = new global::DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            lnkClaimIDx = new global::DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit();
            ddResubmittedDatex = new global::DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            ddPractitionerx = new global::DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit();
            ddNotesx = new global::DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit();
            btnGoToLinkedRecordx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            btnGoToLinkedRecordDisabledx = new global::DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            gvFailed = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            GridColumn112 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn113 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn114 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn115 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn116 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn117 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn118 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn119 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn120 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn121 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn122 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn123 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn124 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn126 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn127 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn128 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn129 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn130 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn131 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn132 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn133 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn134 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn135 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn136 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn137 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn138 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessClaim_Failed = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessPayment_Failed = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn141 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn142 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn143 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn144 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn145 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn146 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn147 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn148 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn75 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            grdPending = new global::DevExpress.XtraGrid.GridControl();
            gvPending = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            GridColumn38 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn39 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn40 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn41 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn42 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn43 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn44 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn45 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn46 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn47 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn48 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn49 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn50 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn52 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn53 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn54 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn55 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn56 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn57 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn58 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn59 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn60 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn61 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn62 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn63 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn64 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessClaim_Pending = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessPayment_Pending = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn67 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn68 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn69 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn70 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn71 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn72 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn73 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn74 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn76 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            grdComplete = new global::DevExpress.XtraGrid.GridControl();
            gvComplete = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            GridColumn1 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn2 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn3 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn4 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn5 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn6 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn7 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn8 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn9 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn10 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn11 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn12 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn13 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn15 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn16 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn17 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn18 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn19 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn20 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn21 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn22 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn23 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn24 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn25 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn26 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn27 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessClaim_Complete = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colProcessPayment_Complete = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn30 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn31 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn32 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn33 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn34 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn35 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn36 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn37 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            GridColumn77 = new global::DevExpress.XtraGrid.Columns.GridColumn();
            btnCheckStatusAll = new global::DevExpress.XtraEditors.SimpleButton();
            chkFilter = new global::DevExpress.XtraEditors.CheckEdit();
            btnGetData = new global::DevExpress.XtraEditors.SimpleButton();
            rgrpDate = new global::DevExpress.XtraEditors.RadioGroup();
            btnExcel = new global::DevExpress.XtraEditors.SimpleButton();
            btnClose = new global::DevExpress.XtraEditors.SimpleButton();
            btnPrintPreview = new global::DevExpress.XtraEditors.SimpleButton();
            grdAll = new global::DevExpress.XtraGrid.GridControl();
            gvAll = new global::DevExpress.XtraGrid.Views.Grid.GridView();
            colMedicareClaimHistoryGUID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimType = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colRecordDateTime = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClient = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colInvoice = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colInvoiceItem = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colItemCode = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimAmount = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colChargeAmount = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colAppointment = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimMessage = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimTransactionID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colServicingProviderID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colReferringProviderID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colReferral = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colLastStatusCheck = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colItemIndex = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colAuthGroupID = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colAssessmentNoteAssessor = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colAssessmentNoteCode = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colAssessmentNoteNote = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colBenefitAssessor = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colBenefitBenefitPaid = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPaymentRun = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colDebugProcessClaim = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colDebugProcessPayment = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPractitioner = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colResubmit = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClientObject = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colInvoiceObject = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colClaimNotes = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colResubmitted = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colResubmittedDate = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colPayment = new global::DevExpress.XtraGrid.Columns.GridColumn();
            colLinkedToMedicareHistoryGuid = new global::DevExpress.XtraGrid.Columns.GridColumn();
            dteFrom = new global::DevExpress.XtraEditors.DateEdit();
            dteTo = new global::DevExpress.XtraEditors.DateEdit();
            btnResetGrids = new global::DevExpress.XtraEditors.SimpleButton();
            LayoutControlGroup1 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem2 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem3 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem4 = new global::DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem1 = new global::DevExpress.XtraLayout.EmptySpaceItem();
            LayoutControlGroup2 = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem5 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem6 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem7 = new global::DevExpress.XtraLayout.LayoutControlItem();
            EmptySpaceItem2 = new global::DevExpress.XtraLayout.EmptySpaceItem();
            lciFrom = new global::DevExpress.XtraLayout.LayoutControlItem();
            lciTo = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem8 = new global::DevExpress.XtraLayout.LayoutControlItem();
            TabbedControlGroup1 = new global::DevExpress.XtraLayout.TabbedControlGroup();
            lcgPending = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem10 = new global::DevExpress.XtraLayout.LayoutControlItem();
            lcgFailed = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem12 = new global::DevExpress.XtraLayout.LayoutControlItem();
            lcgComplete = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem9 = new global::DevExpress.XtraLayout.LayoutControlItem();
            lcgAll = new global::DevExpress.XtraLayout.LayoutControlGroup();
            LayoutControlItem1 = new global::DevExpress.XtraLayout.LayoutControlItem();
            LayoutControlItem11 = new global::DevExpress.XtraLayout.LayoutControlItem();
            ((global::System.ComponentModel.ISupportInitialize)btnCheckStatusx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).BeginInit();
            LayoutControl1.SuspendLayout();
            ((global::System.ComponentModel.ISupportInitialize)grdFailed).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)chkResubmittedx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnResubmitx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnProcessPaymentx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnProcessClaimx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnResubmitDisabledx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnCheckStatusDisabledx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)repoTextEditx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkPaymentIDx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkInvoiceIDx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkClaimIDx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)ddResubmittedDatex).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)ddPractitionerx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)ddNotesx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnGoToLinkedRecordx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)btnGoToLinkedRecordDisabledx).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)gvFailed).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)grdPending).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)gvPending).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)grdComplete).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)gvComplete).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)chkFilter.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)rgrpDate.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)grdAll).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)gvAll).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties.CalendarTimeProperties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties.CalendarTimeProperties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem7).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem2).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lciFrom).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lciTo).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem8).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)TabbedControlGroup1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgPending).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem10).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgFailed).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem12).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgComplete).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem9).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgAll).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).BeginInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem11).BeginInit();
            SuspendLayout();
            // 
            // GridColumn125
            // 
            GridColumn125.Caption = "Status";
            GridColumn125.FieldName = "ClaimStatus";
            GridColumn125.Name = "GridColumn125";
            GridColumn125.OptionsColumn.AllowEdit = false;
            GridColumn125.OptionsColumn.AllowShowHide = false;
            GridColumn125.OptionsColumn.ShowInCustomizationForm = false;
            GridColumn125.OptionsFilter.AllowAutoFilter = false;
            GridColumn125.OptionsFilter.AllowFilter = false;
            GridColumn125.Visible = true;
            GridColumn125.VisibleIndex = 0;
            // 
            // GridColumn51
            // 
            GridColumn51.Caption = "Status";
            GridColumn51.FieldName = "ClaimStatus";
            GridColumn51.Name = "GridColumn51";
            GridColumn51.OptionsColumn.AllowEdit = false;
            GridColumn51.OptionsColumn.AllowShowHide = false;
            GridColumn51.OptionsColumn.ShowInCustomizationForm = false;
            GridColumn51.OptionsFilter.AllowFilter = false;
            GridColumn51.Visible = true;
            GridColumn51.VisibleIndex = 0;
            // 
            // GridColumn14
            // 
            GridColumn14.Caption = "Status";
            GridColumn14.FieldName = "ClaimStatus";
            GridColumn14.Name = "GridColumn14";
            GridColumn14.OptionsColumn.AllowEdit = false;
            GridColumn14.OptionsColumn.AllowShowHide = false;
            GridColumn14.OptionsColumn.ShowInCustomizationForm = false;
            GridColumn14.OptionsFilter.AllowFilter = false;
            GridColumn14.Visible = true;
            GridColumn14.VisibleIndex = 0;
            // 
            // colClaimStatus
            // 
            colClaimStatus.Caption = "Status";
            colClaimStatus.FieldName = "ClaimStatus";
            colClaimStatus.Name = "colClaimStatus";
            colClaimStatus.OptionsColumn.AllowEdit = false;
            colClaimStatus.OptionsColumn.AllowShowHide = false;
            colClaimStatus.OptionsColumn.ShowInCustomizationForm = false;
            colClaimStatus.Visible = true;
            colClaimStatus.VisibleIndex = 0;
            // 
            // colCheckStatus
            // 
            colCheckStatus.Caption = "Check Status";
            colCheckStatus.ColumnEdit = btnCheckStatusx;
            colCheckStatus.Name = "colCheckStatus";
            colCheckStatus.OptionsFilter.AllowAutoFilter = false;
            colCheckStatus.OptionsFilter.AllowFilter = false;
            colCheckStatus.Visible = true;
            colCheckStatus.VisibleIndex = 17;
            // 
            // btnCheckStatusx
            // 
            btnCheckStatusx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            btnCheckStatusx.Name = "btnCheckStatusx";
            btnCheckStatusx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // LayoutControl1
            // 
            LayoutControl1.Controls.Add(grdFailed);
            LayoutControl1.Controls.Add(grdPending);
            LayoutControl1.Controls.Add(grdComplete);
            LayoutControl1.Controls.Add(btnCheckStatusAll);
            LayoutControl1.Controls.Add(chkFilter);
            LayoutControl1.Controls.Add(btnGetData);
            LayoutControl1.Controls.Add(rgrpDate);
            LayoutControl1.Controls.Add(btnExcel);
            LayoutControl1.Controls.Add(btnClose);
            LayoutControl1.Controls.Add(btnPrintPreview);
            LayoutControl1.Controls.Add(grdAll);
            LayoutControl1.Controls.Add(dteFrom);
            LayoutControl1.Controls.Add(dteTo);
            LayoutControl1.Controls.Add(btnResetGrids);
            LayoutControl1.Dock = global::System.Windows.Forms.DockStyle.Fill;
            LayoutControl1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControl1.Name = "LayoutControl1";
            LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new global::System.Drawing.Rectangle(2703, 311, 450, 400);
            LayoutControl1.Root = LayoutControlGroup1;
            LayoutControl1.Size = new global::System.Drawing.Size(1243, 418);
            LayoutControl1.TabIndex = 0;
            LayoutControl1.Text = "LayoutControl1";
            // 
            // grdFailed
            // 
            grdFailed.DataMember = "Client";
            grdFailed.ExternalRepository = ClaimReportRepository;
            grdFailed.Location = new global::System.Drawing.Point(30, 165);
            grdFailed.MainView = gvFailed;
            grdFailed.Name = "grdFailed";
            grdFailed.Size = new global::System.Drawing.Size(1183, 197);
            grdFailed.TabIndex = 17;
            grdFailed.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { gvFailed });
            // 
            // ClaimReportRepository
            // 
            ClaimReportRepository.Items.AddRange(new global::DevExpress.XtraEditors.Repository.RepositoryItem[] { chkResubmittedx, btnCheckStatusx, btnResubmitx, btnProcessPaymentx, btnProcessClaimx, btnResubmitDisabledx, btnCheckStatusDisabledx, repoTextEditx, lnkPaymentIDx, lnkInvoiceIDx, lnkClaimIDx, ddResubmittedDatex, ddPractitionerx, ddNotesx, btnGoToLinkedRecordx, btnGoToLinkedRecordDisabledx });
            // 
            // chkResubmittedx
            // 
            chkResubmittedx.Name = "chkResubmittedx";
            // 
            // btnResubmitx
            // 
            btnResubmitx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            btnResubmitx.Name = "btnResubmitx";
            btnResubmitx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // btnProcessPaymentx
            // 
            btnProcessPaymentx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            btnProcessPaymentx.Name = "btnProcessPaymentx";
            btnProcessPaymentx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // btnProcessClaimx
            // 
            btnProcessClaimx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            btnProcessClaimx.Name = "btnProcessClaimx";
            btnProcessClaimx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // btnResubmitDisabledx
            // 
            btnResubmitDisabledx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "N/A", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(global::System.Windows.Forms.Keys.None), BackgroundImage_Properties, "", null, null, true) });
            btnResubmitDisabledx.Name = "btnResubmitDisabledx";
            btnResubmitDisabledx.ReadOnly = true;
            btnResubmitDisabledx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // btnCheckStatusDisabledx
            // 
            btnCheckStatusDisabledx.Name = "btnCheckStatusDisabledx";
            // 
            // repoTextEditx
            // 
            repoTextEditx.Name = "repoTextEditx";
            // 
            // lnkPaymentIDx
            // 
            lnkPaymentIDx.Name = "lnkPaymentIDx";
            lnkPaymentIDx.NullText = "<Not Available>";
            lnkPaymentIDx.SingleClick = true;
            // 
            // lnkInvoiceIDx
            // 
            lnkInvoiceIDx.Name = "lnkInvoiceIDx";
            lnkInvoiceIDx.NullText = "<Not Available>";
            lnkInvoiceIDx.SingleClick = true;
            // 
            // lnkClaimIDx
            // 
            lnkClaimIDx.Name = "lnkClaimIDx";
            lnkClaimIDx.NullText = "<Not Available>";
            lnkClaimIDx.SingleClick = true;
            // 
            // ddResubmittedDatex
            // 
            ddResubmittedDatex.AutoHeight = false;
            ddResubmittedDatex.DisplayFormat.FormatString = "d";
            ddResubmittedDatex.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            ddResubmittedDatex.Name = "ddResubmittedDatex";
            // 
            // ddPractitionerx
            // 
            ddPractitionerx.AutoHeight = false;
            ddPractitionerx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            ddPractitionerx.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] { new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "UserFirstLastName") });
            ddPractitionerx.Name = "ddPractitionerx";
            ddPractitionerx.NullText = "<Not Defined>";
            // 
            // ddNotesx
            // 
            ddNotesx.AutoHeight = false;
            ddNotesx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Edit", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, global::vellaLix.UI.My.Resources.Resources.editcomment_16x16, new DevExpress.Utils.KeyShortcut(global::System.Windows.Forms.Keys.None), Appearance_Properties, "Edit Notes...", null, null, true) });
            ddNotesx.Name = "ddNotesx";
            ddNotesx.ShowIcon = false;
            // 
            // btnGoToLinkedRecordx
            // 
            btnGoToLinkedRecordx.AutoHeight = false;
            btnGoToLinkedRecordx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus) });
            btnGoToLinkedRecordx.Name = "btnGoToLinkedRecordx";
            btnGoToLinkedRecordx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // btnGoToLinkedRecordDisabledx
            // 
            btnGoToLinkedRecordDisabledx.AutoHeight = false;
            btnGoToLinkedRecordDisabledx.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "N/A", -1, false, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, new DevExpress.Utils.KeyShortcut(global::System.Windows.Forms.Keys.None), Appearance_Properties1, "", null, null, true) });
            btnGoToLinkedRecordDisabledx.Name = "btnGoToLinkedRecordDisabledx";
            btnGoToLinkedRecordDisabledx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor;
            // 
            // gvFailed
            // 
            gvFailed.ActiveFilterString = "[ClaimStatus] = 'FAILED' Or [ClaimStatus] = 'REJECTED' Or [ClaimStatus] = 'LOST' Or [ClaimStatus] = 'DELAYED' Or [ClaimStatus] = 'DUPLICATE'";
            gvFailed.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { GridColumn112, GridColumn113, GridColumn114, GridColumn115, GridColumn116, GridColumn117, GridColumn118, GridColumn119, GridColumn120, GridColumn121, GridColumn122, GridColumn123, GridColumn124, GridColumn125, GridColumn126, GridColumn127, GridColumn128, GridColumn129, GridColumn130, GridColumn131, GridColumn132, GridColumn133, GridColumn134, GridColumn135, GridColumn136, GridColumn137, GridColumn138, colProcessClaim_Failed, colProcessPayment_Failed, GridColumn141, GridColumn142, GridColumn143, GridColumn144, GridColumn145, GridColumn146, GridColumn147, GridColumn148, GridColumn75 });
            gvFailed.CustomizationFormBounds = new global::System.Drawing.Rectangle(586, 489, 216, 178);
            GridFormatRule1.Column = GridColumn125;
            GridFormatRule1.Name = "Format0";
            FormatConditionRuleValue1.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            FormatConditionRuleValue1.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue1.Value1 = "NEW";
            GridFormatRule1.Rule = FormatConditionRuleValue1;
            GridFormatRule2.Column = GridColumn125;
            GridFormatRule2.Name = "Format1";
            FormatConditionRuleValue2.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue2.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue2.Value1 = "INVALID";
            GridFormatRule2.Rule = FormatConditionRuleValue2;
            GridFormatRule3.Column = GridColumn125;
            GridFormatRule3.Name = "Format2";
            FormatConditionRuleValue3.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue3.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue3.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue3.Value1 = "COMPLETE";
            GridFormatRule3.Rule = FormatConditionRuleValue3;
            gvFailed.FormatRules.Add(GridFormatRule1);
            gvFailed.FormatRules.Add(GridFormatRule2);
            gvFailed.FormatRules.Add(GridFormatRule3);
            gvFailed.GridControl = grdFailed;
            gvFailed.Name = "gvFailed";
            gvFailed.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
            gvFailed.OptionsFilter.AllowFilterEditor = false;
            gvFailed.OptionsFind.AlwaysVisible = true;
            gvFailed.OptionsLayout.Columns.StoreAllOptions = true;
            gvFailed.OptionsLayout.Columns.StoreAppearance = true;
            gvFailed.OptionsLayout.LayoutVersion = "5.10";
            gvFailed.OptionsLayout.StoreAllOptions = true;
            gvFailed.OptionsView.BestFitMaxRowCount = 100;
            gvFailed.OptionsView.ColumnAutoWidth = false;
            gvFailed.OptionsView.EnableAppearanceEvenRow = true;
            gvFailed.OptionsView.EnableAppearanceOddRow = true;
            gvFailed.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded;
            gvFailed.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
            gvFailed.OptionsView.ShowAutoFilterRow = true;
            gvFailed.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            gvFailed.OptionsView.ShowFooter = true;
            gvFailed.OptionsView.ShowGroupPanelColumnsAsSingleRow = true;
            gvFailed.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridColumn122, DevExpress.Data.ColumnSortOrder.Ascending), new DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridColumn146, DevExpress.Data.ColumnSortOrder.Descending), new DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridColumn147, DevExpress.Data.ColumnSortOrder.Descending) });
            // 
            // GridColumn112
            // 
            GridColumn112.Caption = "MedicareClaimHistoryGUID";
            GridColumn112.FieldName = "MedicareClaimHistoryGUID";
            GridColumn112.Name = "GridColumn112";
            GridColumn112.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn113
            // 
            GridColumn113.Caption = "Claim Type";
            GridColumn113.FieldName = "ClaimType";
            GridColumn113.Name = "GridColumn113";
            GridColumn113.OptionsColumn.AllowEdit = false;
            GridColumn113.Visible = true;
            GridColumn113.VisibleIndex = 9;
            // 
            // GridColumn114
            // 
            GridColumn114.Caption = "Timestamp";
            GridColumn114.DisplayFormat.FormatString = "g";
            GridColumn114.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn114.FieldName = "RecordDateTime";
            GridColumn114.Name = "GridColumn114";
            GridColumn114.OptionsColumn.AllowEdit = false;
            GridColumn114.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count) });
            GridColumn114.Visible = true;
            GridColumn114.VisibleIndex = 8;
            // 
            // GridColumn115
            // 
            GridColumn115.Caption = "Client";
            GridColumn115.FieldName = "Client";
            GridColumn115.Name = "GridColumn115";
            GridColumn115.OptionsColumn.AllowEdit = false;
            GridColumn115.Visible = true;
            GridColumn115.VisibleIndex = 10;
            // 
            // GridColumn116
            // 
            GridColumn116.Caption = "Invoice No.";
            GridColumn116.ColumnEdit = lnkInvoiceIDx;
            GridColumn116.FieldName = "Invoice";
            GridColumn116.Name = "GridColumn116";
            GridColumn116.Visible = true;
            GridColumn116.VisibleIndex = 11;
            // 
            // GridColumn117
            // 
            GridColumn117.Caption = "Invoice Item";
            GridColumn117.FieldName = "InvoiceItem";
            GridColumn117.Name = "GridColumn117";
            GridColumn117.OptionsColumn.AllowEdit = false;
            GridColumn117.Visible = true;
            GridColumn117.VisibleIndex = 13;
            // 
            // GridColumn118
            // 
            GridColumn118.Caption = "Item Code";
            GridColumn118.FieldName = "ItemCode";
            GridColumn118.Name = "GridColumn118";
            GridColumn118.OptionsColumn.AllowEdit = false;
            GridColumn118.Visible = true;
            GridColumn118.VisibleIndex = 14;
            // 
            // GridColumn119
            // 
            GridColumn119.Caption = "Claim Amount";
            GridColumn119.DisplayFormat.FormatString = "c2";
            GridColumn119.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn119.FieldName = "ClaimAmount";
            GridColumn119.Name = "GridColumn119";
            GridColumn119.OptionsColumn.AllowEdit = false;
            GridColumn119.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}") });
            GridColumn119.Visible = true;
            GridColumn119.VisibleIndex = 15;
            // 
            // GridColumn120
            // 
            GridColumn120.Caption = "Charge Amount";
            GridColumn120.DisplayFormat.FormatString = "c2";
            GridColumn120.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn120.FieldName = "ChargeAmount";
            GridColumn120.Name = "GridColumn120";
            GridColumn120.OptionsColumn.AllowEdit = false;
            GridColumn120.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}") });
            GridColumn120.Visible = true;
            GridColumn120.VisibleIndex = 16;
            // 
            // GridColumn121
            // 
            GridColumn121.Caption = "Appointment";
            GridColumn121.DisplayFormat.FormatString = "g";
            GridColumn121.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn121.FieldName = "Appointment";
            GridColumn121.Name = "GridColumn121";
            GridColumn121.OptionsColumn.AllowEdit = false;
            GridColumn121.Visible = true;
            GridColumn121.VisibleIndex = 17;
            // 
            // GridColumn122
            // 
            GridColumn122.Caption = "Claim ID";
            GridColumn122.ColumnEdit = lnkClaimIDx;
            GridColumn122.FieldName = "ClaimID";
            GridColumn122.Name = "GridColumn122";
            GridColumn122.Visible = true;
            GridColumn122.VisibleIndex = 12;
            // 
            // GridColumn123
            // 
            GridColumn123.Caption = "Message";
            GridColumn123.FieldName = "ClaimMessage";
            GridColumn123.Name = "GridColumn123";
            GridColumn123.OptionsColumn.AllowEdit = false;
            GridColumn123.Visible = true;
            GridColumn123.VisibleIndex = 18;
            // 
            // GridColumn124
            // 
            GridColumn124.Caption = "Transaction ID";
            GridColumn124.FieldName = "ClaimTransactionID";
            GridColumn124.Name = "GridColumn124";
            GridColumn124.OptionsColumn.AllowEdit = false;
            GridColumn124.Visible = true;
            GridColumn124.VisibleIndex = 28;
            // 
            // GridColumn126
            // 
            GridColumn126.Caption = "Servicing Provider ID";
            GridColumn126.FieldName = "ServicingProviderID";
            GridColumn126.Name = "GridColumn126";
            GridColumn126.OptionsColumn.AllowEdit = false;
            GridColumn126.Visible = true;
            GridColumn126.VisibleIndex = 26;
            // 
            // GridColumn127
            // 
            GridColumn127.Caption = "Referring Provider ID";
            GridColumn127.FieldName = "ReferringProviderID";
            GridColumn127.Name = "GridColumn127";
            GridColumn127.OptionsColumn.AllowEdit = false;
            GridColumn127.Visible = true;
            GridColumn127.VisibleIndex = 27;
            // 
            // GridColumn128
            // 
            GridColumn128.Caption = "Referral";
            GridColumn128.FieldName = "Referral";
            GridColumn128.Name = "GridColumn128";
            GridColumn128.OptionsColumn.AllowEdit = false;
            GridColumn128.Visible = true;
            GridColumn128.VisibleIndex = 22;
            // 
            // GridColumn129
            // 
            GridColumn129.Caption = "Last Status Check";
            GridColumn129.DisplayFormat.FormatString = "g";
            GridColumn129.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn129.FieldName = "LastStatusCheck";
            GridColumn129.Name = "GridColumn129";
            GridColumn129.OptionsColumn.AllowEdit = false;
            GridColumn129.Visible = true;
            GridColumn129.VisibleIndex = 23;
            // 
            // GridColumn130
            // 
            GridColumn130.Caption = "ItemIndex";
            GridColumn130.FieldName = "ItemIndex";
            GridColumn130.Name = "GridColumn130";
            GridColumn130.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn131
            // 
            GridColumn131.Caption = "AuthGroupID";
            GridColumn131.FieldName = "AuthGroupID";
            GridColumn131.Name = "GridColumn131";
            // 
            // GridColumn132
            // 
            GridColumn132.Caption = "Check Status";
            GridColumn132.ColumnEdit = btnCheckStatusx;
            GridColumn132.Name = "GridColumn132";
            GridColumn132.OptionsFilter.AllowAutoFilter = false;
            GridColumn132.OptionsFilter.AllowFilter = false;
            GridColumn132.Visible = true;
            GridColumn132.VisibleIndex = 1;
            // 
            // GridColumn133
            // 
            GridColumn133.Caption = "Assessment Note Assessor";
            GridColumn133.FieldName = "assessmentNoteAssessor";
            GridColumn133.Name = "GridColumn133";
            GridColumn133.Visible = true;
            GridColumn133.VisibleIndex = 3;
            // 
            // GridColumn134
            // 
            GridColumn134.Caption = "Assessment Note Code";
            GridColumn134.FieldName = "assessmentNoteCode";
            GridColumn134.Name = "GridColumn134";
            GridColumn134.Visible = true;
            GridColumn134.VisibleIndex = 2;
            // 
            // GridColumn135
            // 
            GridColumn135.Caption = "Assessment Note";
            GridColumn135.FieldName = "assessmentNoteNote";
            GridColumn135.Name = "GridColumn135";
            GridColumn135.Visible = true;
            GridColumn135.VisibleIndex = 24;
            // 
            // GridColumn136
            // 
            GridColumn136.Caption = "Benefit Assessor";
            GridColumn136.FieldName = "benefitAssessor";
            GridColumn136.Name = "GridColumn136";
            GridColumn136.Visible = true;
            GridColumn136.VisibleIndex = 25;
            // 
            // GridColumn137
            // 
            GridColumn137.Caption = "Benefit Paid";
            GridColumn137.DisplayFormat.FormatString = "c2";
            GridColumn137.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn137.FieldName = "benefitBenefitPaid";
            GridColumn137.Name = "GridColumn137";
            GridColumn137.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}") });
            GridColumn137.Visible = true;
            GridColumn137.VisibleIndex = 29;
            // 
            // GridColumn138
            // 
            GridColumn138.Caption = "Payment Run";
            GridColumn138.FieldName = "paymentRun";
            GridColumn138.Name = "GridColumn138";
            GridColumn138.Visible = true;
            GridColumn138.VisibleIndex = 31;
            // 
            // colProcessClaim_Failed
            // 
            colProcessClaim_Failed.Caption = "Process Claim";
            colProcessClaim_Failed.ColumnEdit = btnProcessClaimx;
            colProcessClaim_Failed.Name = "colProcessClaim_Failed";
            colProcessClaim_Failed.Visible = true;
            colProcessClaim_Failed.VisibleIndex = 19;
            // 
            // colProcessPayment_Failed
            // 
            colProcessPayment_Failed.Caption = "Process Payment";
            colProcessPayment_Failed.ColumnEdit = btnProcessPaymentx;
            colProcessPayment_Failed.Name = "colProcessPayment_Failed";
            colProcessPayment_Failed.Visible = true;
            colProcessPayment_Failed.VisibleIndex = 20;
            colProcessPayment_Failed.Width = 87;
            // 
            // GridColumn141
            // 
            GridColumn141.Caption = "Practitioner";
            GridColumn141.ColumnEdit = ddPractitionerx;
            GridColumn141.FieldName = "Practitioner";
            GridColumn141.Name = "GridColumn141";
            GridColumn141.OptionsColumn.AllowEdit = false;
            GridColumn141.Visible = true;
            GridColumn141.VisibleIndex = 21;
            // 
            // GridColumn142
            // 
            GridColumn142.Caption = "Resubmit";
            GridColumn142.ColumnEdit = btnResubmitx;
            GridColumn142.Name = "GridColumn142";
            GridColumn142.OptionsFilter.AllowAutoFilter = false;
            GridColumn142.OptionsFilter.AllowFilter = false;
            GridColumn142.Visible = true;
            GridColumn142.VisibleIndex = 4;
            // 
            // GridColumn143
            // 
            GridColumn143.Caption = "ClientObject";
            GridColumn143.FieldName = "ClientObject";
            GridColumn143.Name = "GridColumn143";
            // 
            // GridColumn144
            // 
            GridColumn144.Caption = "InvoiceObject";
            GridColumn144.FieldName = "InvoiceObject";
            GridColumn144.Name = "GridColumn144";
            // 
            // GridColumn145
            // 
            GridColumn145.Caption = "Notes";
            GridColumn145.ColumnEdit = ddNotesx;
            GridColumn145.FieldName = "ClaimNotes";
            GridColumn145.Name = "GridColumn145";
            GridColumn145.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
            GridColumn145.Visible = true;
            GridColumn145.VisibleIndex = 7;
            // 
            // GridColumn146
            // 
            GridColumn146.Caption = "Resubmitted";
            GridColumn146.ColumnEdit = chkResubmittedx;
            GridColumn146.FieldName = "Resubmitted";
            GridColumn146.Name = "GridColumn146";
            GridColumn146.OptionsColumn.AllowEdit = false;
            GridColumn146.Visible = true;
            GridColumn146.VisibleIndex = 5;
            // 
            // GridColumn147
            // 
            GridColumn147.Caption = "Resubmitted Date";
            GridColumn147.ColumnEdit = ddResubmittedDatex;
            GridColumn147.FieldName = "ResubmittedDate";
            GridColumn147.Name = "GridColumn147";
            GridColumn147.OptionsColumn.AllowEdit = false;
            GridColumn147.Visible = true;
            GridColumn147.VisibleIndex = 6;
            GridColumn147.Width = 101;
            // 
            // GridColumn148
            // 
            GridColumn148.Caption = "Payment No.";
            GridColumn148.ColumnEdit = lnkPaymentIDx;
            GridColumn148.FieldName = "Payment";
            GridColumn148.Name = "GridColumn148";
            GridColumn148.Visible = true;
            GridColumn148.VisibleIndex = 30;
            // 
            // GridColumn75
            // 
            GridColumn75.Caption = "Linked To Record";
            GridColumn75.ColumnEdit = btnGoToLinkedRecordx;
            GridColumn75.FieldName = "LinkedToMedicareHistoryGuid";
            GridColumn75.Name = "GridColumn75";
            GridColumn75.Visible = true;
            GridColumn75.VisibleIndex = 32;
            // 
            // grdPending
            // 
            grdPending.DataMember = "Client";
            grdPending.ExternalRepository = ClaimReportRepository;
            grdPending.Location = new global::System.Drawing.Point(30, 165);
            grdPending.MainView = gvPending;
            grdPending.Name = "grdPending";
            grdPending.Size = new global::System.Drawing.Size(1183, 197);
            grdPending.TabIndex = 15;
            grdPending.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { gvPending });
            // 
            // gvPending
            // 
            gvPending.ActiveFilterString = "[ClaimStatus] = 'NEW' Or [ClaimStatus] = 'WITH MEDICARE' Or [ClaimStatus] = '' Or [ClaimStatus] Is Null";
            gvPending.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { GridColumn38, GridColumn39, GridColumn40, GridColumn41, GridColumn42, GridColumn43, GridColumn44, GridColumn45, GridColumn46, GridColumn47, GridColumn48, GridColumn49, GridColumn50, GridColumn51, GridColumn52, GridColumn53, GridColumn54, GridColumn55, GridColumn56, GridColumn57, GridColumn58, GridColumn59, GridColumn60, GridColumn61, GridColumn62, GridColumn63, GridColumn64, colProcessClaim_Pending, colProcessPayment_Pending, GridColumn67, GridColumn68, GridColumn69, GridColumn70, GridColumn71, GridColumn72, GridColumn73, GridColumn74, GridColumn76 });
            gvPending.CustomizationFormBounds = new global::System.Drawing.Rectangle(586, 489, 216, 178);
            GridFormatRule4.Column = GridColumn51;
            GridFormatRule4.Name = "Format0";
            FormatConditionRuleValue4.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            FormatConditionRuleValue4.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue4.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue4.Value1 = "NEW";
            GridFormatRule4.Rule = FormatConditionRuleValue4;
            GridFormatRule5.Column = GridColumn51;
            GridFormatRule5.Name = "Format1";
            FormatConditionRuleValue5.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue5.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue5.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue5.Value1 = "INVALID";
            GridFormatRule5.Rule = FormatConditionRuleValue5;
            GridFormatRule6.Column = GridColumn51;
            GridFormatRule6.Name = "Format2";
            FormatConditionRuleValue6.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue6.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue6.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue6.Value1 = "COMPLETE";
            GridFormatRule6.Rule = FormatConditionRuleValue6;
            gvPending.FormatRules.Add(GridFormatRule4);
            gvPending.FormatRules.Add(GridFormatRule5);
            gvPending.FormatRules.Add(GridFormatRule6);
            gvPending.GridControl = grdPending;
            gvPending.Name = "gvPending";
            gvPending.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
            gvPending.OptionsFilter.AllowFilterEditor = false;
            gvPending.OptionsFind.AlwaysVisible = true;
            gvPending.OptionsLayout.Columns.StoreAllOptions = true;
            gvPending.OptionsLayout.Columns.StoreAppearance = true;
            gvPending.OptionsLayout.LayoutVersion = "5.10";
            gvPending.OptionsLayout.StoreAllOptions = true;
            gvPending.OptionsView.BestFitMaxRowCount = 100;
            gvPending.OptionsView.ColumnAutoWidth = false;
            gvPending.OptionsView.EnableAppearanceEvenRow = true;
            gvPending.OptionsView.EnableAppearanceOddRow = true;
            gvPending.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded;
            gvPending.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
            gvPending.OptionsView.ShowAutoFilterRow = true;
            gvPending.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            gvPending.OptionsView.ShowFooter = true;
            gvPending.OptionsView.ShowGroupPanelColumnsAsSingleRow = true;
            // 
            // GridColumn38
            // 
            GridColumn38.Caption = "MedicareClaimHistoryGUID";
            GridColumn38.FieldName = "MedicareClaimHistoryGUID";
            GridColumn38.Name = "GridColumn38";
            GridColumn38.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn39
            // 
            GridColumn39.Caption = "Claim Type";
            GridColumn39.FieldName = "ClaimType";
            GridColumn39.Name = "GridColumn39";
            GridColumn39.OptionsColumn.AllowEdit = false;
            GridColumn39.Visible = true;
            GridColumn39.VisibleIndex = 5;
            // 
            // GridColumn40
            // 
            GridColumn40.Caption = "Timestamp";
            GridColumn40.DisplayFormat.FormatString = "g";
            GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn40.FieldName = "RecordDateTime";
            GridColumn40.Name = "GridColumn40";
            GridColumn40.OptionsColumn.AllowEdit = false;
            GridColumn40.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count) });
            GridColumn40.Visible = true;
            GridColumn40.VisibleIndex = 4;
            // 
            // GridColumn41
            // 
            GridColumn41.Caption = "Client";
            GridColumn41.FieldName = "Client";
            GridColumn41.Name = "GridColumn41";
            GridColumn41.OptionsColumn.AllowEdit = false;
            GridColumn41.Visible = true;
            GridColumn41.VisibleIndex = 6;
            // 
            // GridColumn42
            // 
            GridColumn42.Caption = "Invoice No.";
            GridColumn42.ColumnEdit = lnkInvoiceIDx;
            GridColumn42.FieldName = "Invoice";
            GridColumn42.Name = "GridColumn42";
            GridColumn42.Visible = true;
            GridColumn42.VisibleIndex = 7;
            // 
            // GridColumn43
            // 
            GridColumn43.Caption = "Invoice Item";
            GridColumn43.FieldName = "InvoiceItem";
            GridColumn43.Name = "GridColumn43";
            GridColumn43.OptionsColumn.AllowEdit = false;
            GridColumn43.Visible = true;
            GridColumn43.VisibleIndex = 9;
            // 
            // GridColumn44
            // 
            GridColumn44.Caption = "Item Code";
            GridColumn44.FieldName = "ItemCode";
            GridColumn44.Name = "GridColumn44";
            GridColumn44.OptionsColumn.AllowEdit = false;
            GridColumn44.Visible = true;
            GridColumn44.VisibleIndex = 10;
            // 
            // GridColumn45
            // 
            GridColumn45.Caption = "Claim Amount";
            GridColumn45.DisplayFormat.FormatString = "c2";
            GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn45.FieldName = "ClaimAmount";
            GridColumn45.Name = "GridColumn45";
            GridColumn45.OptionsColumn.AllowEdit = false;
            GridColumn45.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}") });
            GridColumn45.Visible = true;
            GridColumn45.VisibleIndex = 11;
            // 
            // GridColumn46
            // 
            GridColumn46.Caption = "Charge Amount";
            GridColumn46.DisplayFormat.FormatString = "c2";
            GridColumn46.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn46.FieldName = "ChargeAmount";
            GridColumn46.Name = "GridColumn46";
            GridColumn46.OptionsColumn.AllowEdit = false;
            GridColumn46.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}") });
            GridColumn46.Visible = true;
            GridColumn46.VisibleIndex = 12;
            // 
            // GridColumn47
            // 
            GridColumn47.Caption = "Appointment";
            GridColumn47.DisplayFormat.FormatString = "g";
            GridColumn47.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn47.FieldName = "Appointment";
            GridColumn47.Name = "GridColumn47";
            GridColumn47.OptionsColumn.AllowEdit = false;
            GridColumn47.Visible = true;
            GridColumn47.VisibleIndex = 13;
            // 
            // GridColumn48
            // 
            GridColumn48.Caption = "Claim ID";
            GridColumn48.ColumnEdit = lnkClaimIDx;
            GridColumn48.FieldName = "ClaimID";
            GridColumn48.Name = "GridColumn48";
            GridColumn48.Visible = true;
            GridColumn48.VisibleIndex = 8;
            // 
            // GridColumn49
            // 
            GridColumn49.Caption = "Message";
            GridColumn49.FieldName = "ClaimMessage";
            GridColumn49.Name = "GridColumn49";
            GridColumn49.OptionsColumn.AllowEdit = false;
            GridColumn49.Visible = true;
            GridColumn49.VisibleIndex = 14;
            GridColumn49.Width = 138;
            // 
            // GridColumn50
            // 
            GridColumn50.Caption = "Transaction ID";
            GridColumn50.FieldName = "ClaimTransactionID";
            GridColumn50.Name = "GridColumn50";
            GridColumn50.OptionsColumn.AllowEdit = false;
            GridColumn50.Visible = true;
            GridColumn50.VisibleIndex = 16;
            // 
            // GridColumn52
            // 
            GridColumn52.Caption = "Servicing Provider ID";
            GridColumn52.FieldName = "ServicingProviderID";
            GridColumn52.Name = "GridColumn52";
            GridColumn52.OptionsColumn.AllowEdit = false;
            GridColumn52.Visible = true;
            GridColumn52.VisibleIndex = 17;
            // 
            // GridColumn53
            // 
            GridColumn53.Caption = "Referring Provider ID";
            GridColumn53.FieldName = "ReferringProviderID";
            GridColumn53.Name = "GridColumn53";
            GridColumn53.OptionsColumn.AllowEdit = false;
            GridColumn53.Visible = true;
            GridColumn53.VisibleIndex = 18;
            // 
            // GridColumn54
            // 
            GridColumn54.Caption = "Referral";
            GridColumn54.FieldName = "Referral";
            GridColumn54.Name = "GridColumn54";
            GridColumn54.OptionsColumn.AllowEdit = false;
            GridColumn54.Visible = true;
            GridColumn54.VisibleIndex = 19;
            // 
            // GridColumn55
            // 
            GridColumn55.Caption = "Last Status Check";
            GridColumn55.DisplayFormat.FormatString = "g";
            GridColumn55.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn55.FieldName = "LastStatusCheck";
            GridColumn55.Name = "GridColumn55";
            GridColumn55.OptionsColumn.AllowEdit = false;
            GridColumn55.Visible = true;
            GridColumn55.VisibleIndex = 20;
            // 
            // GridColumn56
            // 
            GridColumn56.Caption = "ItemIndex";
            GridColumn56.FieldName = "ItemIndex";
            GridColumn56.Name = "GridColumn56";
            GridColumn56.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn57
            // 
            GridColumn57.Caption = "AuthGroupID";
            GridColumn57.FieldName = "AuthGroupID";
            GridColumn57.Name = "GridColumn57";
            // 
            // GridColumn58
            // 
            GridColumn58.Caption = "Check Status";
            GridColumn58.ColumnEdit = btnCheckStatusx;
            GridColumn58.Name = "GridColumn58";
            GridColumn58.OptionsFilter.AllowAutoFilter = false;
            GridColumn58.OptionsFilter.AllowFilter = false;
            GridColumn58.Visible = true;
            GridColumn58.VisibleIndex = 1;
            // 
            // GridColumn59
            // 
            GridColumn59.Caption = "Assessment Note Assessor";
            GridColumn59.FieldName = "assessmentNoteAssessor";
            GridColumn59.Name = "GridColumn59";
            GridColumn59.Visible = true;
            GridColumn59.VisibleIndex = 25;
            // 
            // GridColumn60
            // 
            GridColumn60.Caption = "Assessment Note Code";
            GridColumn60.FieldName = "assessmentNoteCode";
            GridColumn60.Name = "GridColumn60";
            GridColumn60.Visible = true;
            GridColumn60.VisibleIndex = 24;
            // 
            // GridColumn61
            // 
            GridColumn61.Caption = "Assessment Note";
            GridColumn61.FieldName = "assessmentNoteNote";
            GridColumn61.Name = "GridColumn61";
            GridColumn61.Visible = true;
            GridColumn61.VisibleIndex = 21;
            // 
            // GridColumn62
            // 
            GridColumn62.Caption = "Benefit Assessor";
            GridColumn62.FieldName = "benefitAssessor";
            GridColumn62.Name = "GridColumn62";
            GridColumn62.Visible = true;
            GridColumn62.VisibleIndex = 22;
            // 
            // GridColumn63
            // 
            GridColumn63.Caption = "Benefit Paid";
            GridColumn63.DisplayFormat.FormatString = "c2";
            GridColumn63.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn63.FieldName = "benefitBenefitPaid";
            GridColumn63.Name = "GridColumn63";
            GridColumn63.OptionsColumn.AllowEdit = false;
            GridColumn63.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}") });
            GridColumn63.Visible = true;
            GridColumn63.VisibleIndex = 23;
            // 
            // GridColumn64
            // 
            GridColumn64.Caption = "Payment Run";
            GridColumn64.FieldName = "paymentRun";
            GridColumn64.Name = "GridColumn64";
            GridColumn64.Visible = true;
            GridColumn64.VisibleIndex = 26;
            // 
            // colProcessClaim_Pending
            // 
            colProcessClaim_Pending.Caption = "Process Claim";
            colProcessClaim_Pending.ColumnEdit = btnProcessClaimx;
            colProcessClaim_Pending.Name = "colProcessClaim_Pending";
            colProcessClaim_Pending.Visible = true;
            colProcessClaim_Pending.VisibleIndex = 2;
            // 
            // colProcessPayment_Pending
            // 
            colProcessPayment_Pending.Caption = "Process Payment";
            colProcessPayment_Pending.ColumnEdit = btnProcessPaymentx;
            colProcessPayment_Pending.Name = "colProcessPayment_Pending";
            colProcessPayment_Pending.Visible = true;
            colProcessPayment_Pending.VisibleIndex = 3;
            colProcessPayment_Pending.Width = 93;
            // 
            // GridColumn67
            // 
            GridColumn67.Caption = "Practitioner";
            GridColumn67.ColumnEdit = ddPractitionerx;
            GridColumn67.FieldName = "Practitioner";
            GridColumn67.Name = "GridColumn67";
            GridColumn67.OptionsColumn.AllowEdit = false;
            GridColumn67.Visible = true;
            GridColumn67.VisibleIndex = 15;
            GridColumn67.Width = 97;
            // 
            // GridColumn68
            // 
            GridColumn68.Caption = "Resubmit";
            GridColumn68.ColumnEdit = btnResubmitx;
            GridColumn68.Name = "GridColumn68";
            GridColumn68.OptionsColumn.ShowInCustomizationForm = false;
            GridColumn68.OptionsFilter.AllowAutoFilter = false;
            GridColumn68.OptionsFilter.AllowFilter = false;
            // 
            // GridColumn69
            // 
            GridColumn69.Caption = "ClientObject";
            GridColumn69.FieldName = "ClientObject";
            GridColumn69.Name = "GridColumn69";
            // 
            // GridColumn70
            // 
            GridColumn70.Caption = "InvoiceObject";
            GridColumn70.FieldName = "InvoiceObject";
            GridColumn70.Name = "GridColumn70";
            // 
            // GridColumn71
            // 
            GridColumn71.Caption = "Notes";
            GridColumn71.ColumnEdit = ddNotesx;
            GridColumn71.FieldName = "ClaimNotes";
            GridColumn71.Name = "GridColumn71";
            GridColumn71.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
            GridColumn71.Visible = true;
            GridColumn71.VisibleIndex = 27;
            // 
            // GridColumn72
            // 
            GridColumn72.Caption = "Resubmitted";
            GridColumn72.ColumnEdit = chkResubmittedx;
            GridColumn72.FieldName = "Resubmitted";
            GridColumn72.Name = "GridColumn72";
            GridColumn72.OptionsColumn.AllowEdit = false;
            GridColumn72.Visible = true;
            GridColumn72.VisibleIndex = 28;
            // 
            // GridColumn73
            // 
            GridColumn73.Caption = "Resubmitted Date";
            GridColumn73.ColumnEdit = ddResubmittedDatex;
            GridColumn73.FieldName = "ResubmittedDate";
            GridColumn73.Name = "GridColumn73";
            GridColumn73.OptionsColumn.AllowEdit = false;
            GridColumn73.Visible = true;
            GridColumn73.VisibleIndex = 29;
            // 
            // GridColumn74
            // 
            GridColumn74.Caption = "Payment No.";
            GridColumn74.ColumnEdit = lnkPaymentIDx;
            GridColumn74.FieldName = "Payment";
            GridColumn74.Name = "GridColumn74";
            GridColumn74.Visible = true;
            GridColumn74.VisibleIndex = 30;
            // 
            // GridColumn76
            // 
            GridColumn76.Caption = "Linked To Record";
            GridColumn76.ColumnEdit = btnGoToLinkedRecordx;
            GridColumn76.FieldName = "LinkedToMedicareHistoryGuid";
            GridColumn76.Name = "GridColumn76";
            GridColumn76.Visible = true;
            GridColumn76.VisibleIndex = 31;
            // 
            // grdComplete
            // 
            grdComplete.DataMember = "Client";
            grdComplete.ExternalRepository = ClaimReportRepository;
            grdComplete.Location = new global::System.Drawing.Point(30, 165);
            grdComplete.MainView = gvComplete;
            grdComplete.Name = "grdComplete";
            grdComplete.Size = new global::System.Drawing.Size(1183, 197);
            grdComplete.TabIndex = 14;
            grdComplete.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { gvComplete });
            // 
            // gvComplete
            // 
            gvComplete.ActiveFilterString = "[ClaimStatus] = 'COMPLETE' Or [ClaimStatus] = 'PROCESSED'";
            gvComplete.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { GridColumn1, GridColumn2, GridColumn3, GridColumn4, GridColumn5, GridColumn6, GridColumn7, GridColumn8, GridColumn9, GridColumn10, GridColumn11, GridColumn12, GridColumn13, GridColumn14, GridColumn15, GridColumn16, GridColumn17, GridColumn18, GridColumn19, GridColumn20, GridColumn21, GridColumn22, GridColumn23, GridColumn24, GridColumn25, GridColumn26, GridColumn27, colProcessClaim_Complete, colProcessPayment_Complete, GridColumn30, GridColumn31, GridColumn32, GridColumn33, GridColumn34, GridColumn35, GridColumn36, GridColumn37, GridColumn77 });
            gvComplete.CustomizationFormBounds = new global::System.Drawing.Rectangle(586, 489, 216, 178);
            GridFormatRule7.Column = GridColumn14;
            GridFormatRule7.Name = "Format0";
            FormatConditionRuleValue7.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            FormatConditionRuleValue7.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue7.Value1 = "NEW";
            GridFormatRule7.Rule = FormatConditionRuleValue7;
            GridFormatRule8.Column = GridColumn14;
            GridFormatRule8.Name = "Format1";
            FormatConditionRuleValue8.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue8.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue8.Value1 = "INVALID";
            GridFormatRule8.Rule = FormatConditionRuleValue8;
            GridFormatRule9.Column = GridColumn14;
            GridFormatRule9.Name = "Format2";
            FormatConditionRuleValue9.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue9.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue9.Value1 = "COMPLETE";
            GridFormatRule9.Rule = FormatConditionRuleValue9;
            gvComplete.FormatRules.Add(GridFormatRule7);
            gvComplete.FormatRules.Add(GridFormatRule8);
            gvComplete.FormatRules.Add(GridFormatRule9);
            gvComplete.GridControl = grdComplete;
            gvComplete.Name = "gvComplete";
            gvComplete.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
            gvComplete.OptionsFilter.AllowFilterEditor = false;
            gvComplete.OptionsFind.AlwaysVisible = true;
            gvComplete.OptionsLayout.Columns.StoreAllOptions = true;
            gvComplete.OptionsLayout.Columns.StoreAppearance = true;
            gvComplete.OptionsLayout.LayoutVersion = "5.10";
            gvComplete.OptionsLayout.StoreAllOptions = true;
            gvComplete.OptionsView.BestFitMaxRowCount = 100;
            gvComplete.OptionsView.ColumnAutoWidth = false;
            gvComplete.OptionsView.EnableAppearanceEvenRow = true;
            gvComplete.OptionsView.EnableAppearanceOddRow = true;
            gvComplete.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded;
            gvComplete.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
            gvComplete.OptionsView.ShowAutoFilterRow = true;
            gvComplete.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            gvComplete.OptionsView.ShowFooter = true;
            gvComplete.OptionsView.ShowGroupPanelColumnsAsSingleRow = true;
            gvComplete.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending) });
            // 
            // GridColumn1
            // 
            GridColumn1.Caption = "MedicareClaimHistoryGUID";
            GridColumn1.FieldName = "MedicareClaimHistoryGUID";
            GridColumn1.Name = "GridColumn1";
            GridColumn1.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn2
            // 
            GridColumn2.Caption = "Claim Type";
            GridColumn2.FieldName = "ClaimType";
            GridColumn2.Name = "GridColumn2";
            GridColumn2.OptionsColumn.AllowEdit = false;
            GridColumn2.Visible = true;
            GridColumn2.VisibleIndex = 5;
            // 
            // GridColumn3
            // 
            GridColumn3.Caption = "Timestamp";
            GridColumn3.DisplayFormat.FormatString = "g";
            GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn3.FieldName = "RecordDateTime";
            GridColumn3.Name = "GridColumn3";
            GridColumn3.OptionsColumn.AllowEdit = false;
            GridColumn3.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count) });
            GridColumn3.Visible = true;
            GridColumn3.VisibleIndex = 4;
            GridColumn3.Width = 128;
            // 
            // GridColumn4
            // 
            GridColumn4.Caption = "Client";
            GridColumn4.FieldName = "Client";
            GridColumn4.Name = "GridColumn4";
            GridColumn4.OptionsColumn.AllowEdit = false;
            GridColumn4.Visible = true;
            GridColumn4.VisibleIndex = 6;
            GridColumn4.Width = 107;
            // 
            // GridColumn5
            // 
            GridColumn5.Caption = "Invoice No.";
            GridColumn5.ColumnEdit = lnkInvoiceIDx;
            GridColumn5.FieldName = "Invoice";
            GridColumn5.Name = "GridColumn5";
            GridColumn5.Visible = true;
            GridColumn5.VisibleIndex = 7;
            // 
            // GridColumn6
            // 
            GridColumn6.Caption = "Invoice Item";
            GridColumn6.FieldName = "InvoiceItem";
            GridColumn6.Name = "GridColumn6";
            GridColumn6.OptionsColumn.AllowEdit = false;
            GridColumn6.Visible = true;
            GridColumn6.VisibleIndex = 9;
            GridColumn6.Width = 218;
            // 
            // GridColumn7
            // 
            GridColumn7.Caption = "Item Code";
            GridColumn7.FieldName = "ItemCode";
            GridColumn7.Name = "GridColumn7";
            GridColumn7.OptionsColumn.AllowEdit = false;
            GridColumn7.Visible = true;
            GridColumn7.VisibleIndex = 10;
            // 
            // GridColumn8
            // 
            GridColumn8.Caption = "Claim Amount";
            GridColumn8.DisplayFormat.FormatString = "c2";
            GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn8.FieldName = "ClaimAmount";
            GridColumn8.Name = "GridColumn8";
            GridColumn8.OptionsColumn.AllowEdit = false;
            GridColumn8.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}") });
            GridColumn8.Visible = true;
            GridColumn8.VisibleIndex = 3;
            // 
            // GridColumn9
            // 
            GridColumn9.Caption = "Charge Amount";
            GridColumn9.DisplayFormat.FormatString = "c2";
            GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn9.FieldName = "ChargeAmount";
            GridColumn9.Name = "GridColumn9";
            GridColumn9.OptionsColumn.AllowEdit = false;
            GridColumn9.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}") });
            GridColumn9.Visible = true;
            GridColumn9.VisibleIndex = 11;
            GridColumn9.Width = 91;
            // 
            // GridColumn10
            // 
            GridColumn10.Caption = "Appointment";
            GridColumn10.DisplayFormat.FormatString = "g";
            GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn10.FieldName = "Appointment";
            GridColumn10.Name = "GridColumn10";
            GridColumn10.OptionsColumn.AllowEdit = false;
            GridColumn10.Visible = true;
            GridColumn10.VisibleIndex = 12;
            // 
            // GridColumn11
            // 
            GridColumn11.Caption = "Claim ID";
            GridColumn11.ColumnEdit = lnkClaimIDx;
            GridColumn11.FieldName = "ClaimID";
            GridColumn11.Name = "GridColumn11";
            GridColumn11.Visible = true;
            GridColumn11.VisibleIndex = 8;
            // 
            // GridColumn12
            // 
            GridColumn12.Caption = "Message";
            GridColumn12.FieldName = "ClaimMessage";
            GridColumn12.Name = "GridColumn12";
            GridColumn12.OptionsColumn.AllowEdit = false;
            GridColumn12.Visible = true;
            GridColumn12.VisibleIndex = 14;
            // 
            // GridColumn13
            // 
            GridColumn13.Caption = "Transaction ID";
            GridColumn13.FieldName = "ClaimTransactionID";
            GridColumn13.Name = "GridColumn13";
            GridColumn13.OptionsColumn.AllowEdit = false;
            GridColumn13.Visible = true;
            GridColumn13.VisibleIndex = 15;
            // 
            // GridColumn15
            // 
            GridColumn15.Caption = "Servicing Provider ID";
            GridColumn15.FieldName = "ServicingProviderID";
            GridColumn15.Name = "GridColumn15";
            GridColumn15.OptionsColumn.AllowEdit = false;
            GridColumn15.Visible = true;
            GridColumn15.VisibleIndex = 16;
            GridColumn15.Width = 123;
            // 
            // GridColumn16
            // 
            GridColumn16.Caption = "Referring Provider ID";
            GridColumn16.FieldName = "ReferringProviderID";
            GridColumn16.Name = "GridColumn16";
            GridColumn16.OptionsColumn.AllowEdit = false;
            GridColumn16.Visible = true;
            GridColumn16.VisibleIndex = 17;
            GridColumn16.Width = 120;
            // 
            // GridColumn17
            // 
            GridColumn17.Caption = "Referral";
            GridColumn17.FieldName = "Referral";
            GridColumn17.Name = "GridColumn17";
            GridColumn17.OptionsColumn.AllowEdit = false;
            GridColumn17.Visible = true;
            GridColumn17.VisibleIndex = 18;
            // 
            // GridColumn18
            // 
            GridColumn18.Caption = "Last Status Check";
            GridColumn18.DisplayFormat.FormatString = "g";
            GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            GridColumn18.FieldName = "LastStatusCheck";
            GridColumn18.Name = "GridColumn18";
            GridColumn18.OptionsColumn.AllowEdit = false;
            GridColumn18.Visible = true;
            GridColumn18.VisibleIndex = 19;
            GridColumn18.Width = 136;
            // 
            // GridColumn19
            // 
            GridColumn19.Caption = "ItemIndex";
            GridColumn19.FieldName = "ItemIndex";
            GridColumn19.Name = "GridColumn19";
            GridColumn19.OptionsColumn.AllowEdit = false;
            // 
            // GridColumn20
            // 
            GridColumn20.Caption = "AuthGroupID";
            GridColumn20.FieldName = "AuthGroupID";
            GridColumn20.Name = "GridColumn20";
            // 
            // GridColumn21
            // 
            GridColumn21.Caption = "Check Status";
            GridColumn21.ColumnEdit = btnCheckStatusx;
            GridColumn21.Name = "GridColumn21";
            GridColumn21.OptionsFilter.AllowAutoFilter = false;
            GridColumn21.OptionsFilter.AllowFilter = false;
            GridColumn21.Visible = true;
            GridColumn21.VisibleIndex = 20;
            // 
            // GridColumn22
            // 
            GridColumn22.Caption = "Assessment Note Assessor";
            GridColumn22.FieldName = "assessmentNoteAssessor";
            GridColumn22.Name = "GridColumn22";
            GridColumn22.Visible = true;
            GridColumn22.VisibleIndex = 25;
            // 
            // GridColumn23
            // 
            GridColumn23.Caption = "Assessment Note Code";
            GridColumn23.FieldName = "assessmentNoteCode";
            GridColumn23.Name = "GridColumn23";
            GridColumn23.Visible = true;
            GridColumn23.VisibleIndex = 24;
            // 
            // GridColumn24
            // 
            GridColumn24.Caption = "Assessment Note";
            GridColumn24.FieldName = "assessmentNoteNote";
            GridColumn24.Name = "GridColumn24";
            GridColumn24.Visible = true;
            GridColumn24.VisibleIndex = 21;
            // 
            // GridColumn25
            // 
            GridColumn25.Caption = "Benefit Assessor";
            GridColumn25.FieldName = "benefitAssessor";
            GridColumn25.Name = "GridColumn25";
            GridColumn25.Visible = true;
            GridColumn25.VisibleIndex = 13;
            // 
            // GridColumn26
            // 
            GridColumn26.Caption = "Benefit Paid";
            GridColumn26.DisplayFormat.FormatString = "c2";
            GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            GridColumn26.FieldName = "benefitBenefitPaid";
            GridColumn26.Name = "GridColumn26";
            GridColumn26.OptionsColumn.AllowEdit = false;
            GridColumn26.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}") });
            GridColumn26.Visible = true;
            GridColumn26.VisibleIndex = 2;
            // 
            // GridColumn27
            // 
            GridColumn27.Caption = "Payment Run";
            GridColumn27.FieldName = "paymentRun";
            GridColumn27.Name = "GridColumn27";
            GridColumn27.Visible = true;
            GridColumn27.VisibleIndex = 1;
            // 
            // colProcessClaim_Complete
            // 
            colProcessClaim_Complete.Caption = "Process Claim";
            colProcessClaim_Complete.ColumnEdit = btnProcessClaimx;
            colProcessClaim_Complete.Name = "colProcessClaim_Complete";
            colProcessClaim_Complete.Visible = true;
            colProcessClaim_Complete.VisibleIndex = 22;
            // 
            // colProcessPayment_Complete
            // 
            colProcessPayment_Complete.Caption = "Process Payment";
            colProcessPayment_Complete.ColumnEdit = btnProcessPaymentx;
            colProcessPayment_Complete.Name = "colProcessPayment_Complete";
            colProcessPayment_Complete.Visible = true;
            colProcessPayment_Complete.VisibleIndex = 23;
            // 
            // GridColumn30
            // 
            GridColumn30.Caption = "Practitioner";
            GridColumn30.ColumnEdit = ddPractitionerx;
            GridColumn30.FieldName = "Practitioner";
            GridColumn30.Name = "GridColumn30";
            GridColumn30.OptionsColumn.AllowEdit = false;
            GridColumn30.Visible = true;
            GridColumn30.VisibleIndex = 26;
            // 
            // GridColumn31
            // 
            GridColumn31.Caption = "Resubmit";
            GridColumn31.ColumnEdit = btnResubmitx;
            GridColumn31.Name = "GridColumn31";
            GridColumn31.OptionsColumn.ShowInCustomizationForm = false;
            GridColumn31.OptionsFilter.AllowAutoFilter = false;
            GridColumn31.OptionsFilter.AllowFilter = false;
            // 
            // GridColumn32
            // 
            GridColumn32.Caption = "ClientObject";
            GridColumn32.FieldName = "ClientObject";
            GridColumn32.Name = "GridColumn32";
            // 
            // GridColumn33
            // 
            GridColumn33.Caption = "InvoiceObject";
            GridColumn33.FieldName = "InvoiceObject";
            GridColumn33.Name = "GridColumn33";
            // 
            // GridColumn34
            // 
            GridColumn34.Caption = "Notes";
            GridColumn34.ColumnEdit = ddNotesx;
            GridColumn34.FieldName = "ClaimNotes";
            GridColumn34.Name = "GridColumn34";
            GridColumn34.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
            GridColumn34.Visible = true;
            GridColumn34.VisibleIndex = 27;
            // 
            // GridColumn35
            // 
            GridColumn35.Caption = "Resubmitted";
            GridColumn35.ColumnEdit = chkResubmittedx;
            GridColumn35.FieldName = "Resubmitted";
            GridColumn35.Name = "GridColumn35";
            GridColumn35.OptionsColumn.AllowEdit = false;
            GridColumn35.Visible = true;
            GridColumn35.VisibleIndex = 28;
            // 
            // GridColumn36
            // 
            GridColumn36.Caption = "Resubmitted Date";
            GridColumn36.ColumnEdit = ddResubmittedDatex;
            GridColumn36.FieldName = "ResubmittedDate";
            GridColumn36.Name = "GridColumn36";
            GridColumn36.OptionsColumn.AllowEdit = false;
            GridColumn36.Visible = true;
            GridColumn36.VisibleIndex = 29;
            // 
            // GridColumn37
            // 
            GridColumn37.Caption = "Payment No.";
            GridColumn37.ColumnEdit = lnkPaymentIDx;
            GridColumn37.FieldName = "Payment";
            GridColumn37.Name = "GridColumn37";
            GridColumn37.Visible = true;
            GridColumn37.VisibleIndex = 30;
            // 
            // GridColumn77
            // 
            GridColumn77.Caption = "Link to Record";
            GridColumn77.ColumnEdit = btnGoToLinkedRecordx;
            GridColumn77.FieldName = "LinkedToMedicareHistoryGuid";
            GridColumn77.Name = "GridColumn77";
            GridColumn77.Visible = true;
            GridColumn77.VisibleIndex = 31;
            // 
            // btnCheckStatusAll
            // 
            btnCheckStatusAll.Location = new global::System.Drawing.Point(1049, 84);
            btnCheckStatusAll.Name = "btnCheckStatusAll";
            btnCheckStatusAll.Size = new global::System.Drawing.Size(170, 22);
            btnCheckStatusAll.StyleController = LayoutControl1;
            btnCheckStatusAll.TabIndex = 13;
            btnCheckStatusAll.Text = "Check Status (All)";
            // 
            // chkFilter
            // 
            chkFilter.Location = new global::System.Drawing.Point(1049, 110);
            chkFilter.Name = "chkFilter";
            chkFilter.Properties.Caption = "Show/Hide Autofilter Row";
            chkFilter.Size = new global::System.Drawing.Size(170, 19);
            chkFilter.StyleController = LayoutControl1;
            chkFilter.TabIndex = 12;
            // 
            // btnGetData
            // 
            btnGetData.Location = new global::System.Drawing.Point(1049, 58);
            btnGetData.Name = "btnGetData";
            btnGetData.Size = new global::System.Drawing.Size(170, 22);
            btnGetData.StyleController = LayoutControl1;
            btnGetData.TabIndex = 9;
            btnGetData.Text = "Get data...";
            // 
            // rgrpDate
            // 
            rgrpDate.EditValue = 100;
            rgrpDate.Location = new global::System.Drawing.Point(57, 58);
            rgrpDate.Name = "rgrpDate";
            rgrpDate.Properties.Columns = 4;
            rgrpDate.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] { new DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Today"), new DevExpress.XtraEditors.Controls.RadioGroupItem(101, "Yesterday"), new DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Last Month"), new DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Last 3 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Last 6 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(12, "Last 12 mths"), new DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All"), new DevExpress.XtraEditors.Controls.RadioGroupItem(102, "Selected Range") });
            rgrpDate.Size = new global::System.Drawing.Size(988, 48);
            rgrpDate.StyleController = LayoutControl1;
            rgrpDate.TabIndex = 8;
            // 
            // btnExcel
            // 
            btnExcel.Image = global::vellaLix.UI.My.Resources.Resources.excel16;
            btnExcel.Location = new global::System.Drawing.Point(836, 384);
            btnExcel.Name = "btnExcel";
            btnExcel.Size = new global::System.Drawing.Size(238, 22);
            btnExcel.StyleController = LayoutControl1;
            ToolTipTitleItem7.Appearance.Image = global::vellaLix.UI.My.Resources.Resources.excel16;
            ToolTipTitleItem7.Appearance.Options.UseImage = true;
            ToolTipTitleItem7.Image = global::vellaLix.UI.My.Resources.Resources.excel16;
            ToolTipTitleItem7.Text = "Export to Excel";
            ToolTipItem8.LeftIndent = 6;
            ToolTipItem8.Text = "Exports the list as shown above.";
            SuperToolTip3.Items.Add(ToolTipTitleItem7);
            SuperToolTip3.Items.Add(ToolTipItem8);
            btnExcel.SuperTip = SuperToolTip3;
            btnExcel.TabIndex = 7;
            btnExcel.Text = "Output to Excel";
            // 
            // btnClose
            // 
            btnClose.Image = global::vellaLix.UI.My.Resources.Resources.cancel_16;
            btnClose.Location = new global::System.Drawing.Point(1078, 384);
            btnClose.Name = "btnClose";
            btnClose.Size = new global::System.Drawing.Size(153, 22);
            btnClose.StyleController = LayoutControl1;
            btnClose.TabIndex = 6;
            btnClose.Text = "&Cancel";
            // 
            // btnPrintPreview
            // 
            btnPrintPreview.Image = global::vellaLix.UI.My.Resources.Resources.printer_16;
            btnPrintPreview.Location = new global::System.Drawing.Point(597, 384);
            btnPrintPreview.Name = "btnPrintPreview";
            btnPrintPreview.Size = new global::System.Drawing.Size(235, 22);
            btnPrintPreview.StyleController = LayoutControl1;
            btnPrintPreview.TabIndex = 5;
            btnPrintPreview.Text = "Print Preview";
            // 
            // grdAll
            // 
            grdAll.DataMember = "Client";
            grdAll.ExternalRepository = ClaimReportRepository;
            grdAll.Location = new global::System.Drawing.Point(30, 165);
            grdAll.MainView = gvAll;
            grdAll.Name = "grdAll";
            grdAll.Size = new global::System.Drawing.Size(1183, 197);
            grdAll.TabIndex = 4;
            grdAll.ViewCollection.AddRange(new global::DevExpress.XtraGrid.Views.Base.BaseView[] { gvAll });
            // 
            // gvAll
            // 
            gvAll.Appearance.FocusedRow.BorderColor = global::System.Drawing.Color.Red;
            gvAll.Appearance.FocusedRow.Options.UseBorderColor = true;
            gvAll.Appearance.SelectedRow.BorderColor = global::System.Drawing.Color.Red;
            gvAll.Appearance.SelectedRow.Options.UseBorderColor = true;
            gvAll.Columns.AddRange(new global::DevExpress.XtraGrid.Columns.GridColumn[] { colMedicareClaimHistoryGUID, colClaimType, colRecordDateTime, colClient, colInvoice, colInvoiceItem, colItemCode, colClaimAmount, colChargeAmount, colAppointment, colClaimID, colClaimMessage, colClaimTransactionID, colClaimStatus, colServicingProviderID, colReferringProviderID, colReferral, colLastStatusCheck, colItemIndex, colAuthGroupID, colCheckStatus, colAssessmentNoteAssessor, colAssessmentNoteCode, colAssessmentNoteNote, colBenefitAssessor, colBenefitBenefitPaid, colPaymentRun, colDebugProcessClaim, colDebugProcessPayment, colPractitioner, colResubmit, colClientObject, colInvoiceObject, colClaimNotes, colResubmitted, colResubmittedDate, colPayment, colLinkedToMedicareHistoryGuid });
            gvAll.CustomizationFormBounds = new global::System.Drawing.Rectangle(586, 489, 216, 178);
            GridFormatRule10.Column = colClaimStatus;
            GridFormatRule10.Name = "Format0";
            FormatConditionRuleValue10.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            FormatConditionRuleValue10.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue10.Value1 = "NEW";
            GridFormatRule10.Rule = FormatConditionRuleValue10;
            GridFormatRule11.Column = colClaimStatus;
            GridFormatRule11.Name = "Format1";
            FormatConditionRuleValue11.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue11.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue11.Value1 = "INVALID";
            GridFormatRule11.Rule = FormatConditionRuleValue11;
            GridFormatRule12.Column = colClaimStatus;
            GridFormatRule12.Name = "Format2";
            FormatConditionRuleValue12.Appearance.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            FormatConditionRuleValue12.Appearance.Options.UseBackColor = true;
            FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Equal;
            FormatConditionRuleValue12.Value1 = "COMPLETE";
            GridFormatRule12.Rule = FormatConditionRuleValue12;
            gvAll.FormatRules.Add(GridFormatRule10);
            gvAll.FormatRules.Add(GridFormatRule11);
            gvAll.FormatRules.Add(GridFormatRule12);
            gvAll.GridControl = grdAll;
            gvAll.Name = "gvAll";
            gvAll.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown;
            gvAll.OptionsFind.AlwaysVisible = true;
            gvAll.OptionsFind.ShowCloseButton = false;
            gvAll.OptionsLayout.Columns.StoreAllOptions = true;
            gvAll.OptionsLayout.Columns.StoreAppearance = true;
            gvAll.OptionsLayout.LayoutVersion = "5.10";
            gvAll.OptionsLayout.StoreAllOptions = true;
            gvAll.OptionsView.BestFitMaxRowCount = 100;
            gvAll.OptionsView.ColumnAutoWidth = false;
            gvAll.OptionsView.EnableAppearanceEvenRow = true;
            gvAll.OptionsView.EnableAppearanceOddRow = true;
            gvAll.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded;
            gvAll.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button;
            gvAll.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never;
            gvAll.OptionsView.ShowFooter = true;
            gvAll.OptionsView.ShowGroupPanelColumnsAsSingleRow = true;
            gvAll.SortInfo.AddRange(new DevExpress.XtraGrid.Columns.GridColumnSortInfo[] { new DevExpress.XtraGrid.Columns.GridColumnSortInfo(colClaimStatus, DevExpress.Data.ColumnSortOrder.Ascending) });
            // 
            // colMedicareClaimHistoryGUID
            // 
            colMedicareClaimHistoryGUID.Caption = "MedicareClaimHistoryGUID";
            colMedicareClaimHistoryGUID.FieldName = "MedicareClaimHistoryGUID";
            colMedicareClaimHistoryGUID.Name = "colMedicareClaimHistoryGUID";
            colMedicareClaimHistoryGUID.OptionsColumn.AllowEdit = false;
            // 
            // colClaimType
            // 
            colClaimType.Caption = "Claim Type";
            colClaimType.FieldName = "ClaimType";
            colClaimType.Name = "colClaimType";
            colClaimType.OptionsColumn.AllowEdit = false;
            colClaimType.Visible = true;
            colClaimType.VisibleIndex = 2;
            // 
            // colRecordDateTime
            // 
            colRecordDateTime.Caption = "Timestamp";
            colRecordDateTime.DisplayFormat.FormatString = "g";
            colRecordDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            colRecordDateTime.FieldName = "RecordDateTime";
            colRecordDateTime.Name = "colRecordDateTime";
            colRecordDateTime.OptionsColumn.AllowEdit = false;
            colRecordDateTime.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count) });
            colRecordDateTime.Visible = true;
            colRecordDateTime.VisibleIndex = 1;
            colRecordDateTime.Width = 115;
            // 
            // colClient
            // 
            colClient.Caption = "Client";
            colClient.FieldName = "Client";
            colClient.Name = "colClient";
            colClient.OptionsColumn.AllowEdit = false;
            colClient.Visible = true;
            colClient.VisibleIndex = 3;
            // 
            // colInvoice
            // 
            colInvoice.Caption = "Invoice No.";
            colInvoice.ColumnEdit = lnkInvoiceIDx;
            colInvoice.FieldName = "Invoice";
            colInvoice.Name = "colInvoice";
            colInvoice.Visible = true;
            colInvoice.VisibleIndex = 4;
            // 
            // colInvoiceItem
            // 
            colInvoiceItem.Caption = "Invoice Item";
            colInvoiceItem.FieldName = "InvoiceItem";
            colInvoiceItem.Name = "colInvoiceItem";
            colInvoiceItem.OptionsColumn.AllowEdit = false;
            colInvoiceItem.Visible = true;
            colInvoiceItem.VisibleIndex = 6;
            // 
            // colItemCode
            // 
            colItemCode.Caption = "Item Code";
            colItemCode.FieldName = "ItemCode";
            colItemCode.Name = "colItemCode";
            colItemCode.OptionsColumn.AllowEdit = false;
            colItemCode.Visible = true;
            colItemCode.VisibleIndex = 7;
            // 
            // colClaimAmount
            // 
            colClaimAmount.Caption = "Claim Amount";
            colClaimAmount.DisplayFormat.FormatString = "c2";
            colClaimAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            colClaimAmount.FieldName = "ClaimAmount";
            colClaimAmount.Name = "colClaimAmount";
            colClaimAmount.OptionsColumn.AllowEdit = false;
            colClaimAmount.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}") });
            colClaimAmount.Visible = true;
            colClaimAmount.VisibleIndex = 8;
            // 
            // colChargeAmount
            // 
            colChargeAmount.Caption = "Charge Amount";
            colChargeAmount.DisplayFormat.FormatString = "c2";
            colChargeAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            colChargeAmount.FieldName = "ChargeAmount";
            colChargeAmount.Name = "colChargeAmount";
            colChargeAmount.OptionsColumn.AllowEdit = false;
            colChargeAmount.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}") });
            colChargeAmount.Visible = true;
            colChargeAmount.VisibleIndex = 9;
            // 
            // colAppointment
            // 
            colAppointment.Caption = "Appointment";
            colAppointment.DisplayFormat.FormatString = "g";
            colAppointment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            colAppointment.FieldName = "Appointment";
            colAppointment.Name = "colAppointment";
            colAppointment.OptionsColumn.AllowEdit = false;
            colAppointment.Visible = true;
            colAppointment.VisibleIndex = 10;
            // 
            // colClaimID
            // 
            colClaimID.Caption = "Claim ID";
            colClaimID.ColumnEdit = lnkClaimIDx;
            colClaimID.FieldName = "ClaimID";
            colClaimID.Name = "colClaimID";
            colClaimID.Visible = true;
            colClaimID.VisibleIndex = 5;
            // 
            // colClaimMessage
            // 
            colClaimMessage.Caption = "Message";
            colClaimMessage.FieldName = "ClaimMessage";
            colClaimMessage.Name = "colClaimMessage";
            colClaimMessage.OptionsColumn.AllowEdit = false;
            colClaimMessage.Visible = true;
            colClaimMessage.VisibleIndex = 11;
            // 
            // colClaimTransactionID
            // 
            colClaimTransactionID.Caption = "Transaction ID";
            colClaimTransactionID.FieldName = "ClaimTransactionID";
            colClaimTransactionID.Name = "colClaimTransactionID";
            colClaimTransactionID.OptionsColumn.AllowEdit = false;
            colClaimTransactionID.Visible = true;
            colClaimTransactionID.VisibleIndex = 12;
            // 
            // colServicingProviderID
            // 
            colServicingProviderID.Caption = "Servicing Provider ID";
            colServicingProviderID.FieldName = "ServicingProviderID";
            colServicingProviderID.Name = "colServicingProviderID";
            colServicingProviderID.OptionsColumn.AllowEdit = false;
            colServicingProviderID.Visible = true;
            colServicingProviderID.VisibleIndex = 13;
            // 
            // colReferringProviderID
            // 
            colReferringProviderID.Caption = "Referring Provider ID";
            colReferringProviderID.FieldName = "ReferringProviderID";
            colReferringProviderID.Name = "colReferringProviderID";
            colReferringProviderID.OptionsColumn.AllowEdit = false;
            colReferringProviderID.Visible = true;
            colReferringProviderID.VisibleIndex = 14;
            // 
            // colReferral
            // 
            colReferral.Caption = "Referral";
            colReferral.FieldName = "Referral";
            colReferral.Name = "colReferral";
            colReferral.OptionsColumn.AllowEdit = false;
            colReferral.Visible = true;
            colReferral.VisibleIndex = 15;
            // 
            // colLastStatusCheck
            // 
            colLastStatusCheck.Caption = "Last Status Check";
            colLastStatusCheck.DisplayFormat.FormatString = "g";
            colLastStatusCheck.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            colLastStatusCheck.FieldName = "LastStatusCheck";
            colLastStatusCheck.Name = "colLastStatusCheck";
            colLastStatusCheck.OptionsColumn.AllowEdit = false;
            colLastStatusCheck.Visible = true;
            colLastStatusCheck.VisibleIndex = 16;
            // 
            // colItemIndex
            // 
            colItemIndex.Caption = "ItemIndex";
            colItemIndex.FieldName = "ItemIndex";
            colItemIndex.Name = "colItemIndex";
            colItemIndex.OptionsColumn.AllowEdit = false;
            // 
            // colAuthGroupID
            // 
            colAuthGroupID.Caption = "AuthGroupID";
            colAuthGroupID.FieldName = "AuthGroupID";
            colAuthGroupID.Name = "colAuthGroupID";
            // 
            // colAssessmentNoteAssessor
            // 
            colAssessmentNoteAssessor.Caption = "Assessment Note Assessor";
            colAssessmentNoteAssessor.FieldName = "assessmentNoteAssessor";
            colAssessmentNoteAssessor.Name = "colAssessmentNoteAssessor";
            colAssessmentNoteAssessor.Visible = true;
            colAssessmentNoteAssessor.VisibleIndex = 24;
            // 
            // colAssessmentNoteCode
            // 
            colAssessmentNoteCode.Caption = "Assessment Note Code";
            colAssessmentNoteCode.FieldName = "assessmentNoteCode";
            colAssessmentNoteCode.Name = "colAssessmentNoteCode";
            colAssessmentNoteCode.Visible = true;
            colAssessmentNoteCode.VisibleIndex = 23;
            // 
            // colAssessmentNoteNote
            // 
            colAssessmentNoteNote.Caption = "Assessment Note";
            colAssessmentNoteNote.FieldName = "assessmentNoteNote";
            colAssessmentNoteNote.Name = "colAssessmentNoteNote";
            colAssessmentNoteNote.Visible = true;
            colAssessmentNoteNote.VisibleIndex = 18;
            // 
            // colBenefitAssessor
            // 
            colBenefitAssessor.Caption = "Benefit Assessor";
            colBenefitAssessor.FieldName = "benefitAssessor";
            colBenefitAssessor.Name = "colBenefitAssessor";
            colBenefitAssessor.Visible = true;
            colBenefitAssessor.VisibleIndex = 19;
            // 
            // colBenefitBenefitPaid
            // 
            colBenefitBenefitPaid.Caption = "Benefit Paid";
            colBenefitBenefitPaid.DisplayFormat.FormatString = "c2";
            colBenefitBenefitPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            colBenefitBenefitPaid.FieldName = "benefitBenefitPaid";
            colBenefitBenefitPaid.Name = "colBenefitBenefitPaid";
            colBenefitBenefitPaid.Summary.AddRange(new DevExpress.XtraGrid.GridSummaryItem[] { new DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}") });
            colBenefitBenefitPaid.Visible = true;
            colBenefitBenefitPaid.VisibleIndex = 20;
            // 
            // colPaymentRun
            // 
            colPaymentRun.Caption = "Payment Run";
            colPaymentRun.FieldName = "paymentRun";
            colPaymentRun.Name = "colPaymentRun";
            colPaymentRun.Visible = true;
            colPaymentRun.VisibleIndex = 25;
            // 
            // colDebugProcessClaim
            // 
            colDebugProcessClaim.Caption = "Process Claim";
            colDebugProcessClaim.ColumnEdit = btnProcessClaimx;
            colDebugProcessClaim.Name = "colDebugProcessClaim";
            colDebugProcessClaim.Visible = true;
            colDebugProcessClaim.VisibleIndex = 21;
            // 
            // colDebugProcessPayment
            // 
            colDebugProcessPayment.Caption = "Process Payment";
            colDebugProcessPayment.ColumnEdit = btnProcessPaymentx;
            colDebugProcessPayment.Name = "colDebugProcessPayment";
            colDebugProcessPayment.Visible = true;
            colDebugProcessPayment.VisibleIndex = 22;
            // 
            // colPractitioner
            // 
            colPractitioner.Caption = "Practitioner";
            colPractitioner.ColumnEdit = ddPractitionerx;
            colPractitioner.FieldName = "Practitioner";
            colPractitioner.Name = "colPractitioner";
            colPractitioner.OptionsColumn.AllowEdit = false;
            colPractitioner.Visible = true;
            colPractitioner.VisibleIndex = 26;
            // 
            // colResubmit
            // 
            colResubmit.Caption = "Resubmit";
            colResubmit.ColumnEdit = btnResubmitx;
            colResubmit.Name = "colResubmit";
            colResubmit.OptionsColumn.ShowInCustomizationForm = false;
            colResubmit.OptionsFilter.AllowAutoFilter = false;
            colResubmit.OptionsFilter.AllowFilter = false;
            // 
            // colClientObject
            // 
            colClientObject.Caption = "ClientObject";
            colClientObject.FieldName = "ClientObject";
            colClientObject.Name = "colClientObject";
            // 
            // colInvoiceObject
            // 
            colInvoiceObject.Caption = "InvoiceObject";
            colInvoiceObject.FieldName = "InvoiceObject";
            colInvoiceObject.Name = "colInvoiceObject";
            // 
            // colClaimNotes
            // 
            colClaimNotes.Caption = "Notes";
            colClaimNotes.ColumnEdit = ddNotesx;
            colClaimNotes.FieldName = "ClaimNotes";
            colClaimNotes.Name = "colClaimNotes";
            colClaimNotes.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways;
            colClaimNotes.Visible = true;
            colClaimNotes.VisibleIndex = 27;
            // 
            // colResubmitted
            // 
            colResubmitted.Caption = "Resubmitted";
            colResubmitted.ColumnEdit = chkResubmittedx;
            colResubmitted.FieldName = "Resubmitted";
            colResubmitted.Name = "colResubmitted";
            colResubmitted.OptionsColumn.AllowEdit = false;
            colResubmitted.Visible = true;
            colResubmitted.VisibleIndex = 28;
            // 
            // colResubmittedDate
            // 
            colResubmittedDate.Caption = "Resubmitted Date";
            colResubmittedDate.ColumnEdit = ddResubmittedDatex;
            colResubmittedDate.FieldName = "ResubmittedDate";
            colResubmittedDate.Name = "colResubmittedDate";
            colResubmittedDate.OptionsColumn.AllowEdit = false;
            colResubmittedDate.Visible = true;
            colResubmittedDate.VisibleIndex = 29;
            // 
            // colPayment
            // 
            colPayment.Caption = "Payment No.";
            colPayment.ColumnEdit = lnkPaymentIDx;
            colPayment.FieldName = "Payment";
            colPayment.Name = "colPayment";
            colPayment.Visible = true;
            colPayment.VisibleIndex = 30;
            // 
            // colLinkedToMedicareHistoryGuid
            // 
            colLinkedToMedicareHistoryGuid.Caption = "Link to Record";
            colLinkedToMedicareHistoryGuid.ColumnEdit = btnGoToLinkedRecordx;
            colLinkedToMedicareHistoryGuid.FieldName = "LinkedToMedicareHistoryGuid";
            colLinkedToMedicareHistoryGuid.Name = "colLinkedToMedicareHistoryGuid";
            colLinkedToMedicareHistoryGuid.Visible = true;
            colLinkedToMedicareHistoryGuid.VisibleIndex = 31;
            // 
            // dteFrom
            // 
            dteFrom.EditValue = null;
            dteFrom.Location = new global::System.Drawing.Point(57, 110);
            dteFrom.Name = "dteFrom";
            dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
            dteFrom.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            dteFrom.Size = new global::System.Drawing.Size(191, 20);
            dteFrom.StyleController = LayoutControl1;
            dteFrom.TabIndex = 2;
            // 
            // dteTo
            // 
            dteTo.EditValue = null;
            dteTo.Location = new global::System.Drawing.Point(285, 110);
            dteTo.Name = "dteTo";
            dteTo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            dteTo.Size = new global::System.Drawing.Size(166, 20);
            dteTo.StyleController = LayoutControl1;
            dteTo.TabIndex = 2;
            // 
            // btnResetGrids
            // 
            btnResetGrids.Location = new global::System.Drawing.Point(12, 384);
            btnResetGrids.Name = "btnResetGrids";
            btnResetGrids.Size = new global::System.Drawing.Size(143, 22);
            btnResetGrids.StyleController = LayoutControl1;
            btnResetGrids.TabIndex = 18;
            btnResetGrids.Text = "Reset to Default...";
            btnResetGrids.ToolTip = "Reset the data grids to their default column order";
            // 
            // LayoutControlGroup1
            // 
            LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            LayoutControlGroup1.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem2, LayoutControlItem3, LayoutControlItem4, EmptySpaceItem1, LayoutControlGroup2, LayoutControlItem11 });
            LayoutControlGroup1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlGroup1.Name = "Root";
            LayoutControlGroup1.Size = new global::System.Drawing.Size(1243, 418);
            LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem2
            // 
            LayoutControlItem2.Control = btnPrintPreview;
            LayoutControlItem2.CustomizationFormText = "LayoutControlItem2";
            LayoutControlItem2.Location = new global::System.Drawing.Point(585, 372);
            LayoutControlItem2.Name = "LayoutControlItem2";
            LayoutControlItem2.Size = new global::System.Drawing.Size(239, 26);
            LayoutControlItem2.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem2.TextVisible = false;
            // 
            // LayoutControlItem3
            // 
            LayoutControlItem3.Control = btnClose;
            LayoutControlItem3.CustomizationFormText = "LayoutControlItem3";
            LayoutControlItem3.Location = new global::System.Drawing.Point(1066, 372);
            LayoutControlItem3.Name = "LayoutControlItem3";
            LayoutControlItem3.Size = new global::System.Drawing.Size(157, 26);
            LayoutControlItem3.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem3.TextVisible = false;
            // 
            // LayoutControlItem4
            // 
            LayoutControlItem4.Control = btnExcel;
            LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            LayoutControlItem4.Location = new global::System.Drawing.Point(824, 372);
            LayoutControlItem4.Name = "LayoutControlItem4";
            LayoutControlItem4.Size = new global::System.Drawing.Size(242, 26);
            LayoutControlItem4.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem4.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            EmptySpaceItem1.AllowHotTrack = false;
            EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1";
            EmptySpaceItem1.Location = new global::System.Drawing.Point(147, 372);
            EmptySpaceItem1.Name = "EmptySpaceItem1";
            EmptySpaceItem1.Size = new global::System.Drawing.Size(438, 26);
            EmptySpaceItem1.TextSize = new global::System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup2
            // 
            LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = true;
            LayoutControlGroup2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
            LayoutControlGroup2.CaptionImage = global::vellaLix.UI.My.Resources.Resources.BulkEdit_32;
            LayoutControlGroup2.CustomizationFormText = "Client Details... All Clients Shown here. The list can be filtered or sorted and Exported to Excel or Printed.  Options in Print Preview include saving as PDF or in other formats.";
            LayoutControlGroup2.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem5, LayoutControlItem6, LayoutControlItem7, EmptySpaceItem2, lciFrom, lciTo, LayoutControlItem8, TabbedControlGroup1 });
            LayoutControlGroup2.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlGroup2.Name = "LayoutControlGroup2";
            LayoutControlGroup2.Size = new global::System.Drawing.Size(1223, 372);
            LayoutControlGroup2.Text = "Claim Search...   (Use this screen to appropriately report/claim Online Invoices)";
            // 
            // LayoutControlItem5
            // 
            LayoutControlItem5.Control = rgrpDate;
            LayoutControlItem5.CustomizationFormText = "Last Appt";
            LayoutControlItem5.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem5.Name = "LayoutControlItem5";
            LayoutControlItem5.Size = new global::System.Drawing.Size(1025, 52);
            LayoutControlItem5.Text = "Period";
            LayoutControlItem5.TextSize = new global::System.Drawing.Size(30, 13);
            // 
            // LayoutControlItem6
            // 
            LayoutControlItem6.Control = btnGetData;
            LayoutControlItem6.CustomizationFormText = "LayoutControlItem6";
            LayoutControlItem6.Location = new global::System.Drawing.Point(1025, 0);
            LayoutControlItem6.Name = "LayoutControlItem6";
            LayoutControlItem6.Size = new global::System.Drawing.Size(174, 26);
            LayoutControlItem6.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem6.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            LayoutControlItem7.Control = chkFilter;
            LayoutControlItem7.CustomizationFormText = "LayoutControlItem7";
            LayoutControlItem7.Location = new global::System.Drawing.Point(1025, 52);
            LayoutControlItem7.MaxSize = new global::System.Drawing.Size(174, 26);
            LayoutControlItem7.MinSize = new global::System.Drawing.Size(174, 26);
            LayoutControlItem7.Name = "LayoutControlItem7";
            LayoutControlItem7.Size = new global::System.Drawing.Size(174, 26);
            LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            LayoutControlItem7.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem7.TextVisible = false;
            // 
            // EmptySpaceItem2
            // 
            EmptySpaceItem2.AllowHotTrack = false;
            EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2";
            EmptySpaceItem2.Location = new global::System.Drawing.Point(431, 52);
            EmptySpaceItem2.Name = "EmptySpaceItem2";
            EmptySpaceItem2.Size = new global::System.Drawing.Size(594, 26);
            EmptySpaceItem2.TextSize = new global::System.Drawing.Size(0, 0);
            // 
            // lciFrom
            // 
            lciFrom.Control = dteFrom;
            lciFrom.CustomizationFormText = "From";
            lciFrom.Location = new global::System.Drawing.Point(0, 52);
            lciFrom.MinSize = new global::System.Drawing.Size(50, 25);
            lciFrom.Name = "lciFrom";
            lciFrom.Size = new global::System.Drawing.Size(228, 26);
            lciFrom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            lciFrom.Text = "From";
            lciFrom.TextSize = new global::System.Drawing.Size(30, 13);
            // 
            // lciTo
            // 
            lciTo.Control = dteTo;
            lciTo.CustomizationFormText = "To";
            lciTo.Location = new global::System.Drawing.Point(228, 52);
            lciTo.MinSize = new global::System.Drawing.Size(50, 25);
            lciTo.Name = "lciTo";
            lciTo.Size = new global::System.Drawing.Size(203, 26);
            lciTo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            lciTo.Text = "To";
            lciTo.TextSize = new global::System.Drawing.Size(30, 13);
            // 
            // LayoutControlItem8
            // 
            LayoutControlItem8.Control = btnCheckStatusAll;
            LayoutControlItem8.Location = new global::System.Drawing.Point(1025, 26);
            LayoutControlItem8.Name = "LayoutControlItem8";
            LayoutControlItem8.Size = new global::System.Drawing.Size(174, 26);
            LayoutControlItem8.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem8.TextVisible = false;
            // 
            // TabbedControlGroup1
            // 
            TabbedControlGroup1.AllowHide = false;
            TabbedControlGroup1.AppearanceTabPage.Header.Options.UseTextOptions = true;
            TabbedControlGroup1.AppearanceTabPage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = new global::System.Drawing.Font("Tahoma", 8.25f, global::System.Drawing.FontStyle.Bold);
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = global::System.Drawing.Color.Green;
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = true;
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = true;
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseTextOptions = true;
            TabbedControlGroup1.AppearanceTabPage.HeaderActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = new global::System.Drawing.Font("Tahoma", 8.25f, global::System.Drawing.FontStyle.Bold);
            TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = true;
            TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseTextOptions = true;
            TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center;
            ToolTipTitleItem8.Text = "Show Invalid Entries";
            ToolTipItem9.LeftIndent = 6;
            ToolTipItem9.Text = "These records contain details of claims that were attempted, but failed validatio" + "n before getting to Medicare.";
            ToolTipTitleItem9.LeftIndent = 6;
            ToolTipTitleItem9.Text = "Entries are shown on the 'All' tab";
            SuperToolTip4.Items.Add(ToolTipTitleItem8);
            SuperToolTip4.Items.Add(ToolTipItem9);
            SuperToolTip4.Items.Add(ToolTipTitleItem9);
            TabbedControlGroup1.CustomHeaderButtons.AddRange(new DevExpress.XtraTab.Buttons.CustomHeaderButton[] { new DevExpress.XtraTab.Buttons.CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "Show Invalid", -1, true, true, DevExpress.XtraEditors.ImageLocation.MiddleCenter, null, CustomHeaderButtonImageOptions1, "", null, SuperToolTip4, true) });
            TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.True;
            TabbedControlGroup1.Location = new global::System.Drawing.Point(0, 78);
            TabbedControlGroup1.Name = "TabbedControlGroup1";
            TabbedControlGroup1.Padding = new DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3);
            TabbedControlGroup1.SelectedTabPage = lcgPending;
            TabbedControlGroup1.SelectedTabPageIndex = 0;
            TabbedControlGroup1.Size = new global::System.Drawing.Size(1199, 236);
            TabbedControlGroup1.TabPages.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { lcgPending, lcgFailed, lcgComplete, lcgAll });
            TabbedControlGroup1.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.True;
            TabbedControlGroup1.Transition.EasingMode = DevExpress.Data.Utils.EasingMode.EaseInOut;
            TabbedControlGroup1.Transition.TransitionType = TransitionType_Push1;
            // 
            // lcgPending
            // 
            lcgPending.AppearanceItemCaption.ForeColor = global::System.Drawing.Color.Black;
            lcgPending.AppearanceItemCaption.Options.UseForeColor = true;
            lcgPending.AppearanceTabPage.Header.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            lcgPending.AppearanceTabPage.Header.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgPending.AppearanceTabPage.Header.Options.UseBackColor = true;
            lcgPending.AppearanceTabPage.Header.Options.UseBorderColor = true;
            lcgPending.AppearanceTabPage.HeaderActive.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            lcgPending.AppearanceTabPage.HeaderActive.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgPending.AppearanceTabPage.HeaderActive.Options.UseBackColor = true;
            lcgPending.AppearanceTabPage.HeaderActive.Options.UseBorderColor = true;
            lcgPending.AppearanceTabPage.PageClient.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(255)))));
            lcgPending.AppearanceTabPage.PageClient.Options.UseBackColor = true;
            lcgPending.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem10 });
            lcgPending.Location = new global::System.Drawing.Point(0, 0);
            lcgPending.Name = "lcgPending";
            lcgPending.Size = new global::System.Drawing.Size(1187, 201);
            lcgPending.Text = "Pending";
            // 
            // LayoutControlItem10
            // 
            LayoutControlItem10.Control = grdPending;
            LayoutControlItem10.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem10.Name = "LayoutControlItem10";
            LayoutControlItem10.Size = new global::System.Drawing.Size(1187, 201);
            LayoutControlItem10.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem10.TextVisible = false;
            // 
            // lcgFailed
            // 
            lcgFailed.AppearanceItemCaption.ForeColor = global::System.Drawing.Color.Black;
            lcgFailed.AppearanceItemCaption.Options.UseForeColor = true;
            lcgFailed.AppearanceTabPage.Header.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(128)))), ((int)(((byte)(128)))));
            lcgFailed.AppearanceTabPage.Header.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgFailed.AppearanceTabPage.Header.Options.UseBackColor = true;
            lcgFailed.AppearanceTabPage.Header.Options.UseBorderColor = true;
            lcgFailed.AppearanceTabPage.HeaderActive.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            lcgFailed.AppearanceTabPage.HeaderActive.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgFailed.AppearanceTabPage.HeaderActive.Options.UseBackColor = true;
            lcgFailed.AppearanceTabPage.HeaderActive.Options.UseBorderColor = true;
            lcgFailed.AppearanceTabPage.PageClient.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(192)))), ((int)(((byte)(192)))));
            lcgFailed.AppearanceTabPage.PageClient.Options.UseBackColor = true;
            lcgFailed.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem12 });
            lcgFailed.Location = new global::System.Drawing.Point(0, 0);
            lcgFailed.Name = "lcgFailed";
            lcgFailed.Size = new global::System.Drawing.Size(1187, 201);
            lcgFailed.Text = "Failed";
            // 
            // LayoutControlItem12
            // 
            LayoutControlItem12.Control = grdFailed;
            LayoutControlItem12.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem12.Name = "LayoutControlItem12";
            LayoutControlItem12.Size = new global::System.Drawing.Size(1187, 201);
            LayoutControlItem12.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem12.TextVisible = false;
            // 
            // lcgComplete
            // 
            lcgComplete.AppearanceItemCaption.ForeColor = global::System.Drawing.Color.Black;
            lcgComplete.AppearanceItemCaption.Options.UseForeColor = true;
            lcgComplete.AppearanceTabPage.Header.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgComplete.AppearanceTabPage.Header.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgComplete.AppearanceTabPage.Header.Options.UseBackColor = true;
            lcgComplete.AppearanceTabPage.Header.Options.UseBorderColor = true;
            lcgComplete.AppearanceTabPage.HeaderActive.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgComplete.AppearanceTabPage.HeaderActive.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgComplete.AppearanceTabPage.HeaderActive.Options.UseBackColor = true;
            lcgComplete.AppearanceTabPage.HeaderActive.Options.UseBorderColor = true;
            lcgComplete.AppearanceTabPage.PageClient.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgComplete.AppearanceTabPage.PageClient.Options.UseBackColor = true;
            lcgComplete.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem9 });
            lcgComplete.Location = new global::System.Drawing.Point(0, 0);
            lcgComplete.Name = "lcgComplete";
            lcgComplete.Size = new global::System.Drawing.Size(1187, 201);
            lcgComplete.Text = "Complete";
            // 
            // LayoutControlItem9
            // 
            LayoutControlItem9.Control = grdComplete;
            LayoutControlItem9.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem9.Name = "LayoutControlItem9";
            LayoutControlItem9.Size = new global::System.Drawing.Size(1187, 201);
            LayoutControlItem9.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem9.TextVisible = false;
            // 
            // lcgAll
            // 
            lcgAll.AppearanceItemCaption.ForeColor = global::System.Drawing.Color.Black;
            lcgAll.AppearanceItemCaption.Options.UseForeColor = true;
            lcgAll.AppearanceTabPage.Header.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgAll.AppearanceTabPage.Header.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgAll.AppearanceTabPage.Header.Options.UseBackColor = true;
            lcgAll.AppearanceTabPage.Header.Options.UseBorderColor = true;
            lcgAll.AppearanceTabPage.HeaderActive.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgAll.AppearanceTabPage.HeaderActive.BorderColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            lcgAll.AppearanceTabPage.HeaderActive.Options.UseBackColor = true;
            lcgAll.AppearanceTabPage.HeaderActive.Options.UseBorderColor = true;
            lcgAll.AppearanceTabPage.PageClient.BackColor = global::System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(192)))));
            lcgAll.AppearanceTabPage.PageClient.Options.UseBackColor = true;
            lcgAll.CustomHeaderButtons.AddRange(new DevExpress.XtraEditors.ButtonPanel.IBaseButton[] { new DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Button", "", DevExpress.XtraEditors.ButtonPanel.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.CheckButton, "", true, -1, true, null, true, true, true, null, null, -1) });
            lcgAll.Items.AddRange(new global::DevExpress.XtraLayout.BaseLayoutItem[] { LayoutControlItem1 });
            lcgAll.Location = new global::System.Drawing.Point(0, 0);
            lcgAll.Name = "lcgAll";
            lcgAll.Size = new global::System.Drawing.Size(1187, 201);
            lcgAll.Text = "All";
            // 
            // LayoutControlItem1
            // 
            LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = true;
            LayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap;
            LayoutControlItem1.Control = grdAll;
            LayoutControlItem1.CustomizationFormText = "LayoutControlItem1";
            LayoutControlItem1.Location = new global::System.Drawing.Point(0, 0);
            LayoutControlItem1.Name = "LayoutControlItem1";
            LayoutControlItem1.Size = new global::System.Drawing.Size(1187, 201);
            LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top;
            LayoutControlItem1.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem1.TextToControlDistance = 0;
            LayoutControlItem1.TextVisible = false;
            // 
            // LayoutControlItem11
            // 
            LayoutControlItem11.Control = btnResetGrids;
            LayoutControlItem11.Location = new global::System.Drawing.Point(0, 372);
            LayoutControlItem11.Name = "LayoutControlItem11";
            LayoutControlItem11.Size = new global::System.Drawing.Size(147, 26);
            LayoutControlItem11.TextSize = new global::System.Drawing.Size(0, 0);
            LayoutControlItem11.TextVisible = false;
            // 
            // MedicareClaimReport
            // 
            AutoScaleDimensions = new global::System.Drawing.SizeF(6f, 13f);
            AutoScaleMode = global::System.Windows.Forms.AutoScaleMode.Font;
            ClientSize = new global::System.Drawing.Size(1243, 418);
            Controls.Add(LayoutControl1);
            Name = "MedicareClaimReport";
            Text = "Medicare Claim Report";
            ((global::System.ComponentModel.ISupportInitialize)btnCheckStatusx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControl1).EndInit();
            LayoutControl1.ResumeLayout(false);
            ((global::System.ComponentModel.ISupportInitialize)grdFailed).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)chkResubmittedx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnResubmitx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnProcessPaymentx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnProcessClaimx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnResubmitDisabledx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnCheckStatusDisabledx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)repoTextEditx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkPaymentIDx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkInvoiceIDx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lnkClaimIDx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)ddResubmittedDatex).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)ddPractitionerx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)ddNotesx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnGoToLinkedRecordx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)btnGoToLinkedRecordDisabledx).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)gvFailed).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)grdPending).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)gvPending).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)grdComplete).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)gvComplete).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)chkFilter.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)rgrpDate.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)grdAll).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)gvAll).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties.CalendarTimeProperties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteFrom.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties.CalendarTimeProperties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)dteTo.Properties).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem3).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem4).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlGroup2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem5).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem6).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem7).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)EmptySpaceItem2).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lciFrom).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lciTo).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem8).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)TabbedControlGroup1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgPending).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem10).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgFailed).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem12).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgComplete).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem9).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)lcgAll).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem1).EndInit();
            ((global::System.ComponentModel.ISupportInitialize)LayoutControlItem11).EndInit();
            ResumeLayout(false);
        }
    }
}
