Namespace vellaLix.UI
Partial Class MedicareClaimReport
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim GridFormatRule5 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue7 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule6 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue8 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule7 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue9 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule8 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue10 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule9 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue11 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule10 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue12 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule11 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue13 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule12 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue14 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule13 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue15 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim GridFormatRule14 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue16 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule15 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue17 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim GridFormatRule16 As DevExpress.XtraGrid.GridFormatRule = New DevExpress.XtraGrid.GridFormatRule()
        Dim FormatConditionRuleValue18 As DevExpress.XtraEditors.FormatConditionRuleValue = New DevExpress.XtraEditors.FormatConditionRuleValue()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MedicareClaimReport))
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Me.GridColumn125 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCheckStatus = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCheckStatusx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.grdFailed = New DevExpress.XtraGrid.GridControl()
        Me.ClaimReportRepository = New DevExpress.XtraEditors.Repository.PersistentRepository(Me.components)
        Me.chkResubmittedx = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.btnResubmitx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnProcessPaymentx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnProcessClaimx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnResubmitDisabledx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnCheckStatusDisabledx = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.repoTextEditx = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.lnkPaymentIDx = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.lnkInvoiceIDx = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.lnkClaimIDx = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.ddResubmittedDatex = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ddPractitionerx = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddNotesx = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.btnGoToLinkedRecordx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnGoToLinkedRecordDisabledx = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnVoid = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gvFailed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn112 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn113 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn114 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn115 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn116 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn117 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn118 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn119 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn120 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn121 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn122 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn123 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn124 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn126 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn127 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn128 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn129 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn130 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn131 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn132 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn133 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn134 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn135 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn136 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn137 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn138 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessClaim_Failed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessPayment_Failed = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn141 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn142 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn143 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn144 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn145 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn146 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn147 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn148 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn75 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdPending = New DevExpress.XtraGrid.GridControl()
        Me.gvPending = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn56 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn57 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn58 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn59 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn60 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn61 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn62 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn63 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn64 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessClaim_Pending = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessPayment_Pending = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn67 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn68 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn69 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn70 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn71 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn72 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn73 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn74 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn76 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdComplete = New DevExpress.XtraGrid.GridControl()
        Me.gvComplete = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessClaim_Complete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProcessPayment_Complete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn77 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnCheckStatusAll = New DevExpress.XtraEditors.SimpleButton()
        Me.chkFilter = New DevExpress.XtraEditors.CheckEdit()
        Me.btnGetData = New DevExpress.XtraEditors.SimpleButton()
        Me.rgrpDate = New DevExpress.XtraEditors.RadioGroup()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnClose = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintPreview = New DevExpress.XtraEditors.SimpleButton()
        Me.grdAll = New DevExpress.XtraGrid.GridControl()
        Me.gvAll = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMedicareClaimHistoryGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRecordDateTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItem = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colChargeAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimTransactionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colServicingProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferringProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferral = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLastStatusCheck = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemIndex = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAuthGroupID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAssessmentNoteAssessor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAssessmentNoteCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAssessmentNoteNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefitAssessor = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBenefitBenefitPaid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaymentRun = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDebugProcessClaim = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDebugProcessPayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResubmit = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientObject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceObject = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClaimNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResubmitted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colResubmittedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPayment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLinkedToMedicareHistoryGuid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.dteFrom = New DevExpress.XtraEditors.DateEdit()
        Me.dteTo = New DevExpress.XtraEditors.DateEdit()
        Me.btnResetGrids = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.lciFrom = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciTo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.lcgPending = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgFailed = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgComplete = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lcgAll = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.btnCheckStatusx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.grdFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResubmittedx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResubmitx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnProcessPaymentx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnProcessClaimx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResubmitDisabledx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCheckStatusDisabledx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.repoTextEditx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkPaymentIDx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkInvoiceIDx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lnkClaimIDx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddResubmittedDatex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddPractitionerx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ddNotesx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoToLinkedRecordx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGoToLinkedRecordDisabledx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnVoid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgrpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgPending, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lcgAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridColumn125
        '
        Me.GridColumn125.Caption = "Status"
        Me.GridColumn125.FieldName = "ClaimStatus"
        Me.GridColumn125.Name = "GridColumn125"
        Me.GridColumn125.OptionsColumn.AllowEdit = False
        Me.GridColumn125.OptionsColumn.AllowShowHide = False
        Me.GridColumn125.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn125.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn125.OptionsFilter.AllowFilter = False
        Me.GridColumn125.Visible = True
        Me.GridColumn125.VisibleIndex = 0
        '
        'GridColumn51
        '
        Me.GridColumn51.Caption = "Status"
        Me.GridColumn51.FieldName = "ClaimStatus"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.OptionsColumn.AllowEdit = False
        Me.GridColumn51.OptionsColumn.AllowShowHide = False
        Me.GridColumn51.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn51.OptionsFilter.AllowFilter = False
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 0
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Status"
        Me.GridColumn14.FieldName = "ClaimStatus"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowShowHide = False
        Me.GridColumn14.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn14.OptionsFilter.AllowFilter = False
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        '
        'colClaimStatus
        '
        Me.colClaimStatus.Caption = "Status"
        Me.colClaimStatus.FieldName = "ClaimStatus"
        Me.colClaimStatus.Name = "colClaimStatus"
        Me.colClaimStatus.OptionsColumn.AllowEdit = False
        Me.colClaimStatus.OptionsColumn.AllowShowHide = False
        Me.colClaimStatus.OptionsColumn.ShowInCustomizationForm = False
        Me.colClaimStatus.Visible = True
        Me.colClaimStatus.VisibleIndex = 0
        '
        'colCheckStatus
        '
        Me.colCheckStatus.Caption = "Check Status"
        Me.colCheckStatus.ColumnEdit = Me.btnCheckStatusx
        Me.colCheckStatus.Name = "colCheckStatus"
        Me.colCheckStatus.OptionsFilter.AllowAutoFilter = False
        Me.colCheckStatus.OptionsFilter.AllowFilter = False
        Me.colCheckStatus.Visible = True
        Me.colCheckStatus.VisibleIndex = 17
        '
        'btnCheckStatusx
        '
        Me.btnCheckStatusx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnCheckStatusx.Name = "btnCheckStatusx"
        Me.btnCheckStatusx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.grdFailed)
        Me.LayoutControl1.Controls.Add(Me.grdPending)
        Me.LayoutControl1.Controls.Add(Me.grdComplete)
        Me.LayoutControl1.Controls.Add(Me.btnCheckStatusAll)
        Me.LayoutControl1.Controls.Add(Me.chkFilter)
        Me.LayoutControl1.Controls.Add(Me.btnGetData)
        Me.LayoutControl1.Controls.Add(Me.rgrpDate)
        Me.LayoutControl1.Controls.Add(Me.btnExcel)
        Me.LayoutControl1.Controls.Add(Me.btnClose)
        Me.LayoutControl1.Controls.Add(Me.btnPrintPreview)
        Me.LayoutControl1.Controls.Add(Me.grdAll)
        Me.LayoutControl1.Controls.Add(Me.dteFrom)
        Me.LayoutControl1.Controls.Add(Me.dteTo)
        Me.LayoutControl1.Controls.Add(Me.btnResetGrids)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(2703, 311, 450, 400))
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1243, 418)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'grdFailed
        '
        Me.grdFailed.DataMember = "Client"
        Me.grdFailed.ExternalRepository = Me.ClaimReportRepository
        Me.grdFailed.Location = New System.Drawing.Point(30, 170)
        Me.grdFailed.MainView = Me.gvFailed
        Me.grdFailed.Name = "grdFailed"
        Me.grdFailed.Size = New System.Drawing.Size(1183, 192)
        Me.grdFailed.TabIndex = 17
        Me.grdFailed.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvFailed})
        '
        'ClaimReportRepository
        '
        Me.ClaimReportRepository.Items.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.chkResubmittedx, Me.btnCheckStatusx, Me.btnResubmitx, Me.btnProcessPaymentx, Me.btnProcessClaimx, Me.btnResubmitDisabledx, Me.btnCheckStatusDisabledx, Me.repoTextEditx, Me.lnkPaymentIDx, Me.lnkInvoiceIDx, Me.lnkClaimIDx, Me.ddResubmittedDatex, Me.ddPractitionerx, Me.ddNotesx, Me.btnGoToLinkedRecordx, Me.btnGoToLinkedRecordDisabledx, Me.btnVoid})
        '
        'chkResubmittedx
        '
        Me.chkResubmittedx.Name = "chkResubmittedx"
        '
        'btnResubmitx
        '
        Me.btnResubmitx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnResubmitx.Name = "btnResubmitx"
        Me.btnResubmitx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnProcessPaymentx
        '
        Me.btnProcessPaymentx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnProcessPaymentx.Name = "btnProcessPaymentx"
        Me.btnProcessPaymentx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnProcessClaimx
        '
        Me.btnProcessClaimx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnProcessClaimx.Name = "btnProcessClaimx"
        Me.btnProcessClaimx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnResubmitDisabledx
        '
        Me.btnResubmitDisabledx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "N/A", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.btnResubmitDisabledx.Name = "btnResubmitDisabledx"
        Me.btnResubmitDisabledx.ReadOnly = True
        Me.btnResubmitDisabledx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnCheckStatusDisabledx
        '
        Me.btnCheckStatusDisabledx.Name = "btnCheckStatusDisabledx"
        '
        'repoTextEditx
        '
        Me.repoTextEditx.Name = "repoTextEditx"
        '
        'lnkPaymentIDx
        '
        Me.lnkPaymentIDx.Name = "lnkPaymentIDx"
        Me.lnkPaymentIDx.NullText = "<Not Available>"
        Me.lnkPaymentIDx.SingleClick = True
        '
        'lnkInvoiceIDx
        '
        Me.lnkInvoiceIDx.Name = "lnkInvoiceIDx"
        Me.lnkInvoiceIDx.NullText = "<Not Available>"
        Me.lnkInvoiceIDx.SingleClick = True
        '
        'lnkClaimIDx
        '
        Me.lnkClaimIDx.Name = "lnkClaimIDx"
        Me.lnkClaimIDx.NullText = "<Not Available>"
        Me.lnkClaimIDx.SingleClick = True
        '
        'ddResubmittedDatex
        '
        Me.ddResubmittedDatex.AutoHeight = False
        Me.ddResubmittedDatex.DisplayFormat.FormatString = "d"
        Me.ddResubmittedDatex.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ddResubmittedDatex.Name = "ddResubmittedDatex"
        '
        'ddPractitionerx
        '
        Me.ddPractitionerx.AutoHeight = False
        Me.ddPractitionerx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.ddPractitionerx.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "UserID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFirstLastName", "UserFirstLastName")})
        Me.ddPractitionerx.Name = "ddPractitionerx"
        Me.ddPractitionerx.NullText = "<Not Defined>"
        '
        'ddNotesx
        '
        Me.ddNotesx.AutoHeight = False
        Me.ddNotesx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "Edit", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.editcomment_16x16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Edit Notes...", Nothing, Nothing, True)})
        Me.ddNotesx.Name = "ddNotesx"
        Me.ddNotesx.ShowIcon = False
        '
        'btnGoToLinkedRecordx
        '
        Me.btnGoToLinkedRecordx.AutoHeight = False
        Me.btnGoToLinkedRecordx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.btnGoToLinkedRecordx.Name = "btnGoToLinkedRecordx"
        Me.btnGoToLinkedRecordx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnGoToLinkedRecordDisabledx
        '
        Me.btnGoToLinkedRecordDisabledx.AutoHeight = False
        Me.btnGoToLinkedRecordDisabledx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default], "N/A", -1, False, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject3, "", Nothing, Nothing, True)})
        Me.btnGoToLinkedRecordDisabledx.Name = "btnGoToLinkedRecordDisabledx"
        Me.btnGoToLinkedRecordDisabledx.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'btnVoid
        '
        Me.btnVoid.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnVoid.Name = "btnVoid"
        Me.btnVoid.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'gvFailed
        '
        Me.gvFailed.ActiveFilterString = "[ClaimStatus] = 'FAILED' Or [ClaimStatus] = 'REJECTED' Or [ClaimStatus] = 'LOST'" & _
    " Or [ClaimStatus] = 'DELAYED' Or [ClaimStatus] = 'DUPLICATE'"
        Me.gvFailed.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn112, Me.GridColumn113, Me.GridColumn114, Me.GridColumn115, Me.GridColumn116, Me.GridColumn117, Me.GridColumn118, Me.GridColumn119, Me.GridColumn120, Me.GridColumn121, Me.GridColumn122, Me.GridColumn123, Me.GridColumn124, Me.GridColumn125, Me.GridColumn126, Me.GridColumn127, Me.GridColumn128, Me.GridColumn129, Me.GridColumn130, Me.GridColumn131, Me.GridColumn132, Me.GridColumn133, Me.GridColumn134, Me.GridColumn135, Me.GridColumn136, Me.GridColumn137, Me.GridColumn138, Me.colProcessClaim_Failed, Me.colProcessPayment_Failed, Me.GridColumn141, Me.GridColumn142, Me.GridColumn143, Me.GridColumn144, Me.GridColumn145, Me.GridColumn146, Me.GridColumn147, Me.GridColumn148, Me.GridColumn75})
        Me.gvFailed.CustomizationFormBounds = New System.Drawing.Rectangle(586, 489, 216, 178)
        GridFormatRule5.Column = Me.GridColumn125
        GridFormatRule5.Name = "Format0"
        FormatConditionRuleValue7.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue7.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue7.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue7.Value1 = "NEW"
        GridFormatRule5.Rule = FormatConditionRuleValue7
        GridFormatRule6.Column = Me.GridColumn125
        GridFormatRule6.Name = "Format1"
        FormatConditionRuleValue8.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue8.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue8.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue8.Value1 = "INVALID"
        GridFormatRule6.Rule = FormatConditionRuleValue8
        GridFormatRule7.Column = Me.GridColumn125
        GridFormatRule7.Name = "Format2"
        FormatConditionRuleValue9.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue9.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue9.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue9.Value1 = "COMPLETE"
        GridFormatRule7.Rule = FormatConditionRuleValue9
        Me.gvFailed.FormatRules.Add(GridFormatRule5)
        Me.gvFailed.FormatRules.Add(GridFormatRule6)
        Me.gvFailed.FormatRules.Add(GridFormatRule7)
        Me.gvFailed.GridControl = Me.grdFailed
        Me.gvFailed.Name = "gvFailed"
        Me.gvFailed.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.gvFailed.OptionsFilter.AllowFilterEditor = False
        Me.gvFailed.OptionsFind.AlwaysVisible = True
        Me.gvFailed.OptionsLayout.Columns.StoreAllOptions = True
        Me.gvFailed.OptionsLayout.Columns.StoreAppearance = True
        Me.gvFailed.OptionsLayout.LayoutVersion = "6.0"
        Me.gvFailed.OptionsLayout.StoreAllOptions = True
        Me.gvFailed.OptionsView.BestFitMaxRowCount = 100
        Me.gvFailed.OptionsView.ColumnAutoWidth = False
        Me.gvFailed.OptionsView.EnableAppearanceEvenRow = True
        Me.gvFailed.OptionsView.EnableAppearanceOddRow = True
        Me.gvFailed.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvFailed.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvFailed.OptionsView.ShowAutoFilterRow = True
        Me.gvFailed.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvFailed.OptionsView.ShowFooter = True
        Me.gvFailed.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.gvFailed.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn122, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn146, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn147, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn112
        '
        Me.GridColumn112.Caption = "MedicareClaimHistoryGUID"
        Me.GridColumn112.FieldName = "MedicareClaimHistoryGUID"
        Me.GridColumn112.Name = "GridColumn112"
        Me.GridColumn112.OptionsColumn.AllowEdit = False
        '
        'GridColumn113
        '
        Me.GridColumn113.Caption = "Claim Type"
        Me.GridColumn113.FieldName = "ClaimType"
        Me.GridColumn113.Name = "GridColumn113"
        Me.GridColumn113.OptionsColumn.AllowEdit = False
        Me.GridColumn113.Visible = True
        Me.GridColumn113.VisibleIndex = 9
        '
        'GridColumn114
        '
        Me.GridColumn114.Caption = "Timestamp"
        Me.GridColumn114.DisplayFormat.FormatString = "g"
        Me.GridColumn114.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn114.FieldName = "RecordDateTime"
        Me.GridColumn114.Name = "GridColumn114"
        Me.GridColumn114.OptionsColumn.AllowEdit = False
        Me.GridColumn114.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.GridColumn114.Visible = True
        Me.GridColumn114.VisibleIndex = 8
        '
        'GridColumn115
        '
        Me.GridColumn115.Caption = "Client"
        Me.GridColumn115.FieldName = "Client"
        Me.GridColumn115.Name = "GridColumn115"
        Me.GridColumn115.OptionsColumn.AllowEdit = False
        Me.GridColumn115.Visible = True
        Me.GridColumn115.VisibleIndex = 10
        '
        'GridColumn116
        '
        Me.GridColumn116.Caption = "Invoice No."
        Me.GridColumn116.ColumnEdit = Me.lnkInvoiceIDx
        Me.GridColumn116.FieldName = "Invoice"
        Me.GridColumn116.Name = "GridColumn116"
        Me.GridColumn116.Visible = True
        Me.GridColumn116.VisibleIndex = 11
        '
        'GridColumn117
        '
        Me.GridColumn117.Caption = "Invoice Item"
        Me.GridColumn117.FieldName = "InvoiceItem"
        Me.GridColumn117.Name = "GridColumn117"
        Me.GridColumn117.OptionsColumn.AllowEdit = False
        Me.GridColumn117.Visible = True
        Me.GridColumn117.VisibleIndex = 13
        '
        'GridColumn118
        '
        Me.GridColumn118.Caption = "Item Code"
        Me.GridColumn118.FieldName = "ItemCode"
        Me.GridColumn118.Name = "GridColumn118"
        Me.GridColumn118.OptionsColumn.AllowEdit = False
        Me.GridColumn118.Visible = True
        Me.GridColumn118.VisibleIndex = 14
        '
        'GridColumn119
        '
        Me.GridColumn119.Caption = "Claim Amount"
        Me.GridColumn119.DisplayFormat.FormatString = "c2"
        Me.GridColumn119.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn119.FieldName = "ClaimAmount"
        Me.GridColumn119.Name = "GridColumn119"
        Me.GridColumn119.OptionsColumn.AllowEdit = False
        Me.GridColumn119.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}")})
        Me.GridColumn119.Visible = True
        Me.GridColumn119.VisibleIndex = 15
        '
        'GridColumn120
        '
        Me.GridColumn120.Caption = "Charge Amount"
        Me.GridColumn120.DisplayFormat.FormatString = "c2"
        Me.GridColumn120.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn120.FieldName = "ChargeAmount"
        Me.GridColumn120.Name = "GridColumn120"
        Me.GridColumn120.OptionsColumn.AllowEdit = False
        Me.GridColumn120.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}")})
        Me.GridColumn120.Visible = True
        Me.GridColumn120.VisibleIndex = 16
        '
        'GridColumn121
        '
        Me.GridColumn121.Caption = "Appointment"
        Me.GridColumn121.DisplayFormat.FormatString = "g"
        Me.GridColumn121.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn121.FieldName = "Appointment"
        Me.GridColumn121.Name = "GridColumn121"
        Me.GridColumn121.OptionsColumn.AllowEdit = False
        Me.GridColumn121.Visible = True
        Me.GridColumn121.VisibleIndex = 17
        '
        'GridColumn122
        '
        Me.GridColumn122.Caption = "Claim ID"
        Me.GridColumn122.ColumnEdit = Me.lnkClaimIDx
        Me.GridColumn122.FieldName = "ClaimID"
        Me.GridColumn122.Name = "GridColumn122"
        Me.GridColumn122.Visible = True
        Me.GridColumn122.VisibleIndex = 12
        '
        'GridColumn123
        '
        Me.GridColumn123.Caption = "Message"
        Me.GridColumn123.FieldName = "ClaimMessage"
        Me.GridColumn123.Name = "GridColumn123"
        Me.GridColumn123.OptionsColumn.AllowEdit = False
        Me.GridColumn123.Visible = True
        Me.GridColumn123.VisibleIndex = 18
        '
        'GridColumn124
        '
        Me.GridColumn124.Caption = "Transaction ID"
        Me.GridColumn124.FieldName = "ClaimTransactionID"
        Me.GridColumn124.Name = "GridColumn124"
        Me.GridColumn124.OptionsColumn.AllowEdit = False
        Me.GridColumn124.Visible = True
        Me.GridColumn124.VisibleIndex = 28
        '
        'GridColumn126
        '
        Me.GridColumn126.Caption = "Servicing Provider ID"
        Me.GridColumn126.FieldName = "ServicingProviderID"
        Me.GridColumn126.Name = "GridColumn126"
        Me.GridColumn126.OptionsColumn.AllowEdit = False
        Me.GridColumn126.Visible = True
        Me.GridColumn126.VisibleIndex = 26
        '
        'GridColumn127
        '
        Me.GridColumn127.Caption = "Referring Provider ID"
        Me.GridColumn127.FieldName = "ReferringProviderID"
        Me.GridColumn127.Name = "GridColumn127"
        Me.GridColumn127.OptionsColumn.AllowEdit = False
        Me.GridColumn127.Visible = True
        Me.GridColumn127.VisibleIndex = 27
        '
        'GridColumn128
        '
        Me.GridColumn128.Caption = "Referral"
        Me.GridColumn128.FieldName = "Referral"
        Me.GridColumn128.Name = "GridColumn128"
        Me.GridColumn128.OptionsColumn.AllowEdit = False
        Me.GridColumn128.Visible = True
        Me.GridColumn128.VisibleIndex = 22
        '
        'GridColumn129
        '
        Me.GridColumn129.Caption = "Last Status Check"
        Me.GridColumn129.DisplayFormat.FormatString = "g"
        Me.GridColumn129.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn129.FieldName = "LastStatusCheck"
        Me.GridColumn129.Name = "GridColumn129"
        Me.GridColumn129.OptionsColumn.AllowEdit = False
        Me.GridColumn129.Visible = True
        Me.GridColumn129.VisibleIndex = 23
        '
        'GridColumn130
        '
        Me.GridColumn130.Caption = "ItemIndex"
        Me.GridColumn130.FieldName = "ItemIndex"
        Me.GridColumn130.Name = "GridColumn130"
        Me.GridColumn130.OptionsColumn.AllowEdit = False
        '
        'GridColumn131
        '
        Me.GridColumn131.Caption = "AuthGroupID"
        Me.GridColumn131.FieldName = "AuthGroupID"
        Me.GridColumn131.Name = "GridColumn131"
        '
        'GridColumn132
        '
        Me.GridColumn132.Caption = "Check Status"
        Me.GridColumn132.ColumnEdit = Me.btnCheckStatusx
        Me.GridColumn132.Name = "GridColumn132"
        Me.GridColumn132.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn132.OptionsFilter.AllowFilter = False
        Me.GridColumn132.Visible = True
        Me.GridColumn132.VisibleIndex = 1
        '
        'GridColumn133
        '
        Me.GridColumn133.Caption = "Assessment Note Assessor"
        Me.GridColumn133.FieldName = "assessmentNoteAssessor"
        Me.GridColumn133.Name = "GridColumn133"
        Me.GridColumn133.Visible = True
        Me.GridColumn133.VisibleIndex = 3
        '
        'GridColumn134
        '
        Me.GridColumn134.Caption = "Assessment Note Code"
        Me.GridColumn134.FieldName = "assessmentNoteCode"
        Me.GridColumn134.Name = "GridColumn134"
        Me.GridColumn134.Visible = True
        Me.GridColumn134.VisibleIndex = 2
        '
        'GridColumn135
        '
        Me.GridColumn135.Caption = "Assessment Note"
        Me.GridColumn135.FieldName = "assessmentNoteNote"
        Me.GridColumn135.Name = "GridColumn135"
        Me.GridColumn135.Visible = True
        Me.GridColumn135.VisibleIndex = 24
        '
        'GridColumn136
        '
        Me.GridColumn136.Caption = "Benefit Assessor"
        Me.GridColumn136.FieldName = "benefitAssessor"
        Me.GridColumn136.Name = "GridColumn136"
        Me.GridColumn136.Visible = True
        Me.GridColumn136.VisibleIndex = 25
        '
        'GridColumn137
        '
        Me.GridColumn137.Caption = "Benefit Paid"
        Me.GridColumn137.DisplayFormat.FormatString = "c2"
        Me.GridColumn137.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn137.FieldName = "benefitBenefitPaid"
        Me.GridColumn137.Name = "GridColumn137"
        Me.GridColumn137.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}")})
        Me.GridColumn137.Visible = True
        Me.GridColumn137.VisibleIndex = 29
        '
        'GridColumn138
        '
        Me.GridColumn138.Caption = "Payment Run"
        Me.GridColumn138.FieldName = "paymentRun"
        Me.GridColumn138.Name = "GridColumn138"
        Me.GridColumn138.Visible = True
        Me.GridColumn138.VisibleIndex = 31
        '
        'colProcessClaim_Failed
        '
        Me.colProcessClaim_Failed.Caption = "Process Claim"
        Me.colProcessClaim_Failed.ColumnEdit = Me.btnProcessClaimx
        Me.colProcessClaim_Failed.Name = "colProcessClaim_Failed"
        Me.colProcessClaim_Failed.Visible = True
        Me.colProcessClaim_Failed.VisibleIndex = 19
        '
        'colProcessPayment_Failed
        '
        Me.colProcessPayment_Failed.Caption = "Process Payment"
        Me.colProcessPayment_Failed.ColumnEdit = Me.btnProcessPaymentx
        Me.colProcessPayment_Failed.Name = "colProcessPayment_Failed"
        Me.colProcessPayment_Failed.Visible = True
        Me.colProcessPayment_Failed.VisibleIndex = 20
        Me.colProcessPayment_Failed.Width = 87
        '
        'GridColumn141
        '
        Me.GridColumn141.Caption = "Practitioner"
        Me.GridColumn141.ColumnEdit = Me.ddPractitionerx
        Me.GridColumn141.FieldName = "Practitioner"
        Me.GridColumn141.Name = "GridColumn141"
        Me.GridColumn141.OptionsColumn.AllowEdit = False
        Me.GridColumn141.Visible = True
        Me.GridColumn141.VisibleIndex = 21
        '
        'GridColumn142
        '
        Me.GridColumn142.Caption = "Resubmit"
        Me.GridColumn142.ColumnEdit = Me.btnResubmitx
        Me.GridColumn142.Name = "GridColumn142"
        Me.GridColumn142.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn142.OptionsFilter.AllowFilter = False
        Me.GridColumn142.Visible = True
        Me.GridColumn142.VisibleIndex = 4
        '
        'GridColumn143
        '
        Me.GridColumn143.Caption = "ClientObject"
        Me.GridColumn143.FieldName = "ClientObject"
        Me.GridColumn143.Name = "GridColumn143"
        '
        'GridColumn144
        '
        Me.GridColumn144.Caption = "InvoiceObject"
        Me.GridColumn144.FieldName = "InvoiceObject"
        Me.GridColumn144.Name = "GridColumn144"
        '
        'GridColumn145
        '
        Me.GridColumn145.Caption = "Notes"
        Me.GridColumn145.ColumnEdit = Me.ddNotesx
        Me.GridColumn145.FieldName = "ClaimNotes"
        Me.GridColumn145.Name = "GridColumn145"
        Me.GridColumn145.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridColumn145.Visible = True
        Me.GridColumn145.VisibleIndex = 7
        '
        'GridColumn146
        '
        Me.GridColumn146.Caption = "Resubmitted"
        Me.GridColumn146.ColumnEdit = Me.chkResubmittedx
        Me.GridColumn146.FieldName = "Resubmitted"
        Me.GridColumn146.Name = "GridColumn146"
        Me.GridColumn146.OptionsColumn.AllowEdit = False
        Me.GridColumn146.Visible = True
        Me.GridColumn146.VisibleIndex = 5
        '
        'GridColumn147
        '
        Me.GridColumn147.Caption = "Resubmitted Date"
        Me.GridColumn147.ColumnEdit = Me.ddResubmittedDatex
        Me.GridColumn147.FieldName = "ResubmittedDate"
        Me.GridColumn147.Name = "GridColumn147"
        Me.GridColumn147.OptionsColumn.AllowEdit = False
        Me.GridColumn147.Visible = True
        Me.GridColumn147.VisibleIndex = 6
        Me.GridColumn147.Width = 101
        '
        'GridColumn148
        '
        Me.GridColumn148.Caption = "Payment No."
        Me.GridColumn148.ColumnEdit = Me.lnkPaymentIDx
        Me.GridColumn148.FieldName = "Payment"
        Me.GridColumn148.Name = "GridColumn148"
        Me.GridColumn148.Visible = True
        Me.GridColumn148.VisibleIndex = 30
        '
        'GridColumn75
        '
        Me.GridColumn75.Caption = "Linked To Record"
        Me.GridColumn75.ColumnEdit = Me.btnGoToLinkedRecordx
        Me.GridColumn75.FieldName = "LinkedToMedicareHistoryGuid"
        Me.GridColumn75.Name = "GridColumn75"
        Me.GridColumn75.Visible = True
        Me.GridColumn75.VisibleIndex = 32
        '
        'grdPending
        '
        Me.grdPending.DataMember = "Client"
        Me.grdPending.ExternalRepository = Me.ClaimReportRepository
        Me.grdPending.Location = New System.Drawing.Point(30, 170)
        Me.grdPending.MainView = Me.gvPending
        Me.grdPending.Name = "grdPending"
        Me.grdPending.Size = New System.Drawing.Size(1183, 192)
        Me.grdPending.TabIndex = 15
        Me.grdPending.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPending})
        '
        'gvPending
        '
        Me.gvPending.ActiveFilterString = "[ClaimStatus] = 'NEW' Or [ClaimStatus] = 'WITH MEDICARE' Or [ClaimStatus] = '' Or" & _
    " [ClaimStatus] Is Null"
        Me.gvPending.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn38, Me.GridColumn39, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn53, Me.GridColumn54, Me.GridColumn55, Me.GridColumn56, Me.GridColumn57, Me.GridColumn58, Me.GridColumn59, Me.GridColumn60, Me.GridColumn61, Me.GridColumn62, Me.GridColumn63, Me.GridColumn64, Me.colProcessClaim_Pending, Me.colProcessPayment_Pending, Me.GridColumn67, Me.GridColumn68, Me.GridColumn69, Me.GridColumn70, Me.GridColumn71, Me.GridColumn72, Me.GridColumn73, Me.GridColumn74, Me.GridColumn76, Me.GridColumn28})
        Me.gvPending.CustomizationFormBounds = New System.Drawing.Rectangle(586, 489, 216, 178)
        GridFormatRule8.Column = Me.GridColumn51
        GridFormatRule8.Name = "Format0"
        FormatConditionRuleValue10.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue10.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue10.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue10.Value1 = "NEW"
        GridFormatRule8.Rule = FormatConditionRuleValue10
        GridFormatRule9.Column = Me.GridColumn51
        GridFormatRule9.Name = "Format1"
        FormatConditionRuleValue11.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue11.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue11.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue11.Value1 = "INVALID"
        GridFormatRule9.Rule = FormatConditionRuleValue11
        GridFormatRule10.Column = Me.GridColumn51
        GridFormatRule10.Name = "Format2"
        FormatConditionRuleValue12.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue12.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue12.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue12.Value1 = "COMPLETE"
        GridFormatRule10.Rule = FormatConditionRuleValue12
        Me.gvPending.FormatRules.Add(GridFormatRule8)
        Me.gvPending.FormatRules.Add(GridFormatRule9)
        Me.gvPending.FormatRules.Add(GridFormatRule10)
        Me.gvPending.GridControl = Me.grdPending
        Me.gvPending.Name = "gvPending"
        Me.gvPending.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.gvPending.OptionsFilter.AllowFilterEditor = False
        Me.gvPending.OptionsFind.AlwaysVisible = True
        Me.gvPending.OptionsLayout.Columns.StoreAllOptions = True
        Me.gvPending.OptionsLayout.Columns.StoreAppearance = True
        Me.gvPending.OptionsLayout.LayoutVersion = "6.0"
        Me.gvPending.OptionsLayout.StoreAllOptions = True
        Me.gvPending.OptionsView.BestFitMaxRowCount = 100
        Me.gvPending.OptionsView.ColumnAutoWidth = False
        Me.gvPending.OptionsView.EnableAppearanceEvenRow = True
        Me.gvPending.OptionsView.EnableAppearanceOddRow = True
        Me.gvPending.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvPending.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvPending.OptionsView.ShowAutoFilterRow = True
        Me.gvPending.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvPending.OptionsView.ShowFooter = True
        Me.gvPending.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        '
        'GridColumn38
        '
        Me.GridColumn38.Caption = "MedicareClaimHistoryGUID"
        Me.GridColumn38.FieldName = "MedicareClaimHistoryGUID"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "Claim Type"
        Me.GridColumn39.FieldName = "ClaimType"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 5
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "Timestamp"
        Me.GridColumn40.DisplayFormat.FormatString = "g"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn40.FieldName = "RecordDateTime"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 4
        '
        'GridColumn41
        '
        Me.GridColumn41.Caption = "Client"
        Me.GridColumn41.FieldName = "Client"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 6
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "Invoice No."
        Me.GridColumn42.ColumnEdit = Me.lnkInvoiceIDx
        Me.GridColumn42.FieldName = "Invoice"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.Visible = True
        Me.GridColumn42.VisibleIndex = 7
        '
        'GridColumn43
        '
        Me.GridColumn43.Caption = "Invoice Item"
        Me.GridColumn43.FieldName = "InvoiceItem"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.OptionsColumn.AllowEdit = False
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 9
        '
        'GridColumn44
        '
        Me.GridColumn44.Caption = "Item Code"
        Me.GridColumn44.FieldName = "ItemCode"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.Visible = True
        Me.GridColumn44.VisibleIndex = 10
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Claim Amount"
        Me.GridColumn45.DisplayFormat.FormatString = "c2"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn45.FieldName = "ClaimAmount"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}")})
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 11
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "Charge Amount"
        Me.GridColumn46.DisplayFormat.FormatString = "c2"
        Me.GridColumn46.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn46.FieldName = "ChargeAmount"
        Me.GridColumn46.Name = "GridColumn46"
        Me.GridColumn46.OptionsColumn.AllowEdit = False
        Me.GridColumn46.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}")})
        Me.GridColumn46.Visible = True
        Me.GridColumn46.VisibleIndex = 12
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "Appointment"
        Me.GridColumn47.DisplayFormat.FormatString = "g"
        Me.GridColumn47.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn47.FieldName = "Appointment"
        Me.GridColumn47.Name = "GridColumn47"
        Me.GridColumn47.OptionsColumn.AllowEdit = False
        Me.GridColumn47.Visible = True
        Me.GridColumn47.VisibleIndex = 13
        '
        'GridColumn48
        '
        Me.GridColumn48.Caption = "Claim ID"
        Me.GridColumn48.ColumnEdit = Me.lnkClaimIDx
        Me.GridColumn48.FieldName = "ClaimID"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 8
        '
        'GridColumn49
        '
        Me.GridColumn49.Caption = "Message"
        Me.GridColumn49.FieldName = "ClaimMessage"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 14
        Me.GridColumn49.Width = 138
        '
        'GridColumn50
        '
        Me.GridColumn50.Caption = "Transaction ID"
        Me.GridColumn50.FieldName = "ClaimTransactionID"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 16
        '
        'GridColumn52
        '
        Me.GridColumn52.Caption = "Servicing Provider ID"
        Me.GridColumn52.FieldName = "ServicingProviderID"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.AllowEdit = False
        Me.GridColumn52.Visible = True
        Me.GridColumn52.VisibleIndex = 17
        '
        'GridColumn53
        '
        Me.GridColumn53.Caption = "Referring Provider ID"
        Me.GridColumn53.FieldName = "ReferringProviderID"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.OptionsColumn.AllowEdit = False
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 18
        '
        'GridColumn54
        '
        Me.GridColumn54.Caption = "Referral"
        Me.GridColumn54.FieldName = "Referral"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.Visible = True
        Me.GridColumn54.VisibleIndex = 19
        '
        'GridColumn55
        '
        Me.GridColumn55.Caption = "Last Status Check"
        Me.GridColumn55.DisplayFormat.FormatString = "g"
        Me.GridColumn55.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn55.FieldName = "LastStatusCheck"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.OptionsColumn.AllowEdit = False
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 20
        '
        'GridColumn56
        '
        Me.GridColumn56.Caption = "ItemIndex"
        Me.GridColumn56.FieldName = "ItemIndex"
        Me.GridColumn56.Name = "GridColumn56"
        Me.GridColumn56.OptionsColumn.AllowEdit = False
        '
        'GridColumn57
        '
        Me.GridColumn57.Caption = "AuthGroupID"
        Me.GridColumn57.FieldName = "AuthGroupID"
        Me.GridColumn57.Name = "GridColumn57"
        '
        'GridColumn58
        '
        Me.GridColumn58.Caption = "Check Status"
        Me.GridColumn58.ColumnEdit = Me.btnCheckStatusx
        Me.GridColumn58.Name = "GridColumn58"
        Me.GridColumn58.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn58.OptionsFilter.AllowFilter = False
        Me.GridColumn58.Visible = True
        Me.GridColumn58.VisibleIndex = 1
        '
        'GridColumn59
        '
        Me.GridColumn59.Caption = "Assessment Note Assessor"
        Me.GridColumn59.FieldName = "assessmentNoteAssessor"
        Me.GridColumn59.Name = "GridColumn59"
        Me.GridColumn59.Visible = True
        Me.GridColumn59.VisibleIndex = 25
        '
        'GridColumn60
        '
        Me.GridColumn60.Caption = "Assessment Note Code"
        Me.GridColumn60.FieldName = "assessmentNoteCode"
        Me.GridColumn60.Name = "GridColumn60"
        Me.GridColumn60.Visible = True
        Me.GridColumn60.VisibleIndex = 24
        '
        'GridColumn61
        '
        Me.GridColumn61.Caption = "Assessment Note"
        Me.GridColumn61.FieldName = "assessmentNoteNote"
        Me.GridColumn61.Name = "GridColumn61"
        Me.GridColumn61.Visible = True
        Me.GridColumn61.VisibleIndex = 21
        '
        'GridColumn62
        '
        Me.GridColumn62.Caption = "Benefit Assessor"
        Me.GridColumn62.FieldName = "benefitAssessor"
        Me.GridColumn62.Name = "GridColumn62"
        Me.GridColumn62.Visible = True
        Me.GridColumn62.VisibleIndex = 22
        '
        'GridColumn63
        '
        Me.GridColumn63.Caption = "Benefit Paid"
        Me.GridColumn63.DisplayFormat.FormatString = "c2"
        Me.GridColumn63.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn63.FieldName = "benefitBenefitPaid"
        Me.GridColumn63.Name = "GridColumn63"
        Me.GridColumn63.OptionsColumn.AllowEdit = False
        Me.GridColumn63.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}")})
        Me.GridColumn63.Visible = True
        Me.GridColumn63.VisibleIndex = 23
        '
        'GridColumn64
        '
        Me.GridColumn64.Caption = "Payment Run"
        Me.GridColumn64.FieldName = "paymentRun"
        Me.GridColumn64.Name = "GridColumn64"
        Me.GridColumn64.Visible = True
        Me.GridColumn64.VisibleIndex = 26
        '
        'colProcessClaim_Pending
        '
        Me.colProcessClaim_Pending.Caption = "Process Claim"
        Me.colProcessClaim_Pending.ColumnEdit = Me.btnProcessClaimx
        Me.colProcessClaim_Pending.Name = "colProcessClaim_Pending"
        Me.colProcessClaim_Pending.Visible = True
        Me.colProcessClaim_Pending.VisibleIndex = 2
        '
        'colProcessPayment_Pending
        '
        Me.colProcessPayment_Pending.Caption = "Process Payment"
        Me.colProcessPayment_Pending.ColumnEdit = Me.btnProcessPaymentx
        Me.colProcessPayment_Pending.Name = "colProcessPayment_Pending"
        Me.colProcessPayment_Pending.Visible = True
        Me.colProcessPayment_Pending.VisibleIndex = 3
        Me.colProcessPayment_Pending.Width = 93
        '
        'GridColumn67
        '
        Me.GridColumn67.Caption = "Practitioner"
        Me.GridColumn67.ColumnEdit = Me.ddPractitionerx
        Me.GridColumn67.FieldName = "Practitioner"
        Me.GridColumn67.Name = "GridColumn67"
        Me.GridColumn67.OptionsColumn.AllowEdit = False
        Me.GridColumn67.Visible = True
        Me.GridColumn67.VisibleIndex = 15
        Me.GridColumn67.Width = 97
        '
        'GridColumn68
        '
        Me.GridColumn68.Caption = "Resubmit"
        Me.GridColumn68.ColumnEdit = Me.btnResubmitx
        Me.GridColumn68.Name = "GridColumn68"
        Me.GridColumn68.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn68.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn68.OptionsFilter.AllowFilter = False
        '
        'GridColumn69
        '
        Me.GridColumn69.Caption = "ClientObject"
        Me.GridColumn69.FieldName = "ClientObject"
        Me.GridColumn69.Name = "GridColumn69"
        '
        'GridColumn70
        '
        Me.GridColumn70.Caption = "InvoiceObject"
        Me.GridColumn70.FieldName = "InvoiceObject"
        Me.GridColumn70.Name = "GridColumn70"
        '
        'GridColumn71
        '
        Me.GridColumn71.Caption = "Notes"
        Me.GridColumn71.ColumnEdit = Me.ddNotesx
        Me.GridColumn71.FieldName = "ClaimNotes"
        Me.GridColumn71.Name = "GridColumn71"
        Me.GridColumn71.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridColumn71.Visible = True
        Me.GridColumn71.VisibleIndex = 27
        '
        'GridColumn72
        '
        Me.GridColumn72.Caption = "Resubmitted"
        Me.GridColumn72.ColumnEdit = Me.chkResubmittedx
        Me.GridColumn72.FieldName = "Resubmitted"
        Me.GridColumn72.Name = "GridColumn72"
        Me.GridColumn72.OptionsColumn.AllowEdit = False
        Me.GridColumn72.Visible = True
        Me.GridColumn72.VisibleIndex = 28
        '
        'GridColumn73
        '
        Me.GridColumn73.Caption = "Resubmitted Date"
        Me.GridColumn73.ColumnEdit = Me.ddResubmittedDatex
        Me.GridColumn73.FieldName = "ResubmittedDate"
        Me.GridColumn73.Name = "GridColumn73"
        Me.GridColumn73.OptionsColumn.AllowEdit = False
        Me.GridColumn73.Visible = True
        Me.GridColumn73.VisibleIndex = 29
        '
        'GridColumn74
        '
        Me.GridColumn74.Caption = "Payment No."
        Me.GridColumn74.ColumnEdit = Me.lnkPaymentIDx
        Me.GridColumn74.FieldName = "Payment"
        Me.GridColumn74.Name = "GridColumn74"
        Me.GridColumn74.Visible = True
        Me.GridColumn74.VisibleIndex = 30
        '
        'GridColumn76
        '
        Me.GridColumn76.Caption = "Linked To Record"
        Me.GridColumn76.ColumnEdit = Me.btnGoToLinkedRecordx
        Me.GridColumn76.FieldName = "LinkedToMedicareHistoryGuid"
        Me.GridColumn76.Name = "GridColumn76"
        Me.GridColumn76.Visible = True
        Me.GridColumn76.VisibleIndex = 31
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "Manual Decline"
        Me.GridColumn28.ColumnEdit = Me.btnVoid
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn28.OptionsFilter.AllowFilter = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 32
        '
        'grdComplete
        '
        Me.grdComplete.DataMember = "Client"
        Me.grdComplete.ExternalRepository = Me.ClaimReportRepository
        Me.grdComplete.Location = New System.Drawing.Point(30, 170)
        Me.grdComplete.MainView = Me.gvComplete
        Me.grdComplete.Name = "grdComplete"
        Me.grdComplete.Size = New System.Drawing.Size(1183, 192)
        Me.grdComplete.TabIndex = 14
        Me.grdComplete.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvComplete})
        '
        'gvComplete
        '
        Me.gvComplete.ActiveFilterString = "[ClaimStatus] = 'COMPLETE' Or [ClaimStatus] = 'PROCESSED'"
        Me.gvComplete.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22, Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.colProcessClaim_Complete, Me.colProcessPayment_Complete, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33, Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn77, Me.GridColumn29})
        Me.gvComplete.CustomizationFormBounds = New System.Drawing.Rectangle(586, 489, 216, 178)
        GridFormatRule11.Column = Me.GridColumn14
        GridFormatRule11.Name = "Format0"
        FormatConditionRuleValue13.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue13.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue13.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue13.Value1 = "NEW"
        GridFormatRule11.Rule = FormatConditionRuleValue13
        GridFormatRule12.Column = Me.GridColumn14
        GridFormatRule12.Name = "Format1"
        FormatConditionRuleValue14.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue14.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue14.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue14.Value1 = "INVALID"
        GridFormatRule12.Rule = FormatConditionRuleValue14
        GridFormatRule13.Column = Me.GridColumn14
        GridFormatRule13.Name = "Format2"
        FormatConditionRuleValue15.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue15.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue15.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue15.Value1 = "COMPLETE"
        GridFormatRule13.Rule = FormatConditionRuleValue15
        Me.gvComplete.FormatRules.Add(GridFormatRule11)
        Me.gvComplete.FormatRules.Add(GridFormatRule12)
        Me.gvComplete.FormatRules.Add(GridFormatRule13)
        Me.gvComplete.GridControl = Me.grdComplete
        Me.gvComplete.Name = "gvComplete"
        Me.gvComplete.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.gvComplete.OptionsFilter.AllowFilterEditor = False
        Me.gvComplete.OptionsFind.AlwaysVisible = True
        Me.gvComplete.OptionsLayout.Columns.StoreAllOptions = True
        Me.gvComplete.OptionsLayout.Columns.StoreAppearance = True
        Me.gvComplete.OptionsLayout.LayoutVersion = "6.0"
        Me.gvComplete.OptionsLayout.StoreAllOptions = True
        Me.gvComplete.OptionsView.BestFitMaxRowCount = 100
        Me.gvComplete.OptionsView.ColumnAutoWidth = False
        Me.gvComplete.OptionsView.EnableAppearanceEvenRow = True
        Me.gvComplete.OptionsView.EnableAppearanceOddRow = True
        Me.gvComplete.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvComplete.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvComplete.OptionsView.ShowAutoFilterRow = True
        Me.gvComplete.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvComplete.OptionsView.ShowFooter = True
        Me.gvComplete.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.gvComplete.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn2, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "MedicareClaimHistoryGUID"
        Me.GridColumn1.FieldName = "MedicareClaimHistoryGUID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Claim Type"
        Me.GridColumn2.FieldName = "ClaimType"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 5
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Timestamp"
        Me.GridColumn3.DisplayFormat.FormatString = "g"
        Me.GridColumn3.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn3.FieldName = "RecordDateTime"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 4
        Me.GridColumn3.Width = 128
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Client"
        Me.GridColumn4.FieldName = "Client"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 6
        Me.GridColumn4.Width = 107
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Invoice No."
        Me.GridColumn5.ColumnEdit = Me.lnkInvoiceIDx
        Me.GridColumn5.FieldName = "Invoice"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 7
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Invoice Item"
        Me.GridColumn6.FieldName = "InvoiceItem"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 9
        Me.GridColumn6.Width = 218
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Item Code"
        Me.GridColumn7.FieldName = "ItemCode"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 10
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Claim Amount"
        Me.GridColumn8.DisplayFormat.FormatString = "c2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "ClaimAmount"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 3
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Charge Amount"
        Me.GridColumn9.DisplayFormat.FormatString = "c2"
        Me.GridColumn9.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn9.FieldName = "ChargeAmount"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}")})
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 11
        Me.GridColumn9.Width = 91
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Appointment"
        Me.GridColumn10.DisplayFormat.FormatString = "g"
        Me.GridColumn10.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn10.FieldName = "Appointment"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 12
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Claim ID"
        Me.GridColumn11.ColumnEdit = Me.lnkClaimIDx
        Me.GridColumn11.FieldName = "ClaimID"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 8
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Message"
        Me.GridColumn12.FieldName = "ClaimMessage"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 14
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Transaction ID"
        Me.GridColumn13.FieldName = "ClaimTransactionID"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 15
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "Servicing Provider ID"
        Me.GridColumn15.FieldName = "ServicingProviderID"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.Visible = True
        Me.GridColumn15.VisibleIndex = 16
        Me.GridColumn15.Width = 123
        '
        'GridColumn16
        '
        Me.GridColumn16.Caption = "Referring Provider ID"
        Me.GridColumn16.FieldName = "ReferringProviderID"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 17
        Me.GridColumn16.Width = 120
        '
        'GridColumn17
        '
        Me.GridColumn17.Caption = "Referral"
        Me.GridColumn17.FieldName = "Referral"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 18
        '
        'GridColumn18
        '
        Me.GridColumn18.Caption = "Last Status Check"
        Me.GridColumn18.DisplayFormat.FormatString = "g"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn18.FieldName = "LastStatusCheck"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 19
        Me.GridColumn18.Width = 136
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "ItemIndex"
        Me.GridColumn19.FieldName = "ItemIndex"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "AuthGroupID"
        Me.GridColumn20.FieldName = "AuthGroupID"
        Me.GridColumn20.Name = "GridColumn20"
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Check Status"
        Me.GridColumn21.ColumnEdit = Me.btnCheckStatusx
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn21.OptionsFilter.AllowFilter = False
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 20
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "Assessment Note Assessor"
        Me.GridColumn22.FieldName = "assessmentNoteAssessor"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.Visible = True
        Me.GridColumn22.VisibleIndex = 25
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "Assessment Note Code"
        Me.GridColumn23.FieldName = "assessmentNoteCode"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.Visible = True
        Me.GridColumn23.VisibleIndex = 24
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Assessment Note"
        Me.GridColumn24.FieldName = "assessmentNoteNote"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 21
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "Benefit Assessor"
        Me.GridColumn25.FieldName = "benefitAssessor"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.Visible = True
        Me.GridColumn25.VisibleIndex = 13
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "Benefit Paid"
        Me.GridColumn26.DisplayFormat.FormatString = "c2"
        Me.GridColumn26.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn26.FieldName = "benefitBenefitPaid"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowEdit = False
        Me.GridColumn26.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}")})
        Me.GridColumn26.Visible = True
        Me.GridColumn26.VisibleIndex = 2
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "Payment Run"
        Me.GridColumn27.FieldName = "paymentRun"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 1
        '
        'colProcessClaim_Complete
        '
        Me.colProcessClaim_Complete.Caption = "Process Claim"
        Me.colProcessClaim_Complete.ColumnEdit = Me.btnProcessClaimx
        Me.colProcessClaim_Complete.Name = "colProcessClaim_Complete"
        Me.colProcessClaim_Complete.Visible = True
        Me.colProcessClaim_Complete.VisibleIndex = 22
        '
        'colProcessPayment_Complete
        '
        Me.colProcessPayment_Complete.Caption = "Process Payment"
        Me.colProcessPayment_Complete.ColumnEdit = Me.btnProcessPaymentx
        Me.colProcessPayment_Complete.Name = "colProcessPayment_Complete"
        Me.colProcessPayment_Complete.Visible = True
        Me.colProcessPayment_Complete.VisibleIndex = 23
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "Practitioner"
        Me.GridColumn30.ColumnEdit = Me.ddPractitionerx
        Me.GridColumn30.FieldName = "Practitioner"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 26
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "Resubmit"
        Me.GridColumn31.ColumnEdit = Me.btnResubmitx
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumn31.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn31.OptionsFilter.AllowFilter = False
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "ClientObject"
        Me.GridColumn32.FieldName = "ClientObject"
        Me.GridColumn32.Name = "GridColumn32"
        '
        'GridColumn33
        '
        Me.GridColumn33.Caption = "InvoiceObject"
        Me.GridColumn33.FieldName = "InvoiceObject"
        Me.GridColumn33.Name = "GridColumn33"
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "Notes"
        Me.GridColumn34.ColumnEdit = Me.ddNotesx
        Me.GridColumn34.FieldName = "ClaimNotes"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 27
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Resubmitted"
        Me.GridColumn35.ColumnEdit = Me.chkResubmittedx
        Me.GridColumn35.FieldName = "Resubmitted"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.Visible = True
        Me.GridColumn35.VisibleIndex = 28
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "Resubmitted Date"
        Me.GridColumn36.ColumnEdit = Me.ddResubmittedDatex
        Me.GridColumn36.FieldName = "ResubmittedDate"
        Me.GridColumn36.Name = "GridColumn36"
        Me.GridColumn36.OptionsColumn.AllowEdit = False
        Me.GridColumn36.Visible = True
        Me.GridColumn36.VisibleIndex = 29
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "Payment No."
        Me.GridColumn37.ColumnEdit = Me.lnkPaymentIDx
        Me.GridColumn37.FieldName = "Payment"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.Visible = True
        Me.GridColumn37.VisibleIndex = 30
        '
        'GridColumn77
        '
        Me.GridColumn77.Caption = "Link to Record"
        Me.GridColumn77.ColumnEdit = Me.btnGoToLinkedRecordx
        Me.GridColumn77.FieldName = "LinkedToMedicareHistoryGuid"
        Me.GridColumn77.Name = "GridColumn77"
        Me.GridColumn77.Visible = True
        Me.GridColumn77.VisibleIndex = 31
        '
        'GridColumn29
        '
        Me.GridColumn29.Caption = "Manual Decline"
        Me.GridColumn29.ColumnEdit = Me.btnVoid
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn29.OptionsFilter.AllowFilter = False
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 32
        '
        'btnCheckStatusAll
        '
        Me.btnCheckStatusAll.Location = New System.Drawing.Point(1049, 90)
        Me.btnCheckStatusAll.Name = "btnCheckStatusAll"
        Me.btnCheckStatusAll.Size = New System.Drawing.Size(170, 22)
        Me.btnCheckStatusAll.StyleController = Me.LayoutControl1
        Me.btnCheckStatusAll.TabIndex = 13
        Me.btnCheckStatusAll.Text = "Check Status (All)"
        '
        'chkFilter
        '
        Me.chkFilter.Location = New System.Drawing.Point(1049, 116)
        Me.chkFilter.Name = "chkFilter"
        Me.chkFilter.Properties.Caption = "Show/Hide Autofilter Row"
        Me.chkFilter.Size = New System.Drawing.Size(170, 19)
        Me.chkFilter.StyleController = Me.LayoutControl1
        Me.chkFilter.TabIndex = 12
        '
        'btnGetData
        '
        Me.btnGetData.Location = New System.Drawing.Point(1049, 64)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(170, 22)
        Me.btnGetData.StyleController = Me.LayoutControl1
        Me.btnGetData.TabIndex = 9
        Me.btnGetData.Text = "Get data..."
        '
        'rgrpDate
        '
        Me.rgrpDate.EditValue = 100
        Me.rgrpDate.Location = New System.Drawing.Point(57, 64)
        Me.rgrpDate.Name = "rgrpDate"
        Me.rgrpDate.Properties.Columns = 4
        Me.rgrpDate.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(100, "Today"), New DevExpress.XtraEditors.Controls.RadioGroupItem(101, "Yesterday"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Last Month"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Last 3 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Last 6 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(12, "Last 12 mths"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "All"), New DevExpress.XtraEditors.Controls.RadioGroupItem(102, "Selected Range")})
        Me.rgrpDate.Size = New System.Drawing.Size(988, 48)
        Me.rgrpDate.StyleController = Me.LayoutControl1
        Me.rgrpDate.TabIndex = 8
        '
        'btnExcel
        '
        Me.btnExcel.Image = My.Resources.Resources.excel16
        Me.btnExcel.Location = New System.Drawing.Point(836, 384)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(238, 22)
        Me.btnExcel.StyleController = Me.LayoutControl1
        ToolTipTitleItem11.Appearance.Image = My.Resources.Resources.excel16
        ToolTipTitleItem11.Appearance.Options.UseImage = True
        ToolTipTitleItem11.Image = My.Resources.Resources.excel16
        ToolTipTitleItem11.Text = "Export to Excel"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Exports the list as shown above."
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.btnExcel.SuperTip = SuperToolTip11
        Me.btnExcel.TabIndex = 7
        Me.btnExcel.Text = "Output to Excel"
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.cancel_16
        Me.btnClose.Location = New System.Drawing.Point(1078, 384)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(153, 22)
        Me.btnClose.StyleController = Me.LayoutControl1
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Cancel"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Image = My.Resources.Resources.printer_16
        Me.btnPrintPreview.Location = New System.Drawing.Point(597, 384)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(235, 22)
        Me.btnPrintPreview.StyleController = Me.LayoutControl1
        Me.btnPrintPreview.TabIndex = 5
        Me.btnPrintPreview.Text = "Print Preview"
        '
        'grdAll
        '
        Me.grdAll.DataMember = "Client"
        Me.grdAll.ExternalRepository = Me.ClaimReportRepository
        Me.grdAll.Location = New System.Drawing.Point(30, 170)
        Me.grdAll.MainView = Me.gvAll
        Me.grdAll.Name = "grdAll"
        Me.grdAll.Size = New System.Drawing.Size(1183, 192)
        Me.grdAll.TabIndex = 4
        Me.grdAll.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAll})
        '
        'gvAll
        '
        Me.gvAll.Appearance.FocusedRow.BorderColor = System.Drawing.Color.Red
        Me.gvAll.Appearance.FocusedRow.Options.UseBorderColor = True
        Me.gvAll.Appearance.SelectedRow.BorderColor = System.Drawing.Color.Red
        Me.gvAll.Appearance.SelectedRow.Options.UseBorderColor = True
        Me.gvAll.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colMedicareClaimHistoryGUID, Me.colClaimType, Me.colRecordDateTime, Me.colClient, Me.colInvoice, Me.colInvoiceItem, Me.colItemCode, Me.colClaimAmount, Me.colChargeAmount, Me.colAppointment, Me.colClaimID, Me.colClaimMessage, Me.colClaimTransactionID, Me.colClaimStatus, Me.colServicingProviderID, Me.colReferringProviderID, Me.colReferral, Me.colLastStatusCheck, Me.colItemIndex, Me.colAuthGroupID, Me.colCheckStatus, Me.colAssessmentNoteAssessor, Me.colAssessmentNoteCode, Me.colAssessmentNoteNote, Me.colBenefitAssessor, Me.colBenefitBenefitPaid, Me.colPaymentRun, Me.colDebugProcessClaim, Me.colDebugProcessPayment, Me.colPractitioner, Me.colResubmit, Me.colClientObject, Me.colInvoiceObject, Me.colClaimNotes, Me.colResubmitted, Me.colResubmittedDate, Me.colPayment, Me.colLinkedToMedicareHistoryGuid})
        Me.gvAll.CustomizationFormBounds = New System.Drawing.Rectangle(586, 489, 216, 178)
        GridFormatRule14.Column = Me.colClaimStatus
        GridFormatRule14.Name = "Format0"
        FormatConditionRuleValue16.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        FormatConditionRuleValue16.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue16.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue16.Value1 = "NEW"
        GridFormatRule14.Rule = FormatConditionRuleValue16
        GridFormatRule15.Column = Me.colClaimStatus
        GridFormatRule15.Name = "Format1"
        FormatConditionRuleValue17.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue17.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue17.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue17.Value1 = "INVALID"
        GridFormatRule15.Rule = FormatConditionRuleValue17
        GridFormatRule16.Column = Me.colClaimStatus
        GridFormatRule16.Name = "Format2"
        FormatConditionRuleValue18.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        FormatConditionRuleValue18.Appearance.Options.UseBackColor = True
        FormatConditionRuleValue18.Condition = DevExpress.XtraEditors.FormatCondition.Equal
        FormatConditionRuleValue18.Value1 = "COMPLETE"
        GridFormatRule16.Rule = FormatConditionRuleValue18
        Me.gvAll.FormatRules.Add(GridFormatRule14)
        Me.gvAll.FormatRules.Add(GridFormatRule15)
        Me.gvAll.FormatRules.Add(GridFormatRule16)
        Me.gvAll.GridControl = Me.grdAll
        Me.gvAll.Name = "gvAll"
        Me.gvAll.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.gvAll.OptionsFind.AlwaysVisible = True
        Me.gvAll.OptionsFind.ShowCloseButton = False
        Me.gvAll.OptionsLayout.Columns.StoreAllOptions = True
        Me.gvAll.OptionsLayout.Columns.StoreAppearance = True
        Me.gvAll.OptionsLayout.LayoutVersion = "6.0"
        Me.gvAll.OptionsLayout.StoreAllOptions = True
        Me.gvAll.OptionsView.BestFitMaxRowCount = 100
        Me.gvAll.OptionsView.ColumnAutoWidth = False
        Me.gvAll.OptionsView.EnableAppearanceEvenRow = True
        Me.gvAll.OptionsView.EnableAppearanceOddRow = True
        Me.gvAll.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.gvAll.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.gvAll.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvAll.OptionsView.ShowFooter = True
        Me.gvAll.OptionsView.ShowGroupPanelColumnsAsSingleRow = True
        Me.gvAll.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colClaimStatus, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colMedicareClaimHistoryGUID
        '
        Me.colMedicareClaimHistoryGUID.Caption = "MedicareClaimHistoryGUID"
        Me.colMedicareClaimHistoryGUID.FieldName = "MedicareClaimHistoryGUID"
        Me.colMedicareClaimHistoryGUID.Name = "colMedicareClaimHistoryGUID"
        Me.colMedicareClaimHistoryGUID.OptionsColumn.AllowEdit = False
        '
        'colClaimType
        '
        Me.colClaimType.Caption = "Claim Type"
        Me.colClaimType.FieldName = "ClaimType"
        Me.colClaimType.Name = "colClaimType"
        Me.colClaimType.OptionsColumn.AllowEdit = False
        Me.colClaimType.Visible = True
        Me.colClaimType.VisibleIndex = 2
        '
        'colRecordDateTime
        '
        Me.colRecordDateTime.Caption = "Timestamp"
        Me.colRecordDateTime.DisplayFormat.FormatString = "g"
        Me.colRecordDateTime.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colRecordDateTime.FieldName = "RecordDateTime"
        Me.colRecordDateTime.Name = "colRecordDateTime"
        Me.colRecordDateTime.OptionsColumn.AllowEdit = False
        Me.colRecordDateTime.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)})
        Me.colRecordDateTime.Visible = True
        Me.colRecordDateTime.VisibleIndex = 1
        Me.colRecordDateTime.Width = 115
        '
        'colClient
        '
        Me.colClient.Caption = "Client"
        Me.colClient.FieldName = "Client"
        Me.colClient.Name = "colClient"
        Me.colClient.OptionsColumn.AllowEdit = False
        Me.colClient.Visible = True
        Me.colClient.VisibleIndex = 3
        '
        'colInvoice
        '
        Me.colInvoice.Caption = "Invoice No."
        Me.colInvoice.ColumnEdit = Me.lnkInvoiceIDx
        Me.colInvoice.FieldName = "Invoice"
        Me.colInvoice.Name = "colInvoice"
        Me.colInvoice.Visible = True
        Me.colInvoice.VisibleIndex = 4
        '
        'colInvoiceItem
        '
        Me.colInvoiceItem.Caption = "Invoice Item"
        Me.colInvoiceItem.FieldName = "InvoiceItem"
        Me.colInvoiceItem.Name = "colInvoiceItem"
        Me.colInvoiceItem.OptionsColumn.AllowEdit = False
        Me.colInvoiceItem.Visible = True
        Me.colInvoiceItem.VisibleIndex = 6
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "Item Code"
        Me.colItemCode.FieldName = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.OptionsColumn.AllowEdit = False
        Me.colItemCode.Visible = True
        Me.colItemCode.VisibleIndex = 7
        '
        'colClaimAmount
        '
        Me.colClaimAmount.Caption = "Claim Amount"
        Me.colClaimAmount.DisplayFormat.FormatString = "c2"
        Me.colClaimAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colClaimAmount.FieldName = "ClaimAmount"
        Me.colClaimAmount.Name = "colClaimAmount"
        Me.colClaimAmount.OptionsColumn.AllowEdit = False
        Me.colClaimAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ClaimAmount", "{0:c2}")})
        Me.colClaimAmount.Visible = True
        Me.colClaimAmount.VisibleIndex = 8
        '
        'colChargeAmount
        '
        Me.colChargeAmount.Caption = "Charge Amount"
        Me.colChargeAmount.DisplayFormat.FormatString = "c2"
        Me.colChargeAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colChargeAmount.FieldName = "ChargeAmount"
        Me.colChargeAmount.Name = "colChargeAmount"
        Me.colChargeAmount.OptionsColumn.AllowEdit = False
        Me.colChargeAmount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ChargeAmount", "{0:c2}")})
        Me.colChargeAmount.Visible = True
        Me.colChargeAmount.VisibleIndex = 9
        '
        'colAppointment
        '
        Me.colAppointment.Caption = "Appointment"
        Me.colAppointment.DisplayFormat.FormatString = "g"
        Me.colAppointment.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colAppointment.FieldName = "Appointment"
        Me.colAppointment.Name = "colAppointment"
        Me.colAppointment.OptionsColumn.AllowEdit = False
        Me.colAppointment.Visible = True
        Me.colAppointment.VisibleIndex = 10
        '
        'colClaimID
        '
        Me.colClaimID.Caption = "Claim ID"
        Me.colClaimID.ColumnEdit = Me.lnkClaimIDx
        Me.colClaimID.FieldName = "ClaimID"
        Me.colClaimID.Name = "colClaimID"
        Me.colClaimID.Visible = True
        Me.colClaimID.VisibleIndex = 5
        '
        'colClaimMessage
        '
        Me.colClaimMessage.Caption = "Message"
        Me.colClaimMessage.FieldName = "ClaimMessage"
        Me.colClaimMessage.Name = "colClaimMessage"
        Me.colClaimMessage.OptionsColumn.AllowEdit = False
        Me.colClaimMessage.Visible = True
        Me.colClaimMessage.VisibleIndex = 11
        '
        'colClaimTransactionID
        '
        Me.colClaimTransactionID.Caption = "Transaction ID"
        Me.colClaimTransactionID.FieldName = "ClaimTransactionID"
        Me.colClaimTransactionID.Name = "colClaimTransactionID"
        Me.colClaimTransactionID.OptionsColumn.AllowEdit = False
        Me.colClaimTransactionID.Visible = True
        Me.colClaimTransactionID.VisibleIndex = 12
        '
        'colServicingProviderID
        '
        Me.colServicingProviderID.Caption = "Servicing Provider ID"
        Me.colServicingProviderID.FieldName = "ServicingProviderID"
        Me.colServicingProviderID.Name = "colServicingProviderID"
        Me.colServicingProviderID.OptionsColumn.AllowEdit = False
        Me.colServicingProviderID.Visible = True
        Me.colServicingProviderID.VisibleIndex = 13
        '
        'colReferringProviderID
        '
        Me.colReferringProviderID.Caption = "Referring Provider ID"
        Me.colReferringProviderID.FieldName = "ReferringProviderID"
        Me.colReferringProviderID.Name = "colReferringProviderID"
        Me.colReferringProviderID.OptionsColumn.AllowEdit = False
        Me.colReferringProviderID.Visible = True
        Me.colReferringProviderID.VisibleIndex = 14
        '
        'colReferral
        '
        Me.colReferral.Caption = "Referral"
        Me.colReferral.FieldName = "Referral"
        Me.colReferral.Name = "colReferral"
        Me.colReferral.OptionsColumn.AllowEdit = False
        Me.colReferral.Visible = True
        Me.colReferral.VisibleIndex = 15
        '
        'colLastStatusCheck
        '
        Me.colLastStatusCheck.Caption = "Last Status Check"
        Me.colLastStatusCheck.DisplayFormat.FormatString = "g"
        Me.colLastStatusCheck.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colLastStatusCheck.FieldName = "LastStatusCheck"
        Me.colLastStatusCheck.Name = "colLastStatusCheck"
        Me.colLastStatusCheck.OptionsColumn.AllowEdit = False
        Me.colLastStatusCheck.Visible = True
        Me.colLastStatusCheck.VisibleIndex = 16
        '
        'colItemIndex
        '
        Me.colItemIndex.Caption = "ItemIndex"
        Me.colItemIndex.FieldName = "ItemIndex"
        Me.colItemIndex.Name = "colItemIndex"
        Me.colItemIndex.OptionsColumn.AllowEdit = False
        '
        'colAuthGroupID
        '
        Me.colAuthGroupID.Caption = "AuthGroupID"
        Me.colAuthGroupID.FieldName = "AuthGroupID"
        Me.colAuthGroupID.Name = "colAuthGroupID"
        '
        'colAssessmentNoteAssessor
        '
        Me.colAssessmentNoteAssessor.Caption = "Assessment Note Assessor"
        Me.colAssessmentNoteAssessor.FieldName = "assessmentNoteAssessor"
        Me.colAssessmentNoteAssessor.Name = "colAssessmentNoteAssessor"
        Me.colAssessmentNoteAssessor.Visible = True
        Me.colAssessmentNoteAssessor.VisibleIndex = 24
        '
        'colAssessmentNoteCode
        '
        Me.colAssessmentNoteCode.Caption = "Assessment Note Code"
        Me.colAssessmentNoteCode.FieldName = "assessmentNoteCode"
        Me.colAssessmentNoteCode.Name = "colAssessmentNoteCode"
        Me.colAssessmentNoteCode.Visible = True
        Me.colAssessmentNoteCode.VisibleIndex = 23
        '
        'colAssessmentNoteNote
        '
        Me.colAssessmentNoteNote.Caption = "Assessment Note"
        Me.colAssessmentNoteNote.FieldName = "assessmentNoteNote"
        Me.colAssessmentNoteNote.Name = "colAssessmentNoteNote"
        Me.colAssessmentNoteNote.Visible = True
        Me.colAssessmentNoteNote.VisibleIndex = 18
        '
        'colBenefitAssessor
        '
        Me.colBenefitAssessor.Caption = "Benefit Assessor"
        Me.colBenefitAssessor.FieldName = "benefitAssessor"
        Me.colBenefitAssessor.Name = "colBenefitAssessor"
        Me.colBenefitAssessor.Visible = True
        Me.colBenefitAssessor.VisibleIndex = 19
        '
        'colBenefitBenefitPaid
        '
        Me.colBenefitBenefitPaid.Caption = "Benefit Paid"
        Me.colBenefitBenefitPaid.DisplayFormat.FormatString = "c2"
        Me.colBenefitBenefitPaid.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colBenefitBenefitPaid.FieldName = "benefitBenefitPaid"
        Me.colBenefitBenefitPaid.Name = "colBenefitBenefitPaid"
        Me.colBenefitBenefitPaid.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "benefitBenefitPaid", "{0:c2}")})
        Me.colBenefitBenefitPaid.Visible = True
        Me.colBenefitBenefitPaid.VisibleIndex = 20
        '
        'colPaymentRun
        '
        Me.colPaymentRun.Caption = "Payment Run"
        Me.colPaymentRun.FieldName = "paymentRun"
        Me.colPaymentRun.Name = "colPaymentRun"
        Me.colPaymentRun.Visible = True
        Me.colPaymentRun.VisibleIndex = 25
        '
        'colDebugProcessClaim
        '
        Me.colDebugProcessClaim.Caption = "Process Claim"
        Me.colDebugProcessClaim.ColumnEdit = Me.btnProcessClaimx
        Me.colDebugProcessClaim.Name = "colDebugProcessClaim"
        Me.colDebugProcessClaim.Visible = True
        Me.colDebugProcessClaim.VisibleIndex = 21
        '
        'colDebugProcessPayment
        '
        Me.colDebugProcessPayment.Caption = "Process Payment"
        Me.colDebugProcessPayment.ColumnEdit = Me.btnProcessPaymentx
        Me.colDebugProcessPayment.Name = "colDebugProcessPayment"
        Me.colDebugProcessPayment.Visible = True
        Me.colDebugProcessPayment.VisibleIndex = 22
        '
        'colPractitioner
        '
        Me.colPractitioner.Caption = "Practitioner"
        Me.colPractitioner.ColumnEdit = Me.ddPractitionerx
        Me.colPractitioner.FieldName = "Practitioner"
        Me.colPractitioner.Name = "colPractitioner"
        Me.colPractitioner.OptionsColumn.AllowEdit = False
        Me.colPractitioner.Visible = True
        Me.colPractitioner.VisibleIndex = 26
        '
        'colResubmit
        '
        Me.colResubmit.Caption = "Resubmit"
        Me.colResubmit.ColumnEdit = Me.btnResubmitx
        Me.colResubmit.Name = "colResubmit"
        Me.colResubmit.OptionsColumn.ShowInCustomizationForm = False
        Me.colResubmit.OptionsFilter.AllowAutoFilter = False
        Me.colResubmit.OptionsFilter.AllowFilter = False
        '
        'colClientObject
        '
        Me.colClientObject.Caption = "ClientObject"
        Me.colClientObject.FieldName = "ClientObject"
        Me.colClientObject.Name = "colClientObject"
        '
        'colInvoiceObject
        '
        Me.colInvoiceObject.Caption = "InvoiceObject"
        Me.colInvoiceObject.FieldName = "InvoiceObject"
        Me.colInvoiceObject.Name = "colInvoiceObject"
        '
        'colClaimNotes
        '
        Me.colClaimNotes.Caption = "Notes"
        Me.colClaimNotes.ColumnEdit = Me.ddNotesx
        Me.colClaimNotes.FieldName = "ClaimNotes"
        Me.colClaimNotes.Name = "colClaimNotes"
        Me.colClaimNotes.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.colClaimNotes.Visible = True
        Me.colClaimNotes.VisibleIndex = 27
        '
        'colResubmitted
        '
        Me.colResubmitted.Caption = "Resubmitted"
        Me.colResubmitted.ColumnEdit = Me.chkResubmittedx
        Me.colResubmitted.FieldName = "Resubmitted"
        Me.colResubmitted.Name = "colResubmitted"
        Me.colResubmitted.OptionsColumn.AllowEdit = False
        Me.colResubmitted.Visible = True
        Me.colResubmitted.VisibleIndex = 28
        '
        'colResubmittedDate
        '
        Me.colResubmittedDate.Caption = "Resubmitted Date"
        Me.colResubmittedDate.ColumnEdit = Me.ddResubmittedDatex
        Me.colResubmittedDate.FieldName = "ResubmittedDate"
        Me.colResubmittedDate.Name = "colResubmittedDate"
        Me.colResubmittedDate.OptionsColumn.AllowEdit = False
        Me.colResubmittedDate.Visible = True
        Me.colResubmittedDate.VisibleIndex = 29
        '
        'colPayment
        '
        Me.colPayment.Caption = "Payment No."
        Me.colPayment.ColumnEdit = Me.lnkPaymentIDx
        Me.colPayment.FieldName = "Payment"
        Me.colPayment.Name = "colPayment"
        Me.colPayment.Visible = True
        Me.colPayment.VisibleIndex = 30
        '
        'colLinkedToMedicareHistoryGuid
        '
        Me.colLinkedToMedicareHistoryGuid.Caption = "Link to Record"
        Me.colLinkedToMedicareHistoryGuid.ColumnEdit = Me.btnGoToLinkedRecordx
        Me.colLinkedToMedicareHistoryGuid.FieldName = "LinkedToMedicareHistoryGuid"
        Me.colLinkedToMedicareHistoryGuid.Name = "colLinkedToMedicareHistoryGuid"
        Me.colLinkedToMedicareHistoryGuid.Visible = True
        Me.colLinkedToMedicareHistoryGuid.VisibleIndex = 31
        '
        'dteFrom
        '
        Me.dteFrom.EditValue = Nothing
        Me.dteFrom.Location = New System.Drawing.Point(57, 116)
        Me.dteFrom.Name = "dteFrom"
        Me.dteFrom.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.dteFrom.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dteFrom.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dteFrom.Size = New System.Drawing.Size(191, 20)
        Me.dteFrom.StyleController = Me.LayoutControl1
        Me.dteFrom.TabIndex = 2
        '
        'dteTo
        '
        Me.dteTo.EditValue = Nothing
        Me.dteTo.Location = New System.Drawing.Point(285, 116)
        Me.dteTo.Name = "dteTo"
        Me.dteTo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dteTo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dteTo.Size = New System.Drawing.Size(166, 20)
        Me.dteTo.StyleController = Me.LayoutControl1
        Me.dteTo.TabIndex = 2
        '
        'btnResetGrids
        '
        Me.btnResetGrids.Location = New System.Drawing.Point(12, 384)
        Me.btnResetGrids.Name = "btnResetGrids"
        Me.btnResetGrids.Size = New System.Drawing.Size(143, 22)
        Me.btnResetGrids.StyleController = Me.LayoutControl1
        Me.btnResetGrids.TabIndex = 18
        Me.btnResetGrids.Text = "Reset to Default..."
        Me.btnResetGrids.ToolTip = "Reset the data grids to their default column order"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlGroup2, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1243, 418)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnPrintPreview
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(585, 372)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(239, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.btnClose
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(1066, 372)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(157, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.btnExcel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(824, 372)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(242, 26)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(147, 372)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(438, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlGroup2.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlGroup2.CaptionImage = My.Resources.Resources.BulkEdit_32
        Me.LayoutControlGroup2.CustomizationFormText = "Client Details... All Clients Shown here. The list can be filtered or sorted and " & _
    "Exported to Excel or Printed.  Options in Print Preview include saving as PDF or " & _
    "in other formats."
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem2, Me.lciFrom, Me.lciTo, Me.LayoutControlItem8, Me.TabbedControlGroup1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(1223, 372)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.rgrpDate
        Me.LayoutControlItem5.CustomizationFormText = "Last Appt"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(1025, 52)
        Me.LayoutControlItem5.Text = "Period"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnGetData
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(1025, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.chkFilter
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(1025, 52)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(431, 52)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(594, 26)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'lciFrom
        '
        Me.lciFrom.Control = Me.dteFrom
        Me.lciFrom.CustomizationFormText = "From"
        Me.lciFrom.Location = New System.Drawing.Point(0, 52)
        Me.lciFrom.MinSize = New System.Drawing.Size(50, 25)
        Me.lciFrom.Name = "lciFrom"
        Me.lciFrom.Size = New System.Drawing.Size(228, 26)
        Me.lciFrom.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciFrom.Text = "From"
        Me.lciFrom.TextSize = New System.Drawing.Size(30, 13)
        '
        'lciTo
        '
        Me.lciTo.Control = Me.dteTo
        Me.lciTo.CustomizationFormText = "To"
        Me.lciTo.Location = New System.Drawing.Point(228, 52)
        Me.lciTo.MinSize = New System.Drawing.Size(50, 25)
        Me.lciTo.Name = "lciTo"
        Me.lciTo.Size = New System.Drawing.Size(203, 26)
        Me.lciTo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciTo.Text = "To"
        Me.lciTo.TextSize = New System.Drawing.Size(30, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.btnCheckStatusAll
        Me.LayoutControlItem8.Location = New System.Drawing.Point(1025, 26)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(174, 26)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.AllowHide = False
        Me.TabbedControlGroup1.AppearanceTabPage.Header.Options.UseTextOptions = True
        Me.TabbedControlGroup1.AppearanceTabPage.Header.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.ForeColor = System.Drawing.Color.Green
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseForeColor = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.Options.UseTextOptions = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderActive.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseFont = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.Options.UseTextOptions = True
        Me.TabbedControlGroup1.AppearanceTabPage.HeaderHotTracked.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        ToolTipTitleItem12.Text = "Show Invalid Entries"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "These records contain details of claims that were attempted, but failed validatio" & _
    "n before getting to Medicare."
        ToolTipTitleItem13.LeftIndent = 6
        ToolTipTitleItem13.Text = "Entries are shown on the 'All' tab"
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem13)
        Me.TabbedControlGroup1.CustomHeaderButtons.AddRange(New DevExpress.XtraTab.Buttons.CustomHeaderButton() {New DevExpress.XtraTab.Buttons.CustomHeaderButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Heart, "Show Invalid", -1, True, True, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, SerializableAppearanceObject4, "", Nothing, SuperToolTip12, True)})
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 78)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.TabbedControlGroup1.SelectedTabPage = Me.lcgPending
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1199, 230)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgPending, Me.lcgFailed, Me.lcgComplete, Me.lcgAll})
        Me.TabbedControlGroup1.Transition.AllowTransition = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Transition.EasingMode = DevExpress.Data.Utils.EasingMode.EaseInOut
        Me.TabbedControlGroup1.Transition.TransitionType = PushTransition1
        '
        'lcgPending
        '
        Me.lcgPending.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.lcgPending.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcgPending.AppearanceTabPage.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lcgPending.AppearanceTabPage.Header.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgPending.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgPending.AppearanceTabPage.Header.Options.UseBorderColor = True
        Me.lcgPending.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lcgPending.AppearanceTabPage.HeaderActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgPending.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.lcgPending.AppearanceTabPage.HeaderActive.Options.UseBorderColor = True
        Me.lcgPending.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lcgPending.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.lcgPending.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10})
        Me.lcgPending.Location = New System.Drawing.Point(0, 0)
        Me.lcgPending.Name = "lcgPending"
        Me.lcgPending.Size = New System.Drawing.Size(1187, 196)
        Me.lcgPending.Text = "Pending"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.grdPending
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(1187, 196)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'lcgFailed
        '
        Me.lcgFailed.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.lcgFailed.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcgFailed.AppearanceTabPage.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lcgFailed.AppearanceTabPage.Header.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgFailed.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgFailed.AppearanceTabPage.Header.Options.UseBorderColor = True
        Me.lcgFailed.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgFailed.AppearanceTabPage.HeaderActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgFailed.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.lcgFailed.AppearanceTabPage.HeaderActive.Options.UseBorderColor = True
        Me.lcgFailed.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgFailed.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.lcgFailed.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.lcgFailed.Location = New System.Drawing.Point(0, 0)
        Me.lcgFailed.Name = "lcgFailed"
        Me.lcgFailed.Size = New System.Drawing.Size(1187, 196)
        Me.lcgFailed.Text = "Failed"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.grdFailed
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(1187, 196)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'lcgComplete
        '
        Me.lcgComplete.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.lcgComplete.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcgComplete.AppearanceTabPage.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgComplete.AppearanceTabPage.Header.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgComplete.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgComplete.AppearanceTabPage.Header.Options.UseBorderColor = True
        Me.lcgComplete.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgComplete.AppearanceTabPage.HeaderActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgComplete.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.lcgComplete.AppearanceTabPage.HeaderActive.Options.UseBorderColor = True
        Me.lcgComplete.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgComplete.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.lcgComplete.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.lcgComplete.Location = New System.Drawing.Point(0, 0)
        Me.lcgComplete.Name = "lcgComplete"
        Me.lcgComplete.Size = New System.Drawing.Size(1187, 196)
        Me.lcgComplete.Text = "Complete"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.grdComplete
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(1187, 196)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'lcgAll
        '
        Me.lcgAll.AppearanceItemCaption.ForeColor = System.Drawing.Color.Black
        Me.lcgAll.AppearanceItemCaption.Options.UseForeColor = True
        Me.lcgAll.AppearanceTabPage.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgAll.AppearanceTabPage.Header.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgAll.AppearanceTabPage.Header.Options.UseBackColor = True
        Me.lcgAll.AppearanceTabPage.Header.Options.UseBorderColor = True
        Me.lcgAll.AppearanceTabPage.HeaderActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgAll.AppearanceTabPage.HeaderActive.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgAll.AppearanceTabPage.HeaderActive.Options.UseBackColor = True
        Me.lcgAll.AppearanceTabPage.HeaderActive.Options.UseBorderColor = True
        Me.lcgAll.AppearanceTabPage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lcgAll.AppearanceTabPage.PageClient.Options.UseBackColor = True
        Me.lcgAll.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Button", "", DevExpress.XtraEditors.ButtonPanel.ImageLocation.[Default], DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", True, -1, True, Nothing, True, True, True, Nothing, Nothing, -1)})
        Me.lcgAll.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.lcgAll.Location = New System.Drawing.Point(0, 0)
        Me.lcgAll.Name = "lcgAll"
        Me.lcgAll.Size = New System.Drawing.Size(1187, 196)
        Me.lcgAll.Text = "All"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseTextOptions = True
        Me.LayoutControlItem1.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutControlItem1.Control = Me.grdAll
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(1187, 196)
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.btnResetGrids
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 372)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(147, 26)
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'MedicareClaimReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1243, 418)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MedicareClaimReport"
        Me.Text = "Medicare Claim Report"
        CType(Me.btnCheckStatusx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.grdFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResubmittedx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResubmitx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnProcessPaymentx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnProcessClaimx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResubmitDisabledx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCheckStatusDisabledx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.repoTextEditx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkPaymentIDx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkInvoiceIDx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lnkClaimIDx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddResubmittedDatex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddPractitionerx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ddNotesx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoToLinkedRecordx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGoToLinkedRecordDisabledx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnVoid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgrpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteFrom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgPending, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgComplete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lcgAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
