Namespace vellaLix.UI
Partial Public Class ClientView

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.colItemRebate_Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDiscount_Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemGSTAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemNetCost = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDetails = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PhoneTypeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Addresses = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem23 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AppointmentLookUpEdit = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.gvAppointmentList = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tbpAppointments = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.AppointmentList = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtAppointmentQty = New DevExpress.XtraEditors.TextEdit()
        Me.dteLastAppointment = New DevExpress.XtraEditors.DateEdit()
        Me.dteFirstAppointment = New DevExpress.XtraEditors.DateEdit()
        Me.EmptySpaceItem8 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BenefitTypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrivacyFormCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.DataColumn1 = New System.Data.DataColumn()
        Me.ClientMedicalConditionsGridControl = New DevExpress.XtraGrid.GridControl()
        Me.gvClientMedicalConditions = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colMedicalClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientMedicalConditionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicalConditionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbpHistory = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ClientSupplementsGridControl = New DevExpress.XtraGrid.GridControl()
        Me.gvClientSupplements = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colSupplementClientID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientSupplementID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplementID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSupplementQty = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.OccupationMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.OccupationNotes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem45 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PaymentTypeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.InvoiceSelectorLink = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.btnInvoiceDetails = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ddItems = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.tbpContactDetails = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.OccupationList = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HealthFundLookup = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HealthFundMemberID = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MedicareNo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SMSReminders = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailReminders = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BenefitType = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MedicareExpiryDate = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PreferredPaymentTypeLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colClientID6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentCancelled = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Phone_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.PhoneReminderLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ConsultationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientHistoryBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientMedicationsGridControl = New DevExpress.XtraGrid.GridControl()
        Me.gvMedication = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientID7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientMedicationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicationID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicationNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddMedication = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.OccupationDetailsLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpConsultationLayout = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpConsultationDetails = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpHistoryLayout = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.grpOtherHistory = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpPersonalHistory = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpDiet = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grpReferrals = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grdReferral = New DevExpress.XtraGrid.GridControl()
        Me.ReferralReasonLookup = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ReferralDetailsMemoEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.ReferralDateDateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.InsuranceTypeLookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.NotesMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.ClientCreatedDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ClientCreatedByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClientLastUpdatedDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ClientLastUpdatedByLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.grdReferralLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientLastUpdatedByLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientLastUpdatedDateLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientCreatedByLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientCreatedDateLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NotesLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpMedicalHistory = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MedicationGridLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SupplementsGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MedicalConditionsGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DxErrorProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
        Me.tbpDocuments = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grdContacts = New DevExpress.XtraGrid.GridControl()
        Me.gvContacts = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grdDocuments = New DevExpress.XtraGrid.GridControl()
        Me.gvDocuments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DocumentsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContactsLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContactsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.colContactGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessageDetail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSMSMsgID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colLetterID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSMSSessionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSMSResult = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDocumentLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContactTimeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colContactGuidContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUIDContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactTypeIDContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactDateContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colContactTimeContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddContactTime = New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit()
        Me.colContactNotesContacts = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailLocation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEditPhoneEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colOpenDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnOpenDoc = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colFileInfo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddContactNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.dteDOB = New DevExpress.XtraEditors.DateEdit()
        Me.btnAddImage = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem24 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem25 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lciLastAppointment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem26 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem27 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup6 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup7 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.HealthCareBenefitsLayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup9 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup10 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup11 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.grdPhone = New DevExpress.XtraGrid.GridControl()
        Me.grdEmail = New DevExpress.XtraGrid.GridControl()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdAddress = New DevExpress.XtraGrid.GridControl()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutViewField_colClientGUID3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colAddressGUID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colStateID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colClientGUID1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneGUID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.ddPhoneType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.chkPrimaryPhone = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.lnkEmailAddress = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.chkPrimaryEmail = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ddContactType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ConsultExplanatoryNoteLabelControl = New DevExpress.XtraEditors.LabelControl()
        Me.ConsultExplanatoryNoteLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GenderLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.chkMailingList = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMailingListLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ThirdPartyBillLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdPartyBillLookupEditLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EthnicityLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.EthnicityLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientCharts1 = New ClientCharts()
        Me.DietChartsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnAddPhone = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddPhoneLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnAddDocument = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddDocLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layoutViewField_colAddressLine1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colAddressLine2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPostcodeID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colAddressTypeID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneTypeID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneNo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneExtension = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPrimaryPhone = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.SpellChecker1 = New DevExpress.XtraSpellChecker.SpellChecker()
        Me.layoutViewField_colAddressLine1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colAddressLine2_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPostcodeID_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colStateID_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colAddressTypeID_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colClientGUID1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneGUID_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneTypeID_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneNo_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPhoneExtension_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colPrimaryPhone_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colClientGUID2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colEmailGUID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Item1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Item2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.btnAddEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.AddEmailLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddMaritalStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me.MaritalStatusLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AgeLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.ddDate = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.MedicationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.LayoutViewField3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewField4 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Item11 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewField8 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.Item12 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewField5 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewField6 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.colMedicalConditionNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicalConditionCurrent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicalConditionPast = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicalConditionPastDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicationCurrent = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicationPast = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMedicationPastDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.txtPhoneNotes = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.gvPhone = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colClientGUID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneNo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneExtension = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrimaryPhone = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPhoneNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvAddress = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colClientGUID3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddressGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddressLine1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddressLine2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStateID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gvEmail = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.colClientGUID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colEmailAddress = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPrimaryEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MedicareReferenceNumberList = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.MedicareReferenceNumberLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.MedicareDetailsLastVerifiedDate = New DevExpress.XtraEditors.DateEdit()
        Me.MedicareDetailsLastVerifiedLayoutControl = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnFileInfo1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.txtCancellationQty = New DevExpress.XtraEditors.TextEdit()
        Me.lciCancelledQty = New DevExpress.XtraLayout.LayoutControlItem()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddCurrentReferral = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.PreferredNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PreferredNameTextEditLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FriendlyIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClientIDLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colPrintPhoneEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnPrint = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnPrintAllContacts = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintAllContactsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnPrintAllContacts_EmptySpace = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.colPrintDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnPrintDoc = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnPrintAllDocs = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrintAllDocs_EmptySpace = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.btnPrintAllDocs_LayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colDelete = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDeleteDoc = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDeletePhoneEmail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDeletePhoneEmail = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnRefreshDocs = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddDescriptionEdit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.grdTasks = New DevExpress.XtraGrid.GridControl()
        Me.gvTasks = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tbpTasks = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lciGridTasks = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colTaskGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientGUIDTask = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTaskTemplateGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateDue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMessage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoTaskTemplateLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colDateCompleted = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUsers = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoUsersCCBE = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit()
        Me.colDeleteTask = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoDeleteBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colViewResource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoViewBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.repoDisabledViewBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.repoDisabledDeleteBE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colFileAttachment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdConsultationType = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.gvConsultationItems = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colAccountName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDefaultConsultationDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAccountColour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PreferredConsultationTypeLayout = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtAppointmentsBookedThisYear = New DevExpress.XtraEditors.TextEdit()
        Me.lciAppointmentsBookedThisYear = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ddMedicalConditions1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.ddSupplements1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ImagesRedNumeric = New DevExpress.Utils.ImageCollection(Me.components)
        Me.repoLnkAttachment = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.colCreatedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateCreated = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddReferredByClient = New DevExpress.XtraEditors.LookUpEdit()
        Me.lciReferredBy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.HealthIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup13 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup12 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.xpcClient = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DVANumberTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DVANumberLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grdSegments = New DevExpress.XtraGrid.GridControl()
        Me.gvSegments = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colClientSegmentGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gcolIsSelectedLeft = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.colClientSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSegmentClient = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoSegmentClientLUE = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.gcolDeleteSegment = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoRemoveSegmentBUE = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colAddressNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.repoAddressNotesME = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.ddAddressType = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colAddressTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.tbpBodyChart = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ReferrerID1LookupEdit = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.HealthIdentifierStatusTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.btnFindHealthIdentifier = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.hiLookup = New HILookupComponent()
        Me.ReferrerID1GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colReferrerGUIDX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerFirstLastNameX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerLastFirstNameX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProviderIDX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerOrganisationX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colReferrerInactiveX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContactsDocsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ContactsOtherBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ddPostcode = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPostcodeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HyperLinkHistoricalHealthIdentifiers = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LayoutControlHistoricalHealthIdentifiers = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientAccessBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.teSLK = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnMedicareVerify = New DevExpress.XtraEditors.SimpleButton()
        Me.lciMedicareVerify = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClientAccessPopup = New DevExpress.XtraEditors.PopupContainerControl()
        Me.colClientAccessGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientKeyCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colUserKeyCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddUserCA = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPrimaryPractitionerCA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddPractitioner = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.chkPrimaryPractitionerCA = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.txtAge = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsultationType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colApptStartTime = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDVAVerify = New DevExpress.XtraEditors.SimpleButton()
        Me.lciDVAVerify = New DevExpress.XtraLayout.LayoutControlItem()
        Me.btnGenerateSLK = New DevExpress.XtraEditors.SimpleButton()
        Me.lciGenerateSLK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xpcConsult = New DevExpress.Xpo.XPCollection(Me.components)
        Me.NDISNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NDISNumberLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtAppointmentsAttendedThisYear = New DevExpress.XtraEditors.TextEdit()
        Me.lciAppointmentsAttendedThisYear = New DevExpress.XtraLayout.LayoutControlItem()
        Me.txtBalanceOwing = New DevExpress.XtraEditors.TextEdit()
        Me.dteNextAppointment = New DevExpress.XtraEditors.DateEdit()
        Me.lciNextAppointment = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceOwingLayoutControlItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.gvReferral2 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.colClientGUIDx = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralGUID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colIsCurrentReferral = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralReason = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferrer = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralDetails = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralDate = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralDurationMonths = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralDurationNoOfVisits = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colEAPReferralQtyRemaining = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colEAPReferralQtyUsed = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colEAPReferralNumber = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralATAPSNo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.colReferralOrderNo = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_colClientGUID5 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferralGUID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colCurrentReferral = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferralReason = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferrer = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferralDetails1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferralDate1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colDurationMonths = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colDurationNoOfVisits = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colQtyRemaining = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colQtyUsed = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colReferralNumber = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colATAPSNo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.layoutViewField_colOrderNo = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.xpcHistory = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colPermissions = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.grdPermissions = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RowStateHelper1 = New RowStateHelper()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem7 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem15 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem17 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem19 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ClientLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ClientBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClientTitleGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OccupationGUIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.HealthFundIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.HealthFundMemberIDTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MedicareNoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MedicareExpiryDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SMS_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.Email_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.DeceasedCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.tbcClient = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AppointmentsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.colClientID4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceCreatedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceNotes = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBilledAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOwingAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colGST = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceTimestamp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceLastUpdatedBy = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPaidAmount_Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoicesUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colClientID5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAppointmentID2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceID1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInvoiceItemGUID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemQuantity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemChargeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemRebateID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemDiscountID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colItemCharge_Total = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddGender = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.colCreatedOnComputerName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAddedByUserID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddAddedByUserID = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colOwner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDeleteDocDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.btnOpenDocDisabled = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colOwner1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.UserDropdownPersistentRepository = New DevExpress.XtraEditors.Repository.PersistentRepository(Me.components)
        Me.ddUserList = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colPractitioner = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.chkMedicareBankAccountRegistered = New DevExpress.XtraEditors.CheckEdit()
        Me.lciMedicareBankAccountRegistered = New DevExpress.XtraLayout.LayoutControlItem()
        Me.repLookupEditPractitioner = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.txtHFFamilyNo = New DevExpress.XtraEditors.TextEdit()
        Me.HFFamilyNumber = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DVADisabilityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DVACardTypeComboBoxEdit = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.btnClaimants = New DevExpress.XtraEditors.SimpleButton()
        Me.DVADisabilityLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DVACardTypeLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ClaimantsLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.colAddedByUser = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ddAddedByUser = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.PhoneTypeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Addresses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAppointmentList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpAppointments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientMedicalConditionsGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClientMedicalConditions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientSupplementsGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvClientSupplements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OccupationNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpContactDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OccupationList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthFundLookup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthFundMemberID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SMSReminders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailReminders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BenefitType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareExpiryDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferredPaymentTypeLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneReminderLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConsultationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientHistoryBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientMedicationsGridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMedication, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OccupationDetailsLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConsultationLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpConsultationDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHistoryLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOtherHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpPersonalHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpDiet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpReferrals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReferralLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLastUpdatedByLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLastUpdatedDateLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientCreatedByLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientCreatedDateLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpMedicalHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicationGridLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplementsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicalConditionsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciLastAppointment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HealthCareBenefitsLayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colClientGUID3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colStateID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colClientGUID1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConsultExplanatoryNoteLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GenderLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMailingListLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdPartyBillLookupEditLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EthnicityLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DietChartsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddPhoneLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddDocLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressLine2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPostcodeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneExtension, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPrimaryPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressLine1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressLine2_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPostcodeID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colStateID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colAddressTypeID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colClientGUID1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneGUID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneTypeID_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneNo_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPhoneExtension_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colPrimaryPhone_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colClientGUID2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colEmailGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Item2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddEmailLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaritalStatusLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AgeLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Item11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Item12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewField6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareReferenceNumberLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MedicareDetailsLastVerifiedLayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciCancelledQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferredNameTextEditLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientIDLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintAllContactsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintAllContacts_EmptySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintAllDocs_EmptySpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnPrintAllDocs_LayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGridTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvConsultationItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PreferredConsultationTypeLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAppointmentsBookedThisYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciReferredBy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVANumberLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSegments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvSegments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbpBodyChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferrerID1GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsDocsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactsOtherBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlHistoricalHealthIdentifiers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientAccessBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMedicareVerify, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDVAVerify, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciGenerateSLK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcConsult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDISNumberLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciAppointmentsAttendedThisYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciNextAppointment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceOwingLayoutControlItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvReferral2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colClientGUID5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferralGUID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colCurrentReferral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferralReason, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferrer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferralDetails1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferralDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colDurationMonths, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colDurationNoOfVisits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colQtyRemaining, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colQtyUsed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colReferralNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colATAPSNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_colOrderNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbcClient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AppointmentsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMedicareBankAccountRegistered, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HFFamilyNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVADisabilityLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVACardTypeLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClaimantsLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'ClientBindingSource
        '
        Me.ClientBindingSource.DataSource = Me.xpcClient
        '
        'xpcClient
        '
        Me.xpcClient.ObjectType = GetType(vellaLix.Data.Client)
        '
        'xpcConsult
        '
        Me.xpcConsult.ObjectType = GetType(vellaLix.Data.Consultation)
        '
        'xpcHistory
        '
        Me.xpcHistory.ObjectType = GetType(vellaLix.Data.ClientHistory)
        '
        'ConsultationBindingSource
        '
        Me.ConsultationBindingSource.DataSource = Me.xpcConsult
        '
        'ClientHistoryBindingSource1
        '
        Me.ClientHistoryBindingSource1.DataSource = Me.xpcHistory
        '
        'AppointmentsBindingSource
        '
        Me.AppointmentsBindingSource.DataSource = Me.ClientBindingSource
        '
        'ClientLayout
        '
        Me.ClientLayout.Controls.Add(Me.ClientTitleGUIDLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.FirstNameTextEdit)
        Me.ClientLayout.Controls.Add(Me.LastNameTextEdit)
        Me.ClientLayout.Controls.Add(Me.PreferredNameTextEdit)
        Me.ClientLayout.Controls.Add(Me.dteDOB)
        Me.ClientLayout.Controls.Add(Me.ddGender)
        Me.ClientLayout.Controls.Add(Me.txtAge)
        Me.ClientLayout.Controls.Add(Me.FriendlyIDTextEdit)
        Me.ClientLayout.Controls.Add(Me.PictureEdit1)
        Me.ClientLayout.Controls.Add(Me.btnAddImage)
        Me.ClientLayout.Controls.Add(Me.ddPractitioner)
        Me.ClientLayout.Controls.Add(Me.DeceasedCheckEdit)
        Me.ClientLayout.Controls.Add(Me.txtBalanceOwing)
        Me.ClientLayout.Controls.Add(Me.grdPhone)
        Me.ClientLayout.Controls.Add(Me.grdEmail)
        Me.ClientLayout.Controls.Add(Me.grdAddress)
        Me.ClientLayout.Controls.Add(Me.OccupationGUIDLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.OccupationMemoEdit)
        Me.ClientLayout.Controls.Add(Me.EthnicityLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.ddMaritalStatus)
        Me.ClientLayout.Controls.Add(Me.NotesMemoEdit)
        Me.ClientLayout.Controls.Add(Me.chkMailingList)
        Me.ClientLayout.Controls.Add(Me.SMS_ReminderCheckEdit)
        Me.ClientLayout.Controls.Add(Me.Email_ReminderCheckEdit)
        Me.ClientLayout.Controls.Add(Me.Phone_ReminderCheckEdit)
        Me.ClientLayout.Controls.Add(Me.PrivacyFormCheckEdit)
        Me.ClientLayout.Controls.Add(Me.PaymentTypeIDLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.ThirdPartyBillLookupEdit)
        Me.ClientLayout.Controls.Add(Me.grdConsultationType)
        Me.ClientLayout.Controls.Add(Me.grdSegments)
        Me.ClientLayout.Controls.Add(Me.ClientCreatedDateEdit)
        Me.ClientLayout.Controls.Add(Me.ClientCreatedByLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.ClientLastUpdatedDateEdit)
        Me.ClientLayout.Controls.Add(Me.ClientLastUpdatedByLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.HealthFundIDLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.HealthFundMemberIDTextEdit)
        Me.ClientLayout.Controls.Add(Me.txtHFFamilyNo)
        Me.ClientLayout.Controls.Add(Me.BenefitTypeLookup)
        Me.ClientLayout.Controls.Add(Me.MedicareNoTextEdit)
        Me.ClientLayout.Controls.Add(Me.MedicareReferenceNumberList)
        Me.ClientLayout.Controls.Add(Me.MedicareExpiryDateEdit)
        Me.ClientLayout.Controls.Add(Me.btnMedicareVerify)
        Me.ClientLayout.Controls.Add(Me.MedicareDetailsLastVerifiedDate)
        Me.ClientLayout.Controls.Add(Me.chkMedicareBankAccountRegistered)
        Me.ClientLayout.Controls.Add(Me.DVANumberTextEdit)
        Me.ClientLayout.Controls.Add(Me.DVACardTypeComboBoxEdit)
        Me.ClientLayout.Controls.Add(Me.DVADisabilityTextEdit)
        Me.ClientLayout.Controls.Add(Me.btnClaimants)
        Me.ClientLayout.Controls.Add(Me.btnDVAVerify)
        Me.ClientLayout.Controls.Add(Me.NDISNumberTextEdit)
        Me.ClientLayout.Controls.Add(Me.HealthIdentifierTextEdit)
        Me.ClientLayout.Controls.Add(Me.HealthIdentifierStatusTextEdit)
        Me.ClientLayout.Controls.Add(Me.btnFindHealthIdentifier)
        Me.ClientLayout.Controls.Add(Me.HyperLinkHistoricalHealthIdentifiers)
        Me.ClientLayout.Controls.Add(Me.teSLK)
        Me.ClientLayout.Controls.Add(Me.btnGenerateSLK)
        Me.ClientLayout.Controls.Add(Me.AppointmentLookUpEdit)
        Me.ClientLayout.Controls.Add(Me.txtAppointmentQty)
        Me.ClientLayout.Controls.Add(Me.txtCancellationQty)
        Me.ClientLayout.Controls.Add(Me.txtAppointmentsBookedThisYear)
        Me.ClientLayout.Controls.Add(Me.txtAppointmentsAttendedThisYear)
        Me.ClientLayout.Controls.Add(Me.dteFirstAppointment)
        Me.ClientLayout.Controls.Add(Me.dteLastAppointment)
        Me.ClientLayout.Controls.Add(Me.dteNextAppointment)
        Me.ClientLayout.Controls.Add(Me.ConsultExplanatoryNoteLabelControl)
        Me.ClientLayout.Controls.Add(Me.ClientMedicalConditionsGridControl)
        Me.ClientLayout.Controls.Add(Me.ClientMedicationsGridControl)
        Me.ClientLayout.Controls.Add(Me.ClientSupplementsGridControl)
        Me.ClientLayout.Controls.Add(Me.ClientCharts1)
        Me.ClientLayout.Controls.Add(Me.grdReferral)
        Me.ClientLayout.Controls.Add(Me.ddReferredByClient)
        Me.ClientLayout.Controls.Add(Me.grdTasks)
        Me.ClientLayout.Controls.Add(Me.btnAddDocument)
        Me.ClientLayout.Controls.Add(Me.grdDocuments)
        Me.ClientLayout.Controls.Add(Me.btnPrintAllDocs)
        Me.ClientLayout.Controls.Add(Me.btnRefreshDocs)
        Me.ClientLayout.Controls.Add(Me.btnAddPhone)
        Me.ClientLayout.Controls.Add(Me.btnAddEmail)
        Me.ClientLayout.Controls.Add(Me.grdContacts)
        Me.ClientLayout.Controls.Add(Me.btnPrintAllContacts)
        Me.ClientLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientLayout.Name = "ClientLayout"
        Me.ClientLayout.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ConsultExplanatoryNoteLayoutControl, Me.DietChartsLayoutItem})
        Me.ClientLayout.Root = Me.LayoutControlGroup1
        Me.ClientLayout.Text = "ClientLayout"
        '
        'ClientTitleGUIDLookUpEdit
        '
        Me.ClientTitleGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientTitleGUID", True))
        Me.ClientTitleGUIDLookUpEdit.Name = "ClientTitleGUIDLookUpEdit"
        Me.ClientTitleGUIDLookUpEdit.StyleController = Me.ClientLayout
        '
        'FirstNameTextEdit
        '
        Me.FirstNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "FirstName", True))
        Me.FirstNameTextEdit.Name = "FirstNameTextEdit"
        Me.FirstNameTextEdit.StyleController = Me.ClientLayout
        '
        'LastNameTextEdit
        '
        Me.LastNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "LastName", True))
        Me.LastNameTextEdit.Name = "LastNameTextEdit"
        Me.LastNameTextEdit.StyleController = Me.ClientLayout
        '
        'PreferredNameTextEdit
        '
        Me.PreferredNameTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "PreferredName", True))
        Me.PreferredNameTextEdit.Name = "PreferredNameTextEdit"
        Me.PreferredNameTextEdit.StyleController = Me.ClientLayout
        '
        'dteDOB
        '
        Me.dteDOB.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "DateOfBirth", True))
        Me.dteDOB.Name = "dteDOB"
        Me.dteDOB.StyleController = Me.ClientLayout
        '
        'ddGender
        '
        Me.ddGender.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "Gender", True))
        Me.ddGender.Name = "ddGender"
        Me.ddGender.StyleController = Me.ClientLayout
        '
        'txtAge
        '
        Me.txtAge.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientAge", True))
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Properties.ReadOnly = True
        Me.txtAge.StyleController = Me.ClientLayout
        '
        'FriendlyIDTextEdit
        '
        Me.FriendlyIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "FriendlyClientID", True))
        Me.FriendlyIDTextEdit.Name = "FriendlyIDTextEdit"
        Me.FriendlyIDTextEdit.Properties.ReadOnly = True
        Me.FriendlyIDTextEdit.StyleController = Me.ClientLayout
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Name = "PictureEdit1"
        '
        'btnAddImage
        '
        Me.btnAddImage.Name = "btnAddImage"
        Me.btnAddImage.StyleController = Me.ClientLayout
        '
        'ddPractitioner
        '
        Me.ddPractitioner.Name = "ddPractitioner"
        Me.ddPractitioner.StyleController = Me.ClientLayout
        '
        'DeceasedCheckEdit
        '
        Me.DeceasedCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "Deceased", True))
        Me.DeceasedCheckEdit.Name = "DeceasedCheckEdit"
        Me.DeceasedCheckEdit.StyleController = Me.ClientLayout
        Me.DeceasedCheckEdit.Properties.Caption = ""
        '
        'txtBalanceOwing
        '
        Me.txtBalanceOwing.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "BalanceOwing", True))
        Me.txtBalanceOwing.Name = "txtBalanceOwing"
        Me.txtBalanceOwing.Properties.ReadOnly = True
        Me.txtBalanceOwing.StyleController = Me.ClientLayout
        '
        'grdPhone
        '
        Me.grdPhone.Name = "grdPhone"
        Me.grdPhone.DataMember = "Phones"
        Me.grdPhone.DataSource = Me.ClientBindingSource
        Me.grdPhone.MainView = Me.gvPhone
        Me.grdPhone.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.txtPhoneNotes, Me.chkPrimaryPhone, Me.ddPhoneType})
        Me.grdPhone.UseEmbeddedNavigator = True
        Me.grdPhone.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvPhone})
        '
        'grdEmail
        '
        Me.grdEmail.Name = "grdEmail"
        Me.grdEmail.DataMember = "Emails"
        Me.grdEmail.DataSource = Me.ClientBindingSource
        Me.grdEmail.MainView = Me.gvEmail
        Me.grdEmail.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lnkEmailAddress, Me.chkPrimaryEmail})
        Me.grdEmail.UseEmbeddedNavigator = True
        Me.grdEmail.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvEmail})
        '
        'grdAddress
        '
        Me.grdAddress.Name = "grdAddress"
        Me.grdAddress.DataMember = "Addresses"
        Me.grdAddress.DataSource = Me.ClientBindingSource
        Me.grdAddress.MainView = Me.gvAddress
        Me.grdAddress.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddAddressType, Me.ddPostcode, Me.repoAddressNotesME})
        Me.grdAddress.UseEmbeddedNavigator = True
        Me.grdAddress.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvAddress})
        '
        'OccupationGUIDLookUpEdit
        '
        Me.OccupationGUIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "OccupationGUID", True))
        Me.OccupationGUIDLookUpEdit.Name = "OccupationGUIDLookUpEdit"
        Me.OccupationGUIDLookUpEdit.StyleController = Me.ClientLayout
        '
        'OccupationMemoEdit
        '
        Me.OccupationMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "OccupationDetails", True))
        Me.OccupationMemoEdit.Name = "OccupationMemoEdit"
        Me.OccupationMemoEdit.StyleController = Me.ClientLayout
        '
        'EthnicityLookUpEdit
        '
        Me.EthnicityLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "EthnicityGUID", True))
        Me.EthnicityLookUpEdit.Name = "EthnicityLookUpEdit"
        Me.EthnicityLookUpEdit.StyleController = Me.ClientLayout
        '
        'ddMaritalStatus
        '
        Me.ddMaritalStatus.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MaritalStatusGUID", True))
        Me.ddMaritalStatus.Name = "ddMaritalStatus"
        Me.ddMaritalStatus.StyleController = Me.ClientLayout
        '
        'NotesMemoEdit
        '
        Me.NotesMemoEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "Notes", True))
        Me.NotesMemoEdit.Name = "NotesMemoEdit"
        Me.NotesMemoEdit.StyleController = Me.ClientLayout
        '
        'chkMailingList
        '
        Me.chkMailingList.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MailingList", True))
        Me.chkMailingList.Name = "chkMailingList"
        Me.chkMailingList.StyleController = Me.ClientLayout
        Me.chkMailingList.Properties.Caption = ""
        '
        'SMS_ReminderCheckEdit
        '
        Me.SMS_ReminderCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "SMS_Reminder", True))
        Me.SMS_ReminderCheckEdit.Name = "SMS_ReminderCheckEdit"
        Me.SMS_ReminderCheckEdit.StyleController = Me.ClientLayout
        Me.SMS_ReminderCheckEdit.Properties.Caption = ""
        '
        'Email_ReminderCheckEdit
        '
        Me.Email_ReminderCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "Email_Reminder", True))
        Me.Email_ReminderCheckEdit.Name = "Email_ReminderCheckEdit"
        Me.Email_ReminderCheckEdit.StyleController = Me.ClientLayout
        Me.Email_ReminderCheckEdit.Properties.Caption = ""
        '
        'Phone_ReminderCheckEdit
        '
        Me.Phone_ReminderCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "Phone_Reminder", True))
        Me.Phone_ReminderCheckEdit.Name = "Phone_ReminderCheckEdit"
        Me.Phone_ReminderCheckEdit.StyleController = Me.ClientLayout
        Me.Phone_ReminderCheckEdit.Properties.Caption = ""
        '
        'PrivacyFormCheckEdit
        '
        Me.PrivacyFormCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "PrivacyFormSigned", True))
        Me.PrivacyFormCheckEdit.Name = "PrivacyFormCheckEdit"
        Me.PrivacyFormCheckEdit.StyleController = Me.ClientLayout
        Me.PrivacyFormCheckEdit.Properties.Caption = ""
        '
        'PaymentTypeIDLookUpEdit
        '
        Me.PaymentTypeIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "PreferredPaymentTypeGUID", True))
        Me.PaymentTypeIDLookUpEdit.Name = "PaymentTypeIDLookUpEdit"
        Me.PaymentTypeIDLookUpEdit.StyleController = Me.ClientLayout
        '
        'ThirdPartyBillLookupEdit
        '
        Me.ThirdPartyBillLookupEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ThirdPartyBillableGUID", True))
        Me.ThirdPartyBillLookupEdit.Name = "ThirdPartyBillLookupEdit"
        Me.ThirdPartyBillLookupEdit.StyleController = Me.ClientLayout
        '
        'grdConsultationType
        '
        Me.grdConsultationType.Name = "grdConsultationType"
        Me.grdConsultationType.StyleController = Me.ClientLayout
        '
        'grdSegments
        '
        Me.grdSegments.Name = "grdSegments"
        Me.grdSegments.DataMember = "Segments"
        Me.grdSegments.DataSource = Me.ClientBindingSource
        Me.grdSegments.MainView = Me.gvSegments
        Me.grdSegments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoSegmentLUE, Me.repoSegmentClientLUE, Me.repoRemoveSegmentBUE, Me.RepositoryItemTextEdit1})
        Me.grdSegments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvSegments})
        '
        'ClientCreatedDateEdit
        '
        Me.ClientCreatedDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientCreated", True))
        Me.ClientCreatedDateEdit.Name = "ClientCreatedDateEdit"
        Me.ClientCreatedDateEdit.Properties.ReadOnly = True
        Me.ClientCreatedDateEdit.StyleController = Me.ClientLayout
        '
        'ClientCreatedByLookUpEdit
        '
        Me.ClientCreatedByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientCreatedBy", True))
        Me.ClientCreatedByLookUpEdit.Name = "ClientCreatedByLookUpEdit"
        Me.ClientCreatedByLookUpEdit.Properties.ReadOnly = True
        Me.ClientCreatedByLookUpEdit.StyleController = Me.ClientLayout
        '
        'ClientLastUpdatedDateEdit
        '
        Me.ClientLastUpdatedDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientLastUpdated", True))
        Me.ClientLastUpdatedDateEdit.Name = "ClientLastUpdatedDateEdit"
        Me.ClientLastUpdatedDateEdit.Properties.ReadOnly = True
        Me.ClientLastUpdatedDateEdit.StyleController = Me.ClientLayout
        '
        'ClientLastUpdatedByLookUpEdit
        '
        Me.ClientLastUpdatedByLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ClientLastUpdatedBy", True))
        Me.ClientLastUpdatedByLookUpEdit.Name = "ClientLastUpdatedByLookUpEdit"
        Me.ClientLastUpdatedByLookUpEdit.Properties.ReadOnly = True
        Me.ClientLastUpdatedByLookUpEdit.StyleController = Me.ClientLayout
        '
        'HealthFundIDLookUpEdit
        '
        Me.HealthFundIDLookUpEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "HealthFundGUID", True))
        Me.HealthFundIDLookUpEdit.Name = "HealthFundIDLookUpEdit"
        Me.HealthFundIDLookUpEdit.StyleController = Me.ClientLayout
        '
        'HealthFundMemberIDTextEdit
        '
        Me.HealthFundMemberIDTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "HealthFundMemberID", True))
        Me.HealthFundMemberIDTextEdit.Name = "HealthFundMemberIDTextEdit"
        Me.HealthFundMemberIDTextEdit.StyleController = Me.ClientLayout
        '
        'txtHFFamilyNo
        '
        Me.txtHFFamilyNo.Name = "txtHFFamilyNo"
        Me.txtHFFamilyNo.StyleController = Me.ClientLayout
        '
        'BenefitTypeLookup
        '
        Me.BenefitTypeLookup.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "BenefitTypeGUID", True))
        Me.BenefitTypeLookup.Name = "BenefitTypeLookup"
        Me.BenefitTypeLookup.StyleController = Me.ClientLayout
        '
        'MedicareNoTextEdit
        '
        Me.MedicareNoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MedicareNo", True))
        Me.MedicareNoTextEdit.Name = "MedicareNoTextEdit"
        Me.MedicareNoTextEdit.StyleController = Me.ClientLayout
        '
        'MedicareReferenceNumberList
        '
        Me.MedicareReferenceNumberList.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MedicareReferenceNumber", True))
        Me.MedicareReferenceNumberList.Name = "MedicareReferenceNumberList"
        Me.MedicareReferenceNumberList.StyleController = Me.ClientLayout
        '
        'MedicareExpiryDateEdit
        '
        Me.MedicareExpiryDateEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MedicareExpiry", True))
        Me.MedicareExpiryDateEdit.Name = "MedicareExpiryDateEdit"
        Me.MedicareExpiryDateEdit.StyleController = Me.ClientLayout
        '
        'btnMedicareVerify
        '
        Me.btnMedicareVerify.Name = "btnMedicareVerify"
        Me.btnMedicareVerify.StyleController = Me.ClientLayout
        '
        'MedicareDetailsLastVerifiedDate
        '
        Me.MedicareDetailsLastVerifiedDate.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "MedicareDetailsLastVerifiedDate", True))
        Me.MedicareDetailsLastVerifiedDate.Name = "MedicareDetailsLastVerifiedDate"
        Me.MedicareDetailsLastVerifiedDate.StyleController = Me.ClientLayout
        '
        'chkMedicareBankAccountRegistered
        '
        Me.chkMedicareBankAccountRegistered.Name = "chkMedicareBankAccountRegistered"
        Me.chkMedicareBankAccountRegistered.StyleController = Me.ClientLayout
        Me.chkMedicareBankAccountRegistered.Properties.Caption = ""
        '
        'DVANumberTextEdit
        '
        Me.DVANumberTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "DVANumber", True))
        Me.DVANumberTextEdit.Name = "DVANumberTextEdit"
        Me.DVANumberTextEdit.StyleController = Me.ClientLayout
        '
        'DVACardTypeComboBoxEdit
        '
        Me.DVACardTypeComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "DVACardType", True))
        Me.DVACardTypeComboBoxEdit.Name = "DVACardTypeComboBoxEdit"
        Me.DVACardTypeComboBoxEdit.StyleController = Me.ClientLayout
        '
        'DVADisabilityTextEdit
        '
        Me.DVADisabilityTextEdit.Name = "DVADisabilityTextEdit"
        Me.DVADisabilityTextEdit.StyleController = Me.ClientLayout
        '
        'btnClaimants
        '
        Me.btnClaimants.Name = "btnClaimants"
        Me.btnClaimants.StyleController = Me.ClientLayout
        '
        'btnDVAVerify
        '
        Me.btnDVAVerify.Name = "btnDVAVerify"
        Me.btnDVAVerify.StyleController = Me.ClientLayout
        '
        'NDISNumberTextEdit
        '
        Me.NDISNumberTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "NDISNumber", True))
        Me.NDISNumberTextEdit.Name = "NDISNumberTextEdit"
        Me.NDISNumberTextEdit.StyleController = Me.ClientLayout
        '
        'HealthIdentifierTextEdit
        '
        Me.HealthIdentifierTextEdit.Name = "HealthIdentifierTextEdit"
        Me.HealthIdentifierTextEdit.StyleController = Me.ClientLayout
        '
        'HealthIdentifierStatusTextEdit
        '
        Me.HealthIdentifierStatusTextEdit.Name = "HealthIdentifierStatusTextEdit"
        Me.HealthIdentifierStatusTextEdit.Properties.ReadOnly = True
        Me.HealthIdentifierStatusTextEdit.StyleController = Me.ClientLayout
        '
        'btnFindHealthIdentifier
        '
        Me.btnFindHealthIdentifier.Name = "btnFindHealthIdentifier"
        Me.btnFindHealthIdentifier.StyleController = Me.ClientLayout
        '
        'HyperLinkHistoricalHealthIdentifiers
        '
        Me.HyperLinkHistoricalHealthIdentifiers.Name = "HyperLinkHistoricalHealthIdentifiers"
        Me.HyperLinkHistoricalHealthIdentifiers.StyleController = Me.ClientLayout
        '
        'teSLK
        '
        Me.teSLK.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "SLK", True))
        Me.teSLK.Name = "teSLK"
        Me.teSLK.Properties.ReadOnly = True
        Me.teSLK.StyleController = Me.ClientLayout
        '
        'btnGenerateSLK
        '
        Me.btnGenerateSLK.Name = "btnGenerateSLK"
        Me.btnGenerateSLK.StyleController = Me.ClientLayout
        '
        'AppointmentLookUpEdit
        '
        Me.AppointmentLookUpEdit.Name = "AppointmentLookUpEdit"
        Me.AppointmentLookUpEdit.StyleController = Me.ClientLayout
        '
        'txtAppointmentQty
        '
        Me.txtAppointmentQty.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "AppointmentQtyOnLoad", True))
        Me.txtAppointmentQty.Name = "txtAppointmentQty"
        Me.txtAppointmentQty.Properties.ReadOnly = True
        Me.txtAppointmentQty.StyleController = Me.ClientLayout
        '
        'txtCancellationQty
        '
        Me.txtCancellationQty.Name = "txtCancellationQty"
        Me.txtCancellationQty.Properties.ReadOnly = True
        Me.txtCancellationQty.StyleController = Me.ClientLayout
        '
        'txtAppointmentsBookedThisYear
        '
        Me.txtAppointmentsBookedThisYear.Name = "txtAppointmentsBookedThisYear"
        Me.txtAppointmentsBookedThisYear.Properties.ReadOnly = True
        Me.txtAppointmentsBookedThisYear.StyleController = Me.ClientLayout
        '
        'txtAppointmentsAttendedThisYear
        '
        Me.txtAppointmentsAttendedThisYear.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "AppointmentsAttendedThisYear", True))
        Me.txtAppointmentsAttendedThisYear.Name = "txtAppointmentsAttendedThisYear"
        Me.txtAppointmentsAttendedThisYear.Properties.ReadOnly = True
        Me.txtAppointmentsAttendedThisYear.StyleController = Me.ClientLayout
        '
        'dteFirstAppointment
        '
        Me.dteFirstAppointment.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "FirstAppointmentDate", True))
        Me.dteFirstAppointment.Name = "dteFirstAppointment"
        Me.dteFirstAppointment.Properties.ReadOnly = True
        Me.dteFirstAppointment.StyleController = Me.ClientLayout
        '
        'dteLastAppointment
        '
        Me.dteLastAppointment.Name = "dteLastAppointment"
        Me.dteLastAppointment.Properties.ReadOnly = True
        Me.dteLastAppointment.StyleController = Me.ClientLayout
        '
        'dteNextAppointment
        '
        Me.dteNextAppointment.Name = "dteNextAppointment"
        Me.dteNextAppointment.Properties.ReadOnly = True
        Me.dteNextAppointment.StyleController = Me.ClientLayout
        '
        'ConsultExplanatoryNoteLabelControl
        '
        Me.ConsultExplanatoryNoteLabelControl.Name = "ConsultExplanatoryNoteLabelControl"
        '
        'ClientMedicalConditionsGridControl
        '
        Me.ClientMedicalConditionsGridControl.Name = "ClientMedicalConditionsGridControl"
        Me.ClientMedicalConditionsGridControl.MainView = Me.gvClientMedicalConditions
        Me.ClientMedicalConditionsGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddMedicalConditions1})
        Me.ClientMedicalConditionsGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientMedicalConditions})
        '
        'ClientMedicationsGridControl
        '
        Me.ClientMedicationsGridControl.Name = "ClientMedicationsGridControl"
        Me.ClientMedicationsGridControl.DataSource = Me.MedicationsBindingSource
        Me.ClientMedicationsGridControl.MainView = Me.gvMedication
        Me.ClientMedicationsGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddMedication})
        Me.ClientMedicationsGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMedication})
        '
        'ClientSupplementsGridControl
        '
        Me.ClientSupplementsGridControl.Name = "ClientSupplementsGridControl"
        Me.ClientSupplementsGridControl.MainView = Me.gvClientSupplements
        Me.ClientSupplementsGridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddSupplements1})
        Me.ClientSupplementsGridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvClientSupplements})
        '
        'ClientCharts1
        '
        Me.ClientCharts1.Name = "ClientCharts1"
        '
        'grdReferral
        '
        Me.grdReferral.Name = "grdReferral"
        Me.grdReferral.DataMember = "Referrals"
        Me.grdReferral.DataSource = Me.ClientBindingSource
        Me.grdReferral.MainView = Me.gvReferral2
        Me.grdReferral.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ReferrerID1LookupEdit, Me.ReferralReasonLookup, Me.ReferralDetailsMemoEdit, Me.ReferralDateDateEdit, Me.ddCurrentReferral, Me.InsuranceTypeLookupEdit})
        Me.grdReferral.UseEmbeddedNavigator = True
        Me.grdReferral.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvReferral2})
        '
        'ddReferredByClient
        '
        Me.ddReferredByClient.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.ClientBindingSource, "ReferredByClient", True))
        Me.ddReferredByClient.Name = "ddReferredByClient"
        Me.ddReferredByClient.StyleController = Me.ClientLayout
        '
        'grdTasks
        '
        Me.grdTasks.Name = "grdTasks"
        Me.grdTasks.DataMember = "Task"
        Me.grdTasks.DataSource = Me.ClientBindingSource
        Me.grdTasks.MainView = Me.gvTasks
        Me.grdTasks.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.repoTaskTemplateLUE, Me.repoUsersCCBE, Me.repoViewBE, Me.repoDeleteBE, Me.repoDisabledViewBE, Me.repoDisabledDeleteBE, Me.ddUserList, Me.RepositoryItemDateEdit1, Me.RepositoryItemCheckEdit1, Me.ddNotes})
        Me.grdTasks.UseEmbeddedNavigator = True
        Me.grdTasks.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvTasks})
        '
        'btnAddDocument
        '
        Me.btnAddDocument.Name = "btnAddDocument"
        Me.btnAddDocument.StyleController = Me.ClientLayout
        '
        'grdDocuments
        '
        Me.grdDocuments.Name = "grdDocuments"
        Me.grdDocuments.MainView = Me.gvDocuments
        Me.grdDocuments.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddDate, Me.ContactTimeEdit, Me.ddDescriptionEdit, Me.btnOpenDoc, Me.btnOpenDocDisabled, Me.btnPrintDoc, Me.btnDeleteDoc, Me.btnFileInfo1, Me.repoLnkAttachment, Me.ddAddedByUserID})
        Me.grdDocuments.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvDocuments})
        '
        'btnPrintAllDocs
        '
        Me.btnPrintAllDocs.Name = "btnPrintAllDocs"
        Me.btnPrintAllDocs.StyleController = Me.ClientLayout
        '
        'btnRefreshDocs
        '
        Me.btnRefreshDocs.Name = "btnRefreshDocs"
        Me.btnRefreshDocs.StyleController = Me.ClientLayout
        '
        'btnAddPhone
        '
        Me.btnAddPhone.Name = "btnAddPhone"
        Me.btnAddPhone.StyleController = Me.ClientLayout
        '
        'btnAddEmail
        '
        Me.btnAddEmail.Name = "btnAddEmail"
        Me.btnAddEmail.StyleController = Me.ClientLayout
        '
        'grdContacts
        '
        Me.grdContacts.Name = "grdContacts"
        Me.grdContacts.MainView = Me.gvContacts
        Me.grdContacts.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ddContactType, Me.ddContactTime, Me.ddContactNotes, Me.btnEdit, Me.btnPrint, Me.btnDeletePhoneEmail, Me.btnDeleteDocDisabled, Me.ddAddedByUser})
        Me.grdContacts.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvContacts})
        '
        'btnPrintAllContacts
        '
        Me.btnPrintAllContacts.Name = "btnPrintAllContacts"
        Me.btnPrintAllContacts.StyleController = Me.ClientLayout
        '
        'ddGender
        '
        Me.ddGender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Male", "M", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Female", "F", -1)})
        '
        'AppointmentLookUpEdit
        '
        Me.AppointmentLookUpEdit.Properties.DataSource = Me.AppointmentsBindingSource
        Me.AppointmentLookUpEdit.Properties.DisplayMember = "AppointmentStartTime"
        Me.AppointmentLookUpEdit.Properties.ValueMember = "AppointmentGUID"
        Me.AppointmentLookUpEdit.Properties.View = Me.gvAppointmentList
        '
        'grdConsultationType
        '
        Me.grdConsultationType.Properties.View = Me.gvConsultationItems
        '
        'ddPractitioner
        '
        Me.ddPractitioner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.ddPractitioner.Properties.PopupControl = Me.ClientAccessPopup
        '
        'ClientAccessPopup
        '
        Me.ClientAccessPopup.Name = "ClientAccessPopup"
        '
        'ReferrerID1LookupEdit
        '
        Me.ReferrerID1LookupEdit.View = Me.ReferrerID1GridLookUpEdit1View
        Me.ReferrerID1LookupEdit.Name = "ReferrerID1LookupEdit"
        '
        'grdPermissions
        '
        Me.grdPermissions.View = Me.RepositoryItemGridLookUpEdit1View
        Me.grdPermissions.Name = "grdPermissions"
        '
        'InvoiceSelectorLink
        '
        Me.InvoiceSelectorLink.Name = "InvoiceSelectorLink"
        '
        'btnInvoiceDetails
        '
        Me.btnInvoiceDetails.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnInvoiceDetails.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnInvoiceDetails.Name = "btnInvoiceDetails"
        '
        'ddItems
        '
        Me.ddItems.Name = "ddItems"
        '
        'ddMedication
        '
        Me.ddMedication.Name = "ddMedication"
        '
        'ReferralReasonLookup
        '
        Me.ReferralReasonLookup.Name = "ReferralReasonLookup"
        '
        'ReferralDetailsMemoEdit
        '
        Me.ReferralDetailsMemoEdit.Name = "ReferralDetailsMemoEdit"
        '
        'ReferralDateDateEdit
        '
        Me.ReferralDateDateEdit.Name = "ReferralDateDateEdit"
        '
        'InsuranceTypeLookupEdit
        '
        Me.InsuranceTypeLookupEdit.Name = "InsuranceTypeLookupEdit"
        '
        'ContactTimeEdit
        '
        Me.ContactTimeEdit.Name = "ContactTimeEdit"
        '
        'ddContactTime
        '
        Me.ddContactTime.Name = "ddContactTime"
        '
        'btnEdit
        '
        Me.btnEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnEdit.Name = "btnEdit"
        '
        'btnOpenDoc
        '
        Me.btnOpenDoc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnOpenDoc.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnOpenDoc.Name = "btnOpenDoc"
        '
        'ddContactNotes
        '
        Me.ddContactNotes.Name = "ddContactNotes"
        '
        'ddPhoneType
        '
        Me.ddPhoneType.Name = "ddPhoneType"
        '
        'chkPrimaryPhone
        '
        Me.chkPrimaryPhone.Name = "chkPrimaryPhone"
        '
        'lnkEmailAddress
        '
        Me.lnkEmailAddress.Name = "lnkEmailAddress"
        '
        'chkPrimaryEmail
        '
        Me.chkPrimaryEmail.Name = "chkPrimaryEmail"
        '
        'ddContactType
        '
        Me.ddContactType.Name = "ddContactType"
        '
        'ddNotes
        '
        Me.ddNotes.Name = "ddNotes"
        '
        'ddDate
        '
        Me.ddDate.Name = "ddDate"
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'txtPhoneNotes
        '
        Me.txtPhoneNotes.Name = "txtPhoneNotes"
        '
        'btnFileInfo1
        '
        Me.btnFileInfo1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnFileInfo1.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnFileInfo1.Name = "btnFileInfo1"
        '
        'ddCurrentReferral
        '
        Me.ddCurrentReferral.Name = "ddCurrentReferral"
        '
        'btnPrint
        '
        Me.btnPrint.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnPrint.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnPrint.Name = "btnPrint"
        '
        'btnPrintDoc
        '
        Me.btnPrintDoc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnPrintDoc.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnPrintDoc.Name = "btnPrintDoc"
        '
        'btnDeleteDoc
        '
        Me.btnDeleteDoc.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnDeleteDoc.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnDeleteDoc.Name = "btnDeleteDoc"
        '
        'btnDeletePhoneEmail
        '
        Me.btnDeletePhoneEmail.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnDeletePhoneEmail.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnDeletePhoneEmail.Name = "btnDeletePhoneEmail"
        '
        'ddDescriptionEdit
        '
        Me.ddDescriptionEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ddDescriptionEdit.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ddDescriptionEdit.Name = "ddDescriptionEdit"
        '
        'repoTaskTemplateLUE
        '
        Me.repoTaskTemplateLUE.Name = "repoTaskTemplateLUE"
        '
        'repoUsersCCBE
        '
        Me.repoUsersCCBE.Name = "repoUsersCCBE"
        '
        'repoDeleteBE
        '
        Me.repoDeleteBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoDeleteBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.repoDeleteBE.Name = "repoDeleteBE"
        '
        'repoViewBE
        '
        Me.repoViewBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoViewBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.repoViewBE.Name = "repoViewBE"
        '
        'repoDisabledViewBE
        '
        Me.repoDisabledViewBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoDisabledViewBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.repoDisabledViewBE.Name = "repoDisabledViewBE"
        '
        'repoDisabledDeleteBE
        '
        Me.repoDisabledDeleteBE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoDisabledDeleteBE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.repoDisabledDeleteBE.Name = "repoDisabledDeleteBE"
        '
        'ddMedicalConditions1
        '
        Me.ddMedicalConditions1.Name = "ddMedicalConditions1"
        '
        'ddSupplements1
        '
        Me.ddSupplements1.Name = "ddSupplements1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'repoLnkAttachment
        '
        Me.repoLnkAttachment.Name = "repoLnkAttachment"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'repoSegmentLUE
        '
        Me.repoSegmentLUE.Name = "repoSegmentLUE"
        '
        'repoSegmentClientLUE
        '
        Me.repoSegmentClientLUE.Name = "repoSegmentClientLUE"
        '
        'repoRemoveSegmentBUE
        '
        Me.repoRemoveSegmentBUE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.repoRemoveSegmentBUE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.repoRemoveSegmentBUE.Name = "repoRemoveSegmentBUE"
        '
        'repoAddressNotesME
        '
        Me.repoAddressNotesME.Name = "repoAddressNotesME"
        '
        'ddAddressType
        '
        Me.ddAddressType.Name = "ddAddressType"
        '
        'ddPostcode
        '
        Me.ddPostcode.Name = "ddPostcode"
        '
        'ddUserCA
        '
        Me.ddUserCA.Name = "ddUserCA"
        '
        'chkPrimaryPractitionerCA
        '
        Me.chkPrimaryPractitionerCA.Name = "chkPrimaryPractitionerCA"
        '
        'ddAddedByUserID
        '
        Me.ddAddedByUserID.Name = "ddAddedByUserID"
        '
        'btnDeleteDocDisabled
        '
        Me.btnDeleteDocDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnDeleteDocDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnDeleteDocDisabled.Name = "btnDeleteDocDisabled"
        '
        'btnOpenDocDisabled
        '
        Me.btnOpenDocDisabled.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.btnOpenDocDisabled.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.btnOpenDocDisabled.Name = "btnOpenDocDisabled"
        '
        'ddUserList
        '
        Me.ddUserList.Name = "ddUserList"
        '
        'repLookupEditPractitioner
        '
        Me.repLookupEditPractitioner.Name = "repLookupEditPractitioner"
        '
        'ddAddedByUser
        '
        Me.ddAddedByUser.Name = "ddAddedByUser"
        '
        'colPhoneGUID
        '
        Me.colPhoneGUID.Caption = "PhoneGUID"
        Me.colPhoneGUID.FieldName = "PhoneGUID"
        Me.colPhoneGUID.Name = "colPhoneGUID"
        Me.colPhoneGUID.Visible = True
        '
        'colClientGUID1
        '
        Me.colClientGUID1.Caption = "Client"
        Me.colClientGUID1.FieldName = "Client.ClientGUID"
        Me.colClientGUID1.Name = "colClientGUID1"
        Me.colClientGUID1.Visible = True
        '
        'colPhoneTypeID
        '
        Me.colPhoneTypeID.Caption = "PhoneType"
        Me.colPhoneTypeID.FieldName = "PhoneType"
        Me.colPhoneTypeID.ColumnEdit = Me.ddPhoneType
        Me.colPhoneTypeID.Name = "colPhoneTypeID"
        Me.colPhoneTypeID.Visible = True
        '
        'colPhoneNo
        '
        Me.colPhoneNo.Caption = "PhoneNo"
        Me.colPhoneNo.FieldName = "PhoneNo"
        Me.colPhoneNo.Name = "colPhoneNo"
        Me.colPhoneNo.Visible = True
        '
        'colPhoneExtension
        '
        Me.colPhoneExtension.Caption = "PhoneExtension"
        Me.colPhoneExtension.FieldName = "PhoneExtension"
        Me.colPhoneExtension.Name = "colPhoneExtension"
        Me.colPhoneExtension.Visible = True
        '
        'colPrimaryPhone
        '
        Me.colPrimaryPhone.Caption = "PrimaryPhone"
        Me.colPrimaryPhone.FieldName = "PrimaryPhone"
        Me.colPrimaryPhone.ColumnEdit = Me.chkPrimaryPhone
        Me.colPrimaryPhone.Name = "colPrimaryPhone"
        Me.colPrimaryPhone.Visible = True
        '
        'gvPhone
        '
        Me.gvPhone.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPhoneGUID, Me.colClientGUID1, Me.colPhoneTypeID, Me.colPhoneNo, Me.colPhoneExtension, Me.colPrimaryPhone})
        Me.gvPhone.GridControl = Me.grdPhone
        Me.gvPhone.Name = "gvPhone"
        '
        'colEmailGUID
        '
        Me.colEmailGUID.Caption = "EmailGUID"
        Me.colEmailGUID.FieldName = "EmailGUID"
        Me.colEmailGUID.Name = "colEmailGUID"
        Me.colEmailGUID.Visible = True
        '
        'colClientGUID2
        '
        Me.colClientGUID2.Caption = "Client"
        Me.colClientGUID2.FieldName = "Client.ClientGUID"
        Me.colClientGUID2.Name = "colClientGUID2"
        Me.colClientGUID2.Visible = True
        '
        'colEmailAddress
        '
        Me.colEmailAddress.Caption = "EmailAddress"
        Me.colEmailAddress.FieldName = "EmailAddress"
        Me.colEmailAddress.ColumnEdit = Me.lnkEmailAddress
        Me.colEmailAddress.Name = "colEmailAddress"
        Me.colEmailAddress.Visible = True
        '
        'colPrimaryEmail
        '
        Me.colPrimaryEmail.Caption = "PrimaryEmail"
        Me.colPrimaryEmail.FieldName = "PrimaryEmail"
        Me.colPrimaryEmail.ColumnEdit = Me.chkPrimaryEmail
        Me.colPrimaryEmail.Name = "colPrimaryEmail"
        Me.colPrimaryEmail.Visible = True
        '
        'gvEmail
        '
        Me.gvEmail.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colEmailGUID, Me.colClientGUID2, Me.colEmailAddress, Me.colPrimaryEmail})
        Me.gvEmail.GridControl = Me.grdEmail
        Me.gvEmail.Name = "gvEmail"
        '
        'colAddressGUID
        '
        Me.colAddressGUID.Caption = "AddressGUID"
        Me.colAddressGUID.FieldName = "AddressGUID"
        Me.colAddressGUID.Name = "colAddressGUID"
        Me.colAddressGUID.Visible = True
        '
        'colClientGUID3
        '
        Me.colClientGUID3.Caption = "Client"
        Me.colClientGUID3.FieldName = "Client.ClientGUID"
        Me.colClientGUID3.Name = "colClientGUID3"
        Me.colClientGUID3.Visible = True
        '
        'colAddressTypeID
        '
        Me.colAddressTypeID.Caption = "AddressType"
        Me.colAddressTypeID.FieldName = "AddressType"
        Me.colAddressTypeID.ColumnEdit = Me.ddAddressType
        Me.colAddressTypeID.Name = "colAddressTypeID"
        Me.colAddressTypeID.Visible = True
        '
        'colAddressLine1
        '
        Me.colAddressLine1.Caption = "AddressLine1"
        Me.colAddressLine1.FieldName = "AddressLine1"
        Me.colAddressLine1.Name = "colAddressLine1"
        Me.colAddressLine1.Visible = True
        '
        'colAddressLine2
        '
        Me.colAddressLine2.Caption = "AddressLine2"
        Me.colAddressLine2.FieldName = "AddressLine2"
        Me.colAddressLine2.Name = "colAddressLine2"
        Me.colAddressLine2.Visible = True
        '
        'colPostcodeID
        '
        Me.colPostcodeID.Caption = "Postcode"
        Me.colPostcodeID.FieldName = "Postcode"
        Me.colPostcodeID.ColumnEdit = Me.ddPostcode
        Me.colPostcodeID.Name = "colPostcodeID"
        Me.colPostcodeID.Visible = True
        '
        'gvAddress
        '
        Me.gvAddress.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAddressGUID, Me.colClientGUID3, Me.colAddressTypeID, Me.colAddressLine1, Me.colAddressLine2, Me.colPostcodeID})
        Me.gvAddress.GridControl = Me.grdAddress
        Me.gvAddress.Name = "gvAddress"
        '
        'colReferralGUID
        '
        Me.colReferralGUID.Caption = "ReferralGUID"
        Me.colReferralGUID.FieldName = "ReferralGUID"
        Me.colReferralGUID.Name = "colReferralGUID"
        Me.colReferralGUID.LayoutViewField = Me.layoutViewField_colReferralGUID
        Me.colReferralGUID.Visible = True
        '
        'colClientGUIDx
        '
        Me.colClientGUIDx.Caption = "Client"
        Me.colClientGUIDx.FieldName = "Client.ClientGUID"
        Me.colClientGUIDx.Name = "colClientGUIDx"
        Me.colClientGUIDx.LayoutViewField = Me.layoutViewField_colClientGUID5
        Me.colClientGUIDx.Visible = True
        '
        'colReferrer
        '
        Me.colReferrer.Caption = "Referrers"
        Me.colReferrer.FieldName = "Referrers"
        Me.colReferrer.ColumnEdit = Me.ReferrerID1LookupEdit
        Me.colReferrer.Name = "colReferrer"
        Me.colReferrer.LayoutViewField = Me.layoutViewField_colReferrer
        Me.colReferrer.Visible = True
        '
        'colReferralReason
        '
        Me.colReferralReason.Caption = "ReferralReason"
        Me.colReferralReason.FieldName = "ReferralReason"
        Me.colReferralReason.ColumnEdit = Me.ReferralReasonLookup
        Me.colReferralReason.Name = "colReferralReason"
        Me.colReferralReason.LayoutViewField = Me.layoutViewField_colReferralReason
        Me.colReferralReason.Visible = True
        '
        'colReferralDate
        '
        Me.colReferralDate.Caption = "ReferralDate"
        Me.colReferralDate.FieldName = "ReferralDate"
        Me.colReferralDate.ColumnEdit = Me.ReferralDateDateEdit
        Me.colReferralDate.Name = "colReferralDate"
        Me.colReferralDate.LayoutViewField = Me.layoutViewField_colReferralDate1
        Me.colReferralDate.Visible = True
        '
        'colReferralDetails
        '
        Me.colReferralDetails.Caption = "ReferralDetails"
        Me.colReferralDetails.FieldName = "ReferralDetails"
        Me.colReferralDetails.ColumnEdit = Me.ReferralDetailsMemoEdit
        Me.colReferralDetails.Name = "colReferralDetails"
        Me.colReferralDetails.LayoutViewField = Me.layoutViewField_colReferralDetails1
        Me.colReferralDetails.Visible = True
        '
        'colReferralDurationMonths
        '
        Me.colReferralDurationMonths.Caption = "ReferralDurationMonths"
        Me.colReferralDurationMonths.FieldName = "ReferralDurationMonths"
        Me.colReferralDurationMonths.Name = "colReferralDurationMonths"
        Me.colReferralDurationMonths.LayoutViewField = Me.layoutViewField_colDurationMonths
        Me.colReferralDurationMonths.Visible = True
        '
        'colReferralDurationNoOfVisits
        '
        Me.colReferralDurationNoOfVisits.Caption = "ReferralDurationNoOfVisits"
        Me.colReferralDurationNoOfVisits.FieldName = "ReferralDurationNoOfVisits"
        Me.colReferralDurationNoOfVisits.Name = "colReferralDurationNoOfVisits"
        Me.colReferralDurationNoOfVisits.LayoutViewField = Me.layoutViewField_colDurationNoOfVisits
        Me.colReferralDurationNoOfVisits.Visible = True
        '
        'colReferralATAPSNo
        '
        Me.colReferralATAPSNo.Caption = "ReferralATAPSNo"
        Me.colReferralATAPSNo.FieldName = "ReferralATAPSNo"
        Me.colReferralATAPSNo.Name = "colReferralATAPSNo"
        Me.colReferralATAPSNo.LayoutViewField = Me.layoutViewField_colATAPSNo
        Me.colReferralATAPSNo.Visible = True
        '
        'colIsCurrentReferral
        '
        Me.colIsCurrentReferral.Caption = "IsCurrentReferral"
        Me.colIsCurrentReferral.FieldName = "IsCurrentReferral"
        Me.colIsCurrentReferral.ColumnEdit = Me.ddCurrentReferral
        Me.colIsCurrentReferral.Name = "colIsCurrentReferral"
        Me.colIsCurrentReferral.LayoutViewField = Me.layoutViewField_colCurrentReferral
        Me.colIsCurrentReferral.Visible = True
        '
        'colReferralOrderNo
        '
        Me.colReferralOrderNo.Caption = "ReferralOrderNo"
        Me.colReferralOrderNo.FieldName = "ReferralOrderNo"
        Me.colReferralOrderNo.Name = "colReferralOrderNo"
        Me.colReferralOrderNo.LayoutViewField = Me.layoutViewField_colOrderNo
        Me.colReferralOrderNo.Visible = True
        '
        'colEAPReferralNumber
        '
        Me.colEAPReferralNumber.Caption = "EAPReferralNumber"
        Me.colEAPReferralNumber.FieldName = "EAPReferralNumber"
        Me.colEAPReferralNumber.Name = "colEAPReferralNumber"
        Me.colEAPReferralNumber.LayoutViewField = Me.layoutViewField_colReferralNumber
        Me.colEAPReferralNumber.Visible = True
        '
        'colEAPReferralQtyUsed
        '
        Me.colEAPReferralQtyUsed.Caption = "EAPReferralQtyUsed"
        Me.colEAPReferralQtyUsed.FieldName = "EAPReferralQtyUsed"
        Me.colEAPReferralQtyUsed.Name = "colEAPReferralQtyUsed"
        Me.colEAPReferralQtyUsed.LayoutViewField = Me.layoutViewField_colQtyUsed
        Me.colEAPReferralQtyUsed.Visible = True
        '
        'colEAPReferralQtyRemaining
        '
        Me.colEAPReferralQtyRemaining.Caption = "EAPReferralQtyRemaining"
        Me.colEAPReferralQtyRemaining.FieldName = "EAPReferralQtyRemaining"
        Me.colEAPReferralQtyRemaining.Name = "colEAPReferralQtyRemaining"
        Me.colEAPReferralQtyRemaining.LayoutViewField = Me.layoutViewField_colQtyRemaining
        Me.colEAPReferralQtyRemaining.Visible = True
        '
        'gvReferral2
        '
        Me.gvReferral2.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.colReferralGUID, Me.colClientGUIDx, Me.colReferrer, Me.colReferralReason, Me.colReferralDate, Me.colReferralDetails, Me.colReferralDurationMonths, Me.colReferralDurationNoOfVisits, Me.colReferralATAPSNo, Me.colIsCurrentReferral, Me.colReferralOrderNo, Me.colEAPReferralNumber, Me.colEAPReferralQtyUsed, Me.colEAPReferralQtyRemaining})
        Me.gvReferral2.GridControl = Me.grdReferral
        Me.gvReferral2.Name = "gvReferral2"
        Me.gvReferral2.TemplateCard = Me.LayoutViewCard1
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_colReferralGUID, Me.layoutViewField_colClientGUID5, Me.layoutViewField_colReferrer, Me.layoutViewField_colReferralReason, Me.layoutViewField_colReferralDate1, Me.layoutViewField_colReferralDetails1, Me.layoutViewField_colDurationMonths, Me.layoutViewField_colDurationNoOfVisits, Me.layoutViewField_colATAPSNo, Me.layoutViewField_colCurrentReferral, Me.layoutViewField_colOrderNo, Me.layoutViewField_colReferralNumber, Me.layoutViewField_colQtyUsed, Me.layoutViewField_colQtyRemaining})
        '
        'colTaskGUID
        '
        Me.colTaskGUID.Caption = "TaskGUID"
        Me.colTaskGUID.FieldName = "TaskGUID"
        Me.colTaskGUID.Name = "colTaskGUID"
        Me.colTaskGUID.Visible = True
        '
        'colClientGUIDTask
        '
        Me.colClientGUIDTask.Caption = "Client"
        Me.colClientGUIDTask.FieldName = "Client.ClientGUID"
        Me.colClientGUIDTask.Name = "colClientGUIDTask"
        Me.colClientGUIDTask.Visible = True
        '
        'colTaskTemplateGUID
        '
        Me.colTaskTemplateGUID.Caption = "TaskTemplate"
        Me.colTaskTemplateGUID.FieldName = "TaskTemplate!"
        Me.colTaskTemplateGUID.ColumnEdit = Me.repoTaskTemplateLUE
        Me.colTaskTemplateGUID.Name = "colTaskTemplateGUID"
        Me.colTaskTemplateGUID.Visible = True
        '
        'colMessage
        '
        Me.colMessage.Caption = "Message"
        Me.colMessage.FieldName = "Message"
        Me.colMessage.Name = "colMessage"
        Me.colMessage.Visible = True
        '
        'colUsers
        '
        Me.colUsers.Caption = "UserIDs"
        Me.colUsers.FieldName = "UserIDs"
        Me.colUsers.ColumnEdit = Me.repoUsersCCBE
        Me.colUsers.Name = "colUsers"
        Me.colUsers.Visible = True
        '
        'colOwner
        '
        Me.colOwner.Caption = "CreatedByUserID"
        Me.colOwner.FieldName = "CreatedByUserID"
        Me.colOwner.ColumnEdit = Me.ddUserList
        Me.colOwner.Name = "colOwner"
        Me.colOwner.Visible = True
        '
        'colDateCreated
        '
        Me.colDateCreated.Caption = "DateCreated"
        Me.colDateCreated.FieldName = "DateCreated"
        Me.colDateCreated.Name = "colDateCreated"
        Me.colDateCreated.Visible = True
        '
        'colDateDue
        '
        Me.colDateDue.Caption = "DateDue"
        Me.colDateDue.FieldName = "DateDue"
        Me.colDateDue.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colDateDue.Name = "colDateDue"
        Me.colDateDue.Visible = True
        '
        'colDateCompleted
        '
        Me.colDateCompleted.Caption = "DateCompleted"
        Me.colDateCompleted.FieldName = "DateCompleted"
        Me.colDateCompleted.Name = "colDateCompleted"
        Me.colDateCompleted.Visible = True
        '
        'colCompleted
        '
        Me.colCompleted.Caption = "Completed"
        Me.colCompleted.FieldName = "Completed"
        Me.colCompleted.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.colCompleted.Name = "colCompleted"
        Me.colCompleted.Visible = True
        '
        'colFileAttachment
        '
        Me.colFileAttachment.Caption = "FileAttachment"
        Me.colFileAttachment.FieldName = "FileAttachment"
        Me.colFileAttachment.Name = "colFileAttachment"
        Me.colFileAttachment.Visible = True
        '
        'colViewResource
        '
        Me.colViewResource.Caption = ""
        Me.colViewResource.FieldName = "colViewResource"
        Me.colViewResource.ColumnEdit = Me.repoViewBE
        Me.colViewResource.Name = "colViewResource"
        Me.colViewResource.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colViewResource.Visible = True
        '
        'colDeleteTask
        '
        Me.colDeleteTask.Caption = ""
        Me.colDeleteTask.FieldName = "colDeleteTask"
        Me.colDeleteTask.ColumnEdit = Me.repoDeleteBE
        Me.colDeleteTask.Name = "colDeleteTask"
        Me.colDeleteTask.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colDeleteTask.Visible = True
        '
        'gvTasks
        '
        Me.gvTasks.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colTaskGUID, Me.colClientGUIDTask, Me.colTaskTemplateGUID, Me.colMessage, Me.colUsers, Me.colOwner, Me.colDateCreated, Me.colDateDue, Me.colDateCompleted, Me.colCompleted, Me.colFileAttachment, Me.colViewResource, Me.colDeleteTask})
        Me.gvTasks.GridControl = Me.grdTasks
        Me.gvTasks.Name = "gvTasks"
        '
        'colClientSegmentGUID
        '
        Me.colClientSegmentGUID.Caption = "ClientSegmentGUID"
        Me.colClientSegmentGUID.FieldName = "ClientSegmentGUID"
        Me.colClientSegmentGUID.Name = "colClientSegmentGUID"
        Me.colClientSegmentGUID.Visible = True
        '
        'colSegmentClient
        '
        Me.colSegmentClient.Caption = "Client"
        Me.colSegmentClient.FieldName = "Client"
        Me.colSegmentClient.Name = "colSegmentClient"
        Me.colSegmentClient.Visible = True
        '
        'colClientSegment
        '
        Me.colClientSegment.Caption = "Segment"
        Me.colClientSegment.FieldName = "Segment"
        Me.colClientSegment.ColumnEdit = Me.repoSegmentLUE
        Me.colClientSegment.Name = "colClientSegment"
        Me.colClientSegment.Visible = True
        '
        'gcolIsSelectedLeft
        '
        Me.gcolIsSelectedLeft.Caption = "IsSelected"
        Me.gcolIsSelectedLeft.FieldName = "IsSelected"
        Me.gcolIsSelectedLeft.Name = "gcolIsSelectedLeft"
        Me.gcolIsSelectedLeft.Visible = True
        '
        'gcolDeleteSegment
        '
        Me.gcolDeleteSegment.Caption = "gcolDeleteSegment"
        Me.gcolDeleteSegment.FieldName = "gcolDeleteSegment"
        Me.gcolDeleteSegment.ColumnEdit = Me.repoRemoveSegmentBUE
        Me.gcolDeleteSegment.Name = "gcolDeleteSegment"
        Me.gcolDeleteSegment.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.gcolDeleteSegment.Visible = True
        '
        'gvSegments
        '
        Me.gvSegments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientSegmentGUID, Me.colSegmentClient, Me.colClientSegment, Me.gcolIsSelectedLeft, Me.gcolDeleteSegment})
        Me.gvSegments.GridControl = Me.grdSegments
        Me.gvSegments.Name = "gvSegments"
        '
        'colContactGuidContacts
        '
        Me.colContactGuidContacts.Caption = "ContactGUID"
        Me.colContactGuidContacts.FieldName = "ContactGUID"
        Me.colContactGuidContacts.Name = "colContactGuidContacts"
        Me.colContactGuidContacts.Visible = True
        '
        'colClientGUIDContacts
        '
        Me.colClientGUIDContacts.Caption = "Client"
        Me.colClientGUIDContacts.FieldName = "Client.ClientGUID"
        Me.colClientGUIDContacts.Name = "colClientGUIDContacts"
        Me.colClientGUIDContacts.Visible = True
        '
        'colContactDateContacts
        '
        Me.colContactDateContacts.Caption = "ContactDate"
        Me.colContactDateContacts.FieldName = "ContactDate"
        Me.colContactDateContacts.Name = "colContactDateContacts"
        Me.colContactDateContacts.Visible = True
        '
        'colContactTimeContacts
        '
        Me.colContactTimeContacts.Caption = "ContactTime"
        Me.colContactTimeContacts.FieldName = "ContactTime"
        Me.colContactTimeContacts.ColumnEdit = Me.ddContactTime
        Me.colContactTimeContacts.Name = "colContactTimeContacts"
        Me.colContactTimeContacts.Visible = True
        '
        'colContactTypeIDContacts
        '
        Me.colContactTypeIDContacts.Caption = "ContactTypes"
        Me.colContactTypeIDContacts.FieldName = "ContactTypes"
        Me.colContactTypeIDContacts.ColumnEdit = Me.ddContactType
        Me.colContactTypeIDContacts.Name = "colContactTypeIDContacts"
        Me.colContactTypeIDContacts.Visible = True
        '
        'colContactNotesContacts
        '
        Me.colContactNotesContacts.Caption = "MessageDetail"
        Me.colContactNotesContacts.FieldName = "MessageDetail"
        Me.colContactNotesContacts.ColumnEdit = Me.ddContactNotes
        Me.colContactNotesContacts.Name = "colContactNotesContacts"
        Me.colContactNotesContacts.Visible = True
        '
        'colOwner1
        '
        Me.colOwner1.Caption = "UserID"
        Me.colOwner1.FieldName = "UserID"
        Me.colOwner1.ColumnEdit = Me.ddUserList
        Me.colOwner1.Name = "colOwner1"
        Me.colOwner1.Visible = True
        '
        'colSMSMsgID
        '
        Me.colSMSMsgID.Caption = "SMSMsgID"
        Me.colSMSMsgID.FieldName = "SMSMsgID"
        Me.colSMSMsgID.Name = "colSMSMsgID"
        Me.colSMSMsgID.Visible = True
        '
        'colSMSResult
        '
        Me.colSMSResult.Caption = "SMSResult"
        Me.colSMSResult.FieldName = "SMSResult"
        Me.colSMSResult.Name = "colSMSResult"
        Me.colSMSResult.Visible = True
        '
        'colSMSSessionID
        '
        Me.colSMSSessionID.Caption = "SMSSessionID"
        Me.colSMSSessionID.FieldName = "SMSSessionID"
        Me.colSMSSessionID.Name = "colSMSSessionID"
        Me.colSMSSessionID.Visible = True
        '
        'colEditPhoneEmail
        '
        Me.colEditPhoneEmail.Caption = ""
        Me.colEditPhoneEmail.FieldName = "colEditPhoneEmail"
        Me.colEditPhoneEmail.ColumnEdit = Me.btnEdit
        Me.colEditPhoneEmail.Name = "colEditPhoneEmail"
        Me.colEditPhoneEmail.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colEditPhoneEmail.Visible = True
        '
        'colPrintPhoneEmail
        '
        Me.colPrintPhoneEmail.Caption = ""
        Me.colPrintPhoneEmail.FieldName = "colPrintPhoneEmail"
        Me.colPrintPhoneEmail.ColumnEdit = Me.btnPrint
        Me.colPrintPhoneEmail.Name = "colPrintPhoneEmail"
        Me.colPrintPhoneEmail.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colPrintPhoneEmail.Visible = True
        '
        'colDeletePhoneEmail
        '
        Me.colDeletePhoneEmail.Caption = ""
        Me.colDeletePhoneEmail.FieldName = "colDeletePhoneEmail"
        Me.colDeletePhoneEmail.ColumnEdit = Me.btnDeletePhoneEmail
        Me.colDeletePhoneEmail.Name = "colDeletePhoneEmail"
        Me.colDeletePhoneEmail.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colDeletePhoneEmail.Visible = True
        '
        'gvContacts
        '
        Me.gvContacts.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colContactGuidContacts, Me.colClientGUIDContacts, Me.colContactDateContacts, Me.colContactTimeContacts, Me.colContactTypeIDContacts, Me.colContactNotesContacts, Me.colOwner1, Me.colSMSMsgID, Me.colSMSResult, Me.colSMSSessionID, Me.colEditPhoneEmail, Me.colPrintPhoneEmail, Me.colDeletePhoneEmail})
        Me.gvContacts.GridControl = Me.grdContacts
        Me.gvContacts.Name = "gvContacts"
        '
        'colContactGUID
        '
        Me.colContactGUID.Caption = "ContactGUID"
        Me.colContactGUID.FieldName = "ContactGUID"
        Me.colContactGUID.Name = "colContactGUID"
        Me.colContactGUID.Visible = True
        '
        'colClientGUID
        '
        Me.colClientGUID.Caption = "Client"
        Me.colClientGUID.FieldName = "Client.ClientGUID"
        Me.colClientGUID.Name = "colClientGUID"
        Me.colClientGUID.Visible = True
        '
        'colContactDate
        '
        Me.colContactDate.Caption = "ContactDate"
        Me.colContactDate.FieldName = "ContactDate"
        Me.colContactDate.ColumnEdit = Me.ddDate
        Me.colContactDate.Name = "colContactDate"
        Me.colContactDate.Visible = True
        '
        'colContactTime
        '
        Me.colContactTime.Caption = "ContactTime"
        Me.colContactTime.FieldName = "ContactTime"
        Me.colContactTime.ColumnEdit = Me.ContactTimeEdit
        Me.colContactTime.Name = "colContactTime"
        Me.colContactTime.Visible = True
        '
        'colContactTypeID
        '
        Me.colContactTypeID.Caption = "ContactTypes"
        Me.colContactTypeID.FieldName = "ContactTypes"
        Me.colContactTypeID.ColumnEdit = Me.ddContactType
        Me.colContactTypeID.Name = "colContactTypeID"
        Me.colContactTypeID.Visible = True
        '
        'colMessageDetail
        '
        Me.colMessageDetail.Caption = "MessageDetail"
        Me.colMessageDetail.FieldName = "MessageDetail"
        Me.colMessageDetail.ColumnEdit = Me.ddDescriptionEdit
        Me.colMessageDetail.Name = "colMessageDetail"
        Me.colMessageDetail.Visible = True
        '
        'colDocumentLocation
        '
        Me.colDocumentLocation.Caption = "DocumentLocation"
        Me.colDocumentLocation.FieldName = "DocumentLocation"
        Me.colDocumentLocation.Name = "colDocumentLocation"
        Me.colDocumentLocation.Visible = True
        '
        'colAddedByUserID
        '
        Me.colAddedByUserID.Caption = "UserID"
        Me.colAddedByUserID.FieldName = "UserID"
        Me.colAddedByUserID.ColumnEdit = Me.ddUserList
        Me.colAddedByUserID.Name = "colAddedByUserID"
        Me.colAddedByUserID.Visible = True
        '
        'colAddedByUser
        '
        Me.colAddedByUser.Caption = ""
        Me.colAddedByUser.FieldName = "colAddedByUser"
        Me.colAddedByUser.ColumnEdit = Me.ddUserList
        Me.colAddedByUser.Name = "colAddedByUser"
        Me.colAddedByUser.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colAddedByUser.Visible = True
        '
        'colCreatedOnComputerName
        '
        Me.colCreatedOnComputerName.Caption = "CreatedOnComputerName"
        Me.colCreatedOnComputerName.FieldName = "CreatedOnComputerName"
        Me.colCreatedOnComputerName.Name = "colCreatedOnComputerName"
        Me.colCreatedOnComputerName.Visible = True
        '
        'colOpenDoc
        '
        Me.colOpenDoc.Caption = ""
        Me.colOpenDoc.FieldName = "colOpenDoc"
        Me.colOpenDoc.ColumnEdit = Me.btnOpenDoc
        Me.colOpenDoc.Name = "colOpenDoc"
        Me.colOpenDoc.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colOpenDoc.Visible = True
        '
        'colPrintDoc
        '
        Me.colPrintDoc.Caption = ""
        Me.colPrintDoc.FieldName = "colPrintDoc"
        Me.colPrintDoc.ColumnEdit = Me.btnPrintDoc
        Me.colPrintDoc.Name = "colPrintDoc"
        Me.colPrintDoc.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colPrintDoc.Visible = True
        '
        'colFileInfo
        '
        Me.colFileInfo.Caption = ""
        Me.colFileInfo.FieldName = "colFileInfo"
        Me.colFileInfo.ColumnEdit = Me.btnFileInfo1
        Me.colFileInfo.Name = "colFileInfo"
        Me.colFileInfo.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colFileInfo.Visible = True
        '
        'colDelete
        '
        Me.colDelete.Caption = ""
        Me.colDelete.FieldName = "colDelete"
        Me.colDelete.ColumnEdit = Me.btnDeleteDoc
        Me.colDelete.Name = "colDelete"
        Me.colDelete.UnboundType = DevExpress.Data.UnboundColumnType.Object
        Me.colDelete.Visible = True
        '
        'gvDocuments
        '
        Me.gvDocuments.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colContactGUID, Me.colClientGUID, Me.colContactDate, Me.colContactTime, Me.colContactTypeID, Me.colMessageDetail, Me.colDocumentLocation, Me.colAddedByUserID, Me.colAddedByUser, Me.colCreatedOnComputerName, Me.colOpenDoc, Me.colPrintDoc, Me.colFileInfo, Me.colDelete})
        Me.gvDocuments.GridControl = Me.grdDocuments
        Me.gvDocuments.Name = "gvDocuments"
        '
        'colClientMedicalConditionID
        '
        Me.colClientMedicalConditionID.Caption = "ClientMedicalConditionsGUID"
        Me.colClientMedicalConditionID.FieldName = "ClientMedicalConditionsGUID"
        Me.colClientMedicalConditionID.Name = "colClientMedicalConditionID"
        Me.colClientMedicalConditionID.Visible = True
        '
        'colMedicalClientID
        '
        Me.colMedicalClientID.Caption = "Client"
        Me.colMedicalClientID.FieldName = "Client.ClientGUID"
        Me.colMedicalClientID.Name = "colMedicalClientID"
        Me.colMedicalClientID.Visible = True
        '
        'colMedicalConditionID
        '
        Me.colMedicalConditionID.Caption = "MedicalConditions"
        Me.colMedicalConditionID.FieldName = "MedicalConditions"
        Me.colMedicalConditionID.ColumnEdit = Me.ddMedicalConditions1
        Me.colMedicalConditionID.Name = "colMedicalConditionID"
        Me.colMedicalConditionID.Visible = True
        '
        'gvClientMedicalConditions
        '
        Me.gvClientMedicalConditions.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientMedicalConditionID, Me.colMedicalClientID, Me.colMedicalConditionID})
        Me.gvClientMedicalConditions.GridControl = Me.ClientMedicalConditionsGridControl
        Me.gvClientMedicalConditions.Name = "gvClientMedicalConditions"
        '
        'colClientMedicationID
        '
        Me.colClientMedicationID.Caption = "ClientMedicationsGUID"
        Me.colClientMedicationID.FieldName = "ClientMedicationsGUID"
        Me.colClientMedicationID.Name = "colClientMedicationID"
        Me.colClientMedicationID.Visible = True
        '
        'colClientID7
        '
        Me.colClientID7.Caption = "Client"
        Me.colClientID7.FieldName = "Client.ClientGUID"
        Me.colClientID7.Name = "colClientID7"
        Me.colClientID7.Visible = True
        '
        'colMedicationID
        '
        Me.colMedicationID.Caption = "Medications"
        Me.colMedicationID.FieldName = "Medications"
        Me.colMedicationID.ColumnEdit = Me.ddMedication
        Me.colMedicationID.Name = "colMedicationID"
        Me.colMedicationID.Visible = True
        '
        'gvMedication
        '
        Me.gvMedication.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientMedicationID, Me.colClientID7, Me.colMedicationID})
        Me.gvMedication.GridControl = Me.ClientMedicationsGridControl
        Me.gvMedication.Name = "gvMedication"
        '
        'colClientSupplementID
        '
        Me.colClientSupplementID.Caption = "ClientSupplementsGUID"
        Me.colClientSupplementID.FieldName = "ClientSupplementsGUID"
        Me.colClientSupplementID.Name = "colClientSupplementID"
        Me.colClientSupplementID.Visible = True
        '
        'colSupplementClientID
        '
        Me.colSupplementClientID.Caption = "Client"
        Me.colSupplementClientID.FieldName = "Client.ClientGUID"
        Me.colSupplementClientID.Name = "colSupplementClientID"
        Me.colSupplementClientID.Visible = True
        '
        'colSupplementID
        '
        Me.colSupplementID.Caption = "Supplements"
        Me.colSupplementID.FieldName = "Supplements"
        Me.colSupplementID.ColumnEdit = Me.ddSupplements1
        Me.colSupplementID.Name = "colSupplementID"
        Me.colSupplementID.Visible = True
        '
        'gvClientSupplements
        '
        Me.gvClientSupplements.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colClientSupplementID, Me.colSupplementClientID, Me.colSupplementID})
        Me.gvClientSupplements.GridControl = Me.ClientSupplementsGridControl
        Me.gvClientSupplements.Name = "gvClientSupplements"
        '
        'colAppointmentID
        '
        Me.colAppointmentID.Caption = "AppointmentGUID"
        Me.colAppointmentID.FieldName = "AppointmentGUID"
        Me.colAppointmentID.Name = "colAppointmentID"
        Me.colAppointmentID.Visible = True
        '
        'colClientID6
        '
        Me.colClientID6.Caption = "Client"
        Me.colClientID6.FieldName = "Client.ClientGUID"
        Me.colClientID6.Name = "colClientID6"
        Me.colClientID6.Visible = True
        '
        'colApptStartTime
        '
        Me.colApptStartTime.Caption = "AppointmentStartTime"
        Me.colApptStartTime.FieldName = "AppointmentStartTime"
        Me.colApptStartTime.Name = "colApptStartTime"
        Me.colApptStartTime.Visible = True
        '
        'colPractitioner
        '
        Me.colPractitioner.Caption = "PractitionerID"
        Me.colPractitioner.FieldName = "PractitionerID"
        Me.colPractitioner.ColumnEdit = Me.repLookupEditPractitioner
        Me.colPractitioner.Name = "colPractitioner"
        Me.colPractitioner.Visible = True
        '
        'colAppointmentCancelled
        '
        Me.colAppointmentCancelled.Caption = "AppointmentCancelled"
        Me.colAppointmentCancelled.FieldName = "AppointmentCancelled"
        Me.colAppointmentCancelled.Name = "colAppointmentCancelled"
        Me.colAppointmentCancelled.Visible = True
        '
        'gvAppointmentList
        '
        Me.gvAppointmentList.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAppointmentID, Me.colClientID6, Me.colApptStartTime, Me.colPractitioner, Me.colAppointmentCancelled})
        Me.gvAppointmentList.Name = "gvAppointmentList"
        Dim AppointmentRule0 As New DevExpress.XtraGrid.GridFormatRule()
        Dim AppointmentRuleValue0 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        AppointmentRuleValue0.Condition = DevExpress.XtraEditors.FormatCondition.Less
        AppointmentRule0.Column = Me.colApptStartTime
        AppointmentRule0.ApplyToRow = True
        AppointmentRule0.Rule = AppointmentRuleValue0
        Me.gvAppointmentList.FormatRules.Add(AppointmentRule0)
        Dim AppointmentRule1 As New DevExpress.XtraGrid.GridFormatRule()
        Dim AppointmentRuleValue1 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        AppointmentRuleValue1.Condition = DevExpress.XtraEditors.FormatCondition.Between
        AppointmentRule1.Column = Me.colApptStartTime
        AppointmentRule1.ApplyToRow = True
        AppointmentRule1.Rule = AppointmentRuleValue1
        Me.gvAppointmentList.FormatRules.Add(AppointmentRule1)
        Dim AppointmentRule2 As New DevExpress.XtraGrid.GridFormatRule()
        Dim AppointmentRuleValue2 As New DevExpress.XtraEditors.FormatConditionRuleValue()
        AppointmentRuleValue2.Condition = DevExpress.XtraEditors.FormatCondition.Greater
        AppointmentRule2.Column = Me.colApptStartTime
        AppointmentRule2.ApplyToRow = True
        AppointmentRule2.Rule = AppointmentRuleValue2
        Me.gvAppointmentList.FormatRules.Add(AppointmentRule2)
        '
        'colItemGUID
        '
        Me.colItemGUID.Caption = "ItemGUID"
        Me.colItemGUID.FieldName = "ItemGUID"
        Me.colItemGUID.Name = "colItemGUID"
        Me.colItemGUID.Visible = True
        '
        'colItemCode
        '
        Me.colItemCode.Caption = "ItemCode"
        Me.colItemCode.FieldName = "ItemCode"
        Me.colItemCode.Name = "colItemCode"
        Me.colItemCode.Visible = True
        '
        'colItemDescription
        '
        Me.colItemDescription.Caption = "ItemDescription"
        Me.colItemDescription.FieldName = "ItemDescription"
        Me.colItemDescription.Name = "colItemDescription"
        Me.colItemDescription.Visible = True
        '
        'colDefaultConsultationDuration
        '
        Me.colDefaultConsultationDuration.Caption = "DefaultConsultationDuration"
        Me.colDefaultConsultationDuration.FieldName = "DefaultConsultationDuration"
        Me.colDefaultConsultationDuration.Name = "colDefaultConsultationDuration"
        Me.colDefaultConsultationDuration.Visible = True
        '
        'gvConsultationItems
        '
        Me.gvConsultationItems.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colItemGUID, Me.colItemCode, Me.colItemDescription, Me.colDefaultConsultationDuration})
        Me.gvConsultationItems.Name = "gvConsultationItems"
        '
        'colReferrerGUIDX
        '
        Me.colReferrerGUIDX.Caption = "ReferrerGUID"
        Me.colReferrerGUIDX.FieldName = "ReferrerGUID"
        Me.colReferrerGUIDX.Name = "colReferrerGUIDX"
        Me.colReferrerGUIDX.Visible = True
        '
        'colReferrerFirstLastNameX
        '
        Me.colReferrerFirstLastNameX.Caption = "ReferrerFirstLastName"
        Me.colReferrerFirstLastNameX.FieldName = "ReferrerFirstLastName"
        Me.colReferrerFirstLastNameX.Name = "colReferrerFirstLastNameX"
        Me.colReferrerFirstLastNameX.Visible = True
        '
        'colReferrerLastFirstNameX
        '
        Me.colReferrerLastFirstNameX.Caption = "ReferrerLastFirstName"
        Me.colReferrerLastFirstNameX.FieldName = "ReferrerLastFirstName"
        Me.colReferrerLastFirstNameX.Name = "colReferrerLastFirstNameX"
        Me.colReferrerLastFirstNameX.Visible = True
        '
        'colReferrerOrganisationX
        '
        Me.colReferrerOrganisationX.Caption = "ReferrerOrganisation"
        Me.colReferrerOrganisationX.FieldName = "ReferrerOrganisation"
        Me.colReferrerOrganisationX.Name = "colReferrerOrganisationX"
        Me.colReferrerOrganisationX.Visible = True
        '
        'colProviderIDX
        '
        Me.colProviderIDX.Caption = "ReferrerProviderID"
        Me.colProviderIDX.FieldName = "ReferrerProviderID"
        Me.colProviderIDX.Name = "colProviderIDX"
        Me.colProviderIDX.Visible = True
        '
        'colReferrerInactiveX
        '
        Me.colReferrerInactiveX.Caption = "ReferrerInactive"
        Me.colReferrerInactiveX.FieldName = "ReferrerInactive"
        Me.colReferrerInactiveX.Name = "colReferrerInactiveX"
        Me.colReferrerInactiveX.Visible = True
        '
        'ReferrerID1GridLookUpEdit1View
        '
        Me.ReferrerID1GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colReferrerGUIDX, Me.colReferrerFirstLastNameX, Me.colReferrerLastFirstNameX, Me.colReferrerOrganisationX, Me.colProviderIDX, Me.colReferrerInactiveX})
        Me.ReferrerID1GridLookUpEdit1View.Name = "ReferrerID1GridLookUpEdit1View"
        '
        'GridColumn10
        '
        Me.GridColumn10.Name = "GridColumn10"
        '
        'GridColumn14
        '
        Me.GridColumn14.Name = "GridColumn14"
        '
        'GridColumn7
        '
        Me.GridColumn7.Name = "GridColumn7"
        '
        'GridColumn8
        '
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Name = "GridColumn9"
        '
        'colAccountColour
        '
        Me.colAccountColour.Name = "colAccountColour"
        '
        'colAccountName
        '
        Me.colAccountName.Name = "colAccountName"
        '
        'colAddressNotes
        '
        Me.colAddressNotes.Name = "colAddressNotes"
        '
        'colAppointmentID1
        '
        Me.colAppointmentID1.Name = "colAppointmentID1"
        '
        'colAppointmentID2
        '
        Me.colAppointmentID2.Name = "colAppointmentID2"
        '
        'colBilledAmount
        '
        Me.colBilledAmount.Name = "colBilledAmount"
        '
        'colClientAccessGUID
        '
        Me.colClientAccessGUID.Name = "colClientAccessGUID"
        '
        'colClientCA
        '
        Me.colClientCA.Name = "colClientCA"
        '
        'colClientID4
        '
        Me.colClientID4.Name = "colClientID4"
        '
        'colClientID5
        '
        Me.colClientID5.Name = "colClientID5"
        '
        'colClientKeyCA
        '
        Me.colClientKeyCA.Name = "colClientKeyCA"
        '
        'colConsultationType
        '
        Me.colConsultationType.Name = "colConsultationType"
        '
        'colCreatedBy
        '
        Me.colCreatedBy.Name = "colCreatedBy"
        '
        'colDate
        '
        Me.colDate.Name = "colDate"
        '
        'colEmailLocation
        '
        Me.colEmailLocation.Name = "colEmailLocation"
        '
        'colGST
        '
        Me.colGST.Name = "colGST"
        '
        'colInvoiceCreatedBy
        '
        Me.colInvoiceCreatedBy.Name = "colInvoiceCreatedBy"
        '
        'colInvoiceDate
        '
        Me.colInvoiceDate.Name = "colInvoiceDate"
        '
        'colInvoiceDetails
        '
        Me.colInvoiceDetails.Name = "colInvoiceDetails"
        '
        'colInvoiceID
        '
        Me.colInvoiceID.Name = "colInvoiceID"
        '
        'colInvoiceID1
        '
        Me.colInvoiceID1.Name = "colInvoiceID1"
        '
        'colInvoiceItemGUID
        '
        Me.colInvoiceItemGUID.Name = "colInvoiceItemGUID"
        '
        'colInvoiceLastUpdatedBy
        '
        Me.colInvoiceLastUpdatedBy.Name = "colInvoiceLastUpdatedBy"
        '
        'colInvoiceNotes
        '
        Me.colInvoiceNotes.Name = "colInvoiceNotes"
        '
        'colInvoiceTimestamp
        '
        Me.colInvoiceTimestamp.Name = "colInvoiceTimestamp"
        '
        'colInvoicesUserID
        '
        Me.colInvoicesUserID.Name = "colInvoicesUserID"
        '
        'colItemChargeID
        '
        Me.colItemChargeID.Name = "colItemChargeID"
        '
        'colItemCharge_Total
        '
        Me.colItemCharge_Total.Name = "colItemCharge_Total"
        '
        'colItemDiscountID
        '
        Me.colItemDiscountID.Name = "colItemDiscountID"
        '
        'colItemDiscount_Total
        '
        Me.colItemDiscount_Total.Name = "colItemDiscount_Total"
        '
        'colItemGSTAmount
        '
        Me.colItemGSTAmount.Name = "colItemGSTAmount"
        '
        'colItemNetCost
        '
        Me.colItemNetCost.Name = "colItemNetCost"
        '
        'colItemQuantity
        '
        Me.colItemQuantity.Name = "colItemQuantity"
        '
        'colItemRebateID
        '
        Me.colItemRebateID.Name = "colItemRebateID"
        '
        'colItemRebate_Total
        '
        Me.colItemRebate_Total.Name = "colItemRebate_Total"
        '
        'colLetterID
        '
        Me.colLetterID.Name = "colLetterID"
        '
        'colMedicalConditionCurrent
        '
        Me.colMedicalConditionCurrent.Name = "colMedicalConditionCurrent"
        '
        'colMedicalConditionNotes
        '
        Me.colMedicalConditionNotes.Name = "colMedicalConditionNotes"
        '
        'colMedicalConditionPast
        '
        Me.colMedicalConditionPast.Name = "colMedicalConditionPast"
        '
        'colMedicalConditionPastDate
        '
        Me.colMedicalConditionPastDate.Name = "colMedicalConditionPastDate"
        '
        'colMedicationCurrent
        '
        Me.colMedicationCurrent.Name = "colMedicationCurrent"
        '
        'colMedicationNotes
        '
        Me.colMedicationNotes.Name = "colMedicationNotes"
        '
        'colMedicationPast
        '
        Me.colMedicationPast.Name = "colMedicationPast"
        '
        'colMedicationPastDate
        '
        Me.colMedicationPastDate.Name = "colMedicationPastDate"
        '
        'colOwingAmount
        '
        Me.colOwingAmount.Name = "colOwingAmount"
        '
        'colPaidAmount_Total
        '
        Me.colPaidAmount_Total.Name = "colPaidAmount_Total"
        '
        'colPermissions
        '
        Me.colPermissions.Name = "colPermissions"
        '
        'colPhoneNotes
        '
        Me.colPhoneNotes.Name = "colPhoneNotes"
        '
        'colPrimaryPractitionerCA
        '
        Me.colPrimaryPractitionerCA.Name = "colPrimaryPractitionerCA"
        '
        'colStateID
        '
        Me.colStateID.Name = "colStateID"
        '
        'colSupplementQty
        '
        Me.colSupplementQty.Name = "colSupplementQty"
        '
        'colTime
        '
        Me.colTime.Name = "colTime"
        '
        'colUserCA
        '
        Me.colUserCA.Name = "colUserCA"
        '
        'colUserKeyCA
        '
        Me.colUserKeyCA.Name = "colUserKeyCA"
        '
        'layoutViewField_colClientGUID3
        '
        Me.layoutViewField_colClientGUID3.Name = "layoutViewField_colClientGUID3"
        '
        'layoutViewField_colAddressGUID
        '
        Me.layoutViewField_colAddressGUID.Name = "layoutViewField_colAddressGUID"
        '
        'layoutViewField_colStateID
        '
        Me.layoutViewField_colStateID.Name = "layoutViewField_colStateID"
        '
        'layoutViewField_colClientGUID1
        '
        Me.layoutViewField_colClientGUID1.Name = "layoutViewField_colClientGUID1"
        '
        'layoutViewField_colPhoneGUID
        '
        Me.layoutViewField_colPhoneGUID.Name = "layoutViewField_colPhoneGUID"
        '
        'layoutViewField_colAddressLine1
        '
        Me.layoutViewField_colAddressLine1.Name = "layoutViewField_colAddressLine1"
        '
        'layoutViewField_colAddressLine2
        '
        Me.layoutViewField_colAddressLine2.Name = "layoutViewField_colAddressLine2"
        '
        'layoutViewField_colPostcodeID
        '
        Me.layoutViewField_colPostcodeID.Name = "layoutViewField_colPostcodeID"
        '
        'layoutViewField_colAddressTypeID
        '
        Me.layoutViewField_colAddressTypeID.Name = "layoutViewField_colAddressTypeID"
        '
        'layoutViewField_colPhoneTypeID
        '
        Me.layoutViewField_colPhoneTypeID.Name = "layoutViewField_colPhoneTypeID"
        '
        'layoutViewField_colPhoneNo
        '
        Me.layoutViewField_colPhoneNo.Name = "layoutViewField_colPhoneNo"
        '
        'layoutViewField_colPhoneExtension
        '
        Me.layoutViewField_colPhoneExtension.Name = "layoutViewField_colPhoneExtension"
        '
        'layoutViewField_colPrimaryPhone
        '
        Me.layoutViewField_colPrimaryPhone.Name = "layoutViewField_colPrimaryPhone"
        '
        'LayoutViewCard2
        '
        Me.LayoutViewCard2.Name = "LayoutViewCard2"
        '
        'layoutViewField_colAddressLine1_1
        '
        Me.layoutViewField_colAddressLine1_1.Name = "layoutViewField_colAddressLine1_1"
        '
        'layoutViewField_colAddressLine2_1
        '
        Me.layoutViewField_colAddressLine2_1.Name = "layoutViewField_colAddressLine2_1"
        '
        'layoutViewField_colPostcodeID_1
        '
        Me.layoutViewField_colPostcodeID_1.Name = "layoutViewField_colPostcodeID_1"
        '
        'layoutViewField_colStateID_1
        '
        Me.layoutViewField_colStateID_1.Name = "layoutViewField_colStateID_1"
        '
        'layoutViewField_colAddressTypeID_1
        '
        Me.layoutViewField_colAddressTypeID_1.Name = "layoutViewField_colAddressTypeID_1"
        '
        'layoutViewField_colClientGUID1_1
        '
        Me.layoutViewField_colClientGUID1_1.Name = "layoutViewField_colClientGUID1_1"
        '
        'layoutViewField_colPhoneGUID_1
        '
        Me.layoutViewField_colPhoneGUID_1.Name = "layoutViewField_colPhoneGUID_1"
        '
        'layoutViewField_colPhoneTypeID_1
        '
        Me.layoutViewField_colPhoneTypeID_1.Name = "layoutViewField_colPhoneTypeID_1"
        '
        'layoutViewField_colPhoneNo_1
        '
        Me.layoutViewField_colPhoneNo_1.Name = "layoutViewField_colPhoneNo_1"
        '
        'layoutViewField_colPhoneExtension_1
        '
        Me.layoutViewField_colPhoneExtension_1.Name = "layoutViewField_colPhoneExtension_1"
        '
        'layoutViewField_colPrimaryPhone_1
        '
        Me.layoutViewField_colPrimaryPhone_1.Name = "layoutViewField_colPrimaryPhone_1"
        '
        'layoutViewField_colClientGUID2
        '
        Me.layoutViewField_colClientGUID2.Name = "layoutViewField_colClientGUID2"
        '
        'layoutViewField_colEmailGUID
        '
        Me.layoutViewField_colEmailGUID.Name = "layoutViewField_colEmailGUID"
        '
        'Item1
        '
        Me.Item1.Name = "Item1"
        '
        'Item2
        '
        Me.Item2.Name = "Item2"
        '
        'LayoutViewField3
        '
        Me.LayoutViewField3.Name = "LayoutViewField3"
        '
        'LayoutViewField4
        '
        Me.LayoutViewField4.Name = "LayoutViewField4"
        '
        'Item11
        '
        Me.Item11.Name = "Item11"
        '
        'LayoutViewField8
        '
        Me.LayoutViewField8.Name = "LayoutViewField8"
        '
        'Item12
        '
        Me.Item12.Name = "Item12"
        '
        'LayoutViewField5
        '
        Me.LayoutViewField5.Name = "LayoutViewField5"
        '
        'LayoutViewField6
        '
        Me.LayoutViewField6.Name = "LayoutViewField6"
        '
        'layoutViewField_colClientGUID5
        '
        Me.layoutViewField_colClientGUID5.Name = "layoutViewField_colClientGUID5"
        '
        'layoutViewField_colReferralGUID
        '
        Me.layoutViewField_colReferralGUID.Name = "layoutViewField_colReferralGUID"
        '
        'layoutViewField_colCurrentReferral
        '
        Me.layoutViewField_colCurrentReferral.Name = "layoutViewField_colCurrentReferral"
        '
        'layoutViewField_colReferralReason
        '
        Me.layoutViewField_colReferralReason.Name = "layoutViewField_colReferralReason"
        '
        'layoutViewField_colReferrer
        '
        Me.layoutViewField_colReferrer.Name = "layoutViewField_colReferrer"
        '
        'layoutViewField_colReferralDetails1
        '
        Me.layoutViewField_colReferralDetails1.Name = "layoutViewField_colReferralDetails1"
        '
        'layoutViewField_colReferralDate1
        '
        Me.layoutViewField_colReferralDate1.Name = "layoutViewField_colReferralDate1"
        '
        'layoutViewField_colDurationMonths
        '
        Me.layoutViewField_colDurationMonths.Name = "layoutViewField_colDurationMonths"
        '
        'layoutViewField_colDurationNoOfVisits
        '
        Me.layoutViewField_colDurationNoOfVisits.Name = "layoutViewField_colDurationNoOfVisits"
        '
        'layoutViewField_colQtyRemaining
        '
        Me.layoutViewField_colQtyRemaining.Name = "layoutViewField_colQtyRemaining"
        '
        'layoutViewField_colQtyUsed
        '
        Me.layoutViewField_colQtyUsed.Name = "layoutViewField_colQtyUsed"
        '
        'layoutViewField_colReferralNumber
        '
        Me.layoutViewField_colReferralNumber.Name = "layoutViewField_colReferralNumber"
        '
        'layoutViewField_colATAPSNo
        '
        Me.layoutViewField_colATAPSNo.Name = "layoutViewField_colATAPSNo"
        '
        'layoutViewField_colOrderNo
        '
        Me.layoutViewField_colOrderNo.Name = "layoutViewField_colOrderNo"
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        '
        'ImagesRedNumeric
        '
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        Me.ImagesRedNumeric.AddImage(New System.Drawing.Bitmap(16, 16))
        '
        'DxErrorProvider1
        '
        Me.DxErrorProvider1.ContainerControl = Me
        '
        'SpellChecker1
        '
        Me.SpellChecker1.ParentContainer = Me
        Me.SpellChecker1.SetShowSpellCheckMenu(Me.NotesMemoEdit, True)
        Me.SpellChecker1.SetCanCheckText(Me.NotesMemoEdit, True)
        Me.SpellChecker1.SetShowSpellCheckMenu(Me.OccupationMemoEdit, True)
        Me.SpellChecker1.SetCanCheckText(Me.OccupationMemoEdit, True)
        '
        'ClientCharts1
        '
        Me.ClientCharts1.Name = "ClientCharts1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.tbcClient})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1000, 1764)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9, Me.LayoutControlItem15, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.PreferredNameTextEditLayoutItem, Me.LayoutControlItem10, Me.GenderLayoutControlItem, Me.AgeLayoutControlItem, Me.ClientIDLayoutControlItem, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.BalanceOwingLayoutControlItem})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(980, 264)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.PictureEdit1
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(956, 80)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.btnAddImage
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.ClientTitleGUIDLookUpEdit
        Me.LayoutControlItem6.Location = New System.Drawing.Point(318, 84)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Text = "Title"
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(636, 84)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(312, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.FirstNameTextEdit
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Text = "First Name"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.LastNameTextEdit
        Me.LayoutControlItem8.Location = New System.Drawing.Point(318, 112)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Text = "Last Name"
        '
        'PreferredNameTextEditLayoutItem
        '
        Me.PreferredNameTextEditLayoutItem.Control = Me.PreferredNameTextEdit
        Me.PreferredNameTextEditLayoutItem.Location = New System.Drawing.Point(636, 112)
        Me.PreferredNameTextEditLayoutItem.Size = New System.Drawing.Size(312, 24)
        Me.PreferredNameTextEditLayoutItem.Name = "PreferredNameTextEditLayoutItem"
        Me.PreferredNameTextEditLayoutItem.Text = "Preferred Name"
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.dteDOB
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 140)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Text = "Date of Birth"
        '
        'GenderLayoutControlItem
        '
        Me.GenderLayoutControlItem.Control = Me.ddGender
        Me.GenderLayoutControlItem.Location = New System.Drawing.Point(318, 140)
        Me.GenderLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.GenderLayoutControlItem.Name = "GenderLayoutControlItem"
        Me.GenderLayoutControlItem.Text = "Gender"
        '
        'AgeLayoutControlItem
        '
        Me.AgeLayoutControlItem.Control = Me.txtAge
        Me.AgeLayoutControlItem.Location = New System.Drawing.Point(636, 140)
        Me.AgeLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.AgeLayoutControlItem.Name = "AgeLayoutControlItem"
        Me.AgeLayoutControlItem.Text = "Age"
        '
        'ClientIDLayoutControlItem
        '
        Me.ClientIDLayoutControlItem.Control = Me.FriendlyIDTextEdit
        Me.ClientIDLayoutControlItem.Location = New System.Drawing.Point(0, 168)
        Me.ClientIDLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.ClientIDLayoutControlItem.Name = "ClientIDLayoutControlItem"
        Me.ClientIDLayoutControlItem.Text = "Client ID"
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.ddPractitioner
        Me.LayoutControlItem16.Location = New System.Drawing.Point(318, 168)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Text = "Practitioner"
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.DeceasedCheckEdit
        Me.LayoutControlItem17.Location = New System.Drawing.Point(636, 168)
        Me.LayoutControlItem17.Size = New System.Drawing.Size(312, 24)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Text = "Deceased"
        '
        'BalanceOwingLayoutControlItem
        '
        Me.BalanceOwingLayoutControlItem.Control = Me.txtBalanceOwing
        Me.BalanceOwingLayoutControlItem.Location = New System.Drawing.Point(0, 196)
        Me.BalanceOwingLayoutControlItem.Size = New System.Drawing.Size(312, 24)
        Me.BalanceOwingLayoutControlItem.Name = "BalanceOwingLayoutControlItem"
        Me.BalanceOwingLayoutControlItem.Text = "Balance Owing"
        '
        'tbcClient
        '
        Me.tbcClient.Location = New System.Drawing.Point(0, 264)
        Me.tbcClient.Size = New System.Drawing.Size(980, 1480)
        Me.tbcClient.Name = "tbcClient"
        Me.tbcClient.SelectedTabPage = Me.tbpContactDetails
        Me.tbcClient.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tbpContactDetails, Me.grpReferrals, Me.tbpAppointments, Me.tbpHistory, Me.tbpDocuments, Me.tbpTasks, Me.tbpBodyChart})
        '
        'tbpContactDetails
        '
        Me.tbpContactDetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.HealthCareBenefitsLayoutGroup})
        Me.tbpContactDetails.Location = New System.Drawing.Point(0, 0)
        Me.tbpContactDetails.Size = New System.Drawing.Size(980, 1456)
        Me.tbpContactDetails.Name = "tbpContactDetails"
        Me.tbpContactDetails.Text = "Contact Details"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.Addresses})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(956, 532)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Text = "Phone, Email and Address"
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.grdPhone
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(932, 160)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Text = "Phone"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.grdEmail
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 164)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(932, 160)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Text = "Email"
        '
        'Addresses
        '
        Me.Addresses.Control = Me.grdAddress
        Me.Addresses.Location = New System.Drawing.Point(0, 328)
        Me.Addresses.Size = New System.Drawing.Size(932, 160)
        Me.Addresses.Name = "Addresses"
        Me.Addresses.Text = "Addresses"
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.OccupationList, Me.OccupationNotes, Me.EthnicityLayoutControlItem, Me.MaritalStatusLayoutControlItem, Me.NotesLayout, Me.chkMailingListLayoutItem, Me.SMSReminders, Me.EmailReminders, Me.PhoneReminderLayoutControl, Me.LayoutControlItem18, Me.PreferredPaymentTypeLayout, Me.ThirdPartyBillLookupEditLayoutControl, Me.PreferredConsultationTypeLayout, Me.LayoutControlItem19, Me.ClientCreatedDateLayout, Me.ClientCreatedByLayout, Me.ClientLastUpdatedDateLayout, Me.ClientLastUpdatedByLayout})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 532)
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(956, 556)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Text = "Other Details"
        '
        'OccupationList
        '
        Me.OccupationList.Control = Me.OccupationGUIDLookUpEdit
        Me.OccupationList.Location = New System.Drawing.Point(0, 0)
        Me.OccupationList.Size = New System.Drawing.Size(460, 24)
        Me.OccupationList.Name = "OccupationList"
        Me.OccupationList.Text = "Occupation"
        '
        'OccupationNotes
        '
        Me.OccupationNotes.Control = Me.OccupationMemoEdit
        Me.OccupationNotes.Location = New System.Drawing.Point(0, 28)
        Me.OccupationNotes.Size = New System.Drawing.Size(932, 60)
        Me.OccupationNotes.Name = "OccupationNotes"
        Me.OccupationNotes.Text = "Occupation Details"
        '
        'EthnicityLayoutControlItem
        '
        Me.EthnicityLayoutControlItem.Control = Me.EthnicityLookUpEdit
        Me.EthnicityLayoutControlItem.Location = New System.Drawing.Point(0, 92)
        Me.EthnicityLayoutControlItem.Size = New System.Drawing.Size(460, 24)
        Me.EthnicityLayoutControlItem.Name = "EthnicityLayoutControlItem"
        Me.EthnicityLayoutControlItem.Text = "Ethnicity"
        '
        'MaritalStatusLayoutControlItem
        '
        Me.MaritalStatusLayoutControlItem.Control = Me.ddMaritalStatus
        Me.MaritalStatusLayoutControlItem.Location = New System.Drawing.Point(466, 92)
        Me.MaritalStatusLayoutControlItem.Size = New System.Drawing.Size(460, 24)
        Me.MaritalStatusLayoutControlItem.Name = "MaritalStatusLayoutControlItem"
        Me.MaritalStatusLayoutControlItem.Text = "Marital Status"
        '
        'NotesLayout
        '
        Me.NotesLayout.Control = Me.NotesMemoEdit
        Me.NotesLayout.Location = New System.Drawing.Point(0, 120)
        Me.NotesLayout.Size = New System.Drawing.Size(932, 60)
        Me.NotesLayout.Name = "NotesLayout"
        Me.NotesLayout.Text = "Notes"
        '
        'chkMailingListLayoutItem
        '
        Me.chkMailingListLayoutItem.Control = Me.chkMailingList
        Me.chkMailingListLayoutItem.Location = New System.Drawing.Point(0, 184)
        Me.chkMailingListLayoutItem.Size = New System.Drawing.Size(460, 24)
        Me.chkMailingListLayoutItem.Name = "chkMailingListLayoutItem"
        Me.chkMailingListLayoutItem.Text = "Mailing List"
        '
        'SMSReminders
        '
        Me.SMSReminders.Control = Me.SMS_ReminderCheckEdit
        Me.SMSReminders.Location = New System.Drawing.Point(466, 184)
        Me.SMSReminders.Size = New System.Drawing.Size(460, 24)
        Me.SMSReminders.Name = "SMSReminders"
        Me.SMSReminders.Text = "SMS Reminders"
        '
        'EmailReminders
        '
        Me.EmailReminders.Control = Me.Email_ReminderCheckEdit
        Me.EmailReminders.Location = New System.Drawing.Point(0, 212)
        Me.EmailReminders.Size = New System.Drawing.Size(460, 24)
        Me.EmailReminders.Name = "EmailReminders"
        Me.EmailReminders.Text = "Email Reminders"
        '
        'PhoneReminderLayoutControl
        '
        Me.PhoneReminderLayoutControl.Control = Me.Phone_ReminderCheckEdit
        Me.PhoneReminderLayoutControl.Location = New System.Drawing.Point(466, 212)
        Me.PhoneReminderLayoutControl.Size = New System.Drawing.Size(460, 24)
        Me.PhoneReminderLayoutControl.Name = "PhoneReminderLayoutControl"
        Me.PhoneReminderLayoutControl.Text = "Phone Reminders"
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.PrivacyFormCheckEdit
        Me.LayoutControlItem18.Location = New System.Drawing.Point(0, 240)
        Me.LayoutControlItem18.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Text = "Privacy Form Signed"
        '
        'PreferredPaymentTypeLayout
        '
        Me.PreferredPaymentTypeLayout.Control = Me.PaymentTypeIDLookUpEdit
        Me.PreferredPaymentTypeLayout.Location = New System.Drawing.Point(466, 240)
        Me.PreferredPaymentTypeLayout.Size = New System.Drawing.Size(460, 24)
        Me.PreferredPaymentTypeLayout.Name = "PreferredPaymentTypeLayout"
        Me.PreferredPaymentTypeLayout.Text = "Preferred Payment Type"
        '
        'ThirdPartyBillLookupEditLayoutControl
        '
        Me.ThirdPartyBillLookupEditLayoutControl.Control = Me.ThirdPartyBillLookupEdit
        Me.ThirdPartyBillLookupEditLayoutControl.Location = New System.Drawing.Point(0, 268)
        Me.ThirdPartyBillLookupEditLayoutControl.Size = New System.Drawing.Size(460, 24)
        Me.ThirdPartyBillLookupEditLayoutControl.Name = "ThirdPartyBillLookupEditLayoutControl"
        Me.ThirdPartyBillLookupEditLayoutControl.Text = "Third Party Billing"
        '
        'PreferredConsultationTypeLayout
        '
        Me.PreferredConsultationTypeLayout.Control = Me.grdConsultationType
        Me.PreferredConsultationTypeLayout.Location = New System.Drawing.Point(466, 268)
        Me.PreferredConsultationTypeLayout.Size = New System.Drawing.Size(460, 24)
        Me.PreferredConsultationTypeLayout.Name = "PreferredConsultationTypeLayout"
        Me.PreferredConsultationTypeLayout.Text = "Preferred Consultation Type"
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.grdSegments
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 296)
        Me.LayoutControlItem19.Size = New System.Drawing.Size(932, 160)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Text = "Segments"
        '
        'ClientCreatedDateLayout
        '
        Me.ClientCreatedDateLayout.Control = Me.ClientCreatedDateEdit
        Me.ClientCreatedDateLayout.Location = New System.Drawing.Point(0, 460)
        Me.ClientCreatedDateLayout.Size = New System.Drawing.Size(460, 24)
        Me.ClientCreatedDateLayout.Name = "ClientCreatedDateLayout"
        Me.ClientCreatedDateLayout.Text = "Created"
        '
        'ClientCreatedByLayout
        '
        Me.ClientCreatedByLayout.Control = Me.ClientCreatedByLookUpEdit
        Me.ClientCreatedByLayout.Location = New System.Drawing.Point(466, 460)
        Me.ClientCreatedByLayout.Size = New System.Drawing.Size(460, 24)
        Me.ClientCreatedByLayout.Name = "ClientCreatedByLayout"
        Me.ClientCreatedByLayout.Text = "Created By"
        '
        'ClientLastUpdatedDateLayout
        '
        Me.ClientLastUpdatedDateLayout.Control = Me.ClientLastUpdatedDateEdit
        Me.ClientLastUpdatedDateLayout.Location = New System.Drawing.Point(0, 488)
        Me.ClientLastUpdatedDateLayout.Size = New System.Drawing.Size(460, 24)
        Me.ClientLastUpdatedDateLayout.Name = "ClientLastUpdatedDateLayout"
        Me.ClientLastUpdatedDateLayout.Text = "Last Updated"
        '
        'ClientLastUpdatedByLayout
        '
        Me.ClientLastUpdatedByLayout.Control = Me.ClientLastUpdatedByLookUpEdit
        Me.ClientLastUpdatedByLayout.Location = New System.Drawing.Point(466, 488)
        Me.ClientLastUpdatedByLayout.Size = New System.Drawing.Size(460, 24)
        Me.ClientLastUpdatedByLayout.Name = "ClientLastUpdatedByLayout"
        Me.ClientLastUpdatedByLayout.Text = "Last Updated By"
        '
        'HealthCareBenefitsLayoutGroup
        '
        Me.HealthCareBenefitsLayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.HealthFundLookup, Me.HealthFundMemberID, Me.HFFamilyNumber, Me.BenefitType, Me.MedicareNo, Me.MedicareReferenceNumberLayoutControl, Me.MedicareExpiryDate, Me.lciMedicareVerify, Me.MedicareDetailsLastVerifiedLayoutControl, Me.lciMedicareBankAccountRegistered, Me.DVANumberLayoutItem, Me.DVACardTypeLayoutItem, Me.DVADisabilityLayoutItem, Me.ClaimantsLayoutItem, Me.lciDVAVerify, Me.NDISNumberLayoutControlItem, Me.LayoutControlItem20, Me.LayoutControlItem25, Me.LayoutControlItem26, Me.LayoutControlHistoricalHealthIdentifiers, Me.LayoutControlItem27, Me.lciGenerateSLK})
        Me.HealthCareBenefitsLayoutGroup.Location = New System.Drawing.Point(0, 1088)
        Me.HealthCareBenefitsLayoutGroup.Size = New System.Drawing.Size(956, 348)
        Me.HealthCareBenefitsLayoutGroup.Name = "HealthCareBenefitsLayoutGroup"
        Me.HealthCareBenefitsLayoutGroup.Text = "Health Care Benefits"
        '
        'HealthFundLookup
        '
        Me.HealthFundLookup.Control = Me.HealthFundIDLookUpEdit
        Me.HealthFundLookup.Location = New System.Drawing.Point(0, 0)
        Me.HealthFundLookup.Size = New System.Drawing.Size(460, 24)
        Me.HealthFundLookup.Name = "HealthFundLookup"
        Me.HealthFundLookup.Text = "Health Fund"
        '
        'HealthFundMemberID
        '
        Me.HealthFundMemberID.Control = Me.HealthFundMemberIDTextEdit
        Me.HealthFundMemberID.Location = New System.Drawing.Point(466, 0)
        Me.HealthFundMemberID.Size = New System.Drawing.Size(460, 24)
        Me.HealthFundMemberID.Name = "HealthFundMemberID"
        Me.HealthFundMemberID.Text = "Member ID"
        '
        'HFFamilyNumber
        '
        Me.HFFamilyNumber.Control = Me.txtHFFamilyNo
        Me.HFFamilyNumber.Location = New System.Drawing.Point(0, 28)
        Me.HFFamilyNumber.Size = New System.Drawing.Size(460, 24)
        Me.HFFamilyNumber.Name = "HFFamilyNumber"
        Me.HFFamilyNumber.Text = "Family No"
        '
        'BenefitType
        '
        Me.BenefitType.Control = Me.BenefitTypeLookup
        Me.BenefitType.Location = New System.Drawing.Point(466, 28)
        Me.BenefitType.Size = New System.Drawing.Size(460, 24)
        Me.BenefitType.Name = "BenefitType"
        Me.BenefitType.Text = "Benefit Type"
        '
        'MedicareNo
        '
        Me.MedicareNo.Control = Me.MedicareNoTextEdit
        Me.MedicareNo.Location = New System.Drawing.Point(0, 56)
        Me.MedicareNo.Size = New System.Drawing.Size(460, 24)
        Me.MedicareNo.Name = "MedicareNo"
        Me.MedicareNo.Text = "Medicare No"
        '
        'MedicareReferenceNumberLayoutControl
        '
        Me.MedicareReferenceNumberLayoutControl.Control = Me.MedicareReferenceNumberList
        Me.MedicareReferenceNumberLayoutControl.Location = New System.Drawing.Point(466, 56)
        Me.MedicareReferenceNumberLayoutControl.Size = New System.Drawing.Size(460, 24)
        Me.MedicareReferenceNumberLayoutControl.Name = "MedicareReferenceNumberLayoutControl"
        Me.MedicareReferenceNumberLayoutControl.Text = "IRN"
        '
        'MedicareExpiryDate
        '
        Me.MedicareExpiryDate.Control = Me.MedicareExpiryDateEdit
        Me.MedicareExpiryDate.Location = New System.Drawing.Point(0, 84)
        Me.MedicareExpiryDate.Size = New System.Drawing.Size(460, 24)
        Me.MedicareExpiryDate.Name = "MedicareExpiryDate"
        Me.MedicareExpiryDate.Text = "Medicare Expiry"
        '
        'lciMedicareVerify
        '
        Me.lciMedicareVerify.Control = Me.btnMedicareVerify
        Me.lciMedicareVerify.Location = New System.Drawing.Point(466, 84)
        Me.lciMedicareVerify.Size = New System.Drawing.Size(460, 24)
        Me.lciMedicareVerify.Name = "lciMedicareVerify"
        Me.lciMedicareVerify.TextVisible = False
        '
        'MedicareDetailsLastVerifiedLayoutControl
        '
        Me.MedicareDetailsLastVerifiedLayoutControl.Control = Me.MedicareDetailsLastVerifiedDate
        Me.MedicareDetailsLastVerifiedLayoutControl.Location = New System.Drawing.Point(0, 112)
        Me.MedicareDetailsLastVerifiedLayoutControl.Size = New System.Drawing.Size(460, 24)
        Me.MedicareDetailsLastVerifiedLayoutControl.Name = "MedicareDetailsLastVerifiedLayoutControl"
        Me.MedicareDetailsLastVerifiedLayoutControl.Text = "Last Verified"
        '
        'lciMedicareBankAccountRegistered
        '
        Me.lciMedicareBankAccountRegistered.Control = Me.chkMedicareBankAccountRegistered
        Me.lciMedicareBankAccountRegistered.Location = New System.Drawing.Point(466, 112)
        Me.lciMedicareBankAccountRegistered.Size = New System.Drawing.Size(460, 24)
        Me.lciMedicareBankAccountRegistered.Name = "lciMedicareBankAccountRegistered"
        Me.lciMedicareBankAccountRegistered.Text = "Bank Account Registered"
        '
        'DVANumberLayoutItem
        '
        Me.DVANumberLayoutItem.Control = Me.DVANumberTextEdit
        Me.DVANumberLayoutItem.Location = New System.Drawing.Point(0, 140)
        Me.DVANumberLayoutItem.Size = New System.Drawing.Size(460, 24)
        Me.DVANumberLayoutItem.Name = "DVANumberLayoutItem"
        Me.DVANumberLayoutItem.Text = "DVA No"
        '
        'DVACardTypeLayoutItem
        '
        Me.DVACardTypeLayoutItem.Control = Me.DVACardTypeComboBoxEdit
        Me.DVACardTypeLayoutItem.Location = New System.Drawing.Point(466, 140)
        Me.DVACardTypeLayoutItem.Size = New System.Drawing.Size(460, 24)
        Me.DVACardTypeLayoutItem.Name = "DVACardTypeLayoutItem"
        Me.DVACardTypeLayoutItem.Text = "DVA Card Type"
        '
        'DVADisabilityLayoutItem
        '
        Me.DVADisabilityLayoutItem.Control = Me.DVADisabilityTextEdit
        Me.DVADisabilityLayoutItem.Location = New System.Drawing.Point(0, 168)
        Me.DVADisabilityLayoutItem.Size = New System.Drawing.Size(460, 24)
        Me.DVADisabilityLayoutItem.Name = "DVADisabilityLayoutItem"
        Me.DVADisabilityLayoutItem.Text = "DVA Disability"
        '
        'ClaimantsLayoutItem
        '
        Me.ClaimantsLayoutItem.Control = Me.btnClaimants
        Me.ClaimantsLayoutItem.Location = New System.Drawing.Point(466, 168)
        Me.ClaimantsLayoutItem.Size = New System.Drawing.Size(460, 24)
        Me.ClaimantsLayoutItem.Name = "ClaimantsLayoutItem"
        Me.ClaimantsLayoutItem.TextVisible = False
        '
        'lciDVAVerify
        '
        Me.lciDVAVerify.Control = Me.btnDVAVerify
        Me.lciDVAVerify.Location = New System.Drawing.Point(0, 196)
        Me.lciDVAVerify.Size = New System.Drawing.Size(460, 24)
        Me.lciDVAVerify.Name = "lciDVAVerify"
        Me.lciDVAVerify.TextVisible = False
        '
        'NDISNumberLayoutControlItem
        '
        Me.NDISNumberLayoutControlItem.Control = Me.NDISNumberTextEdit
        Me.NDISNumberLayoutControlItem.Location = New System.Drawing.Point(466, 196)
        Me.NDISNumberLayoutControlItem.Size = New System.Drawing.Size(460, 24)
        Me.NDISNumberLayoutControlItem.Name = "NDISNumberLayoutControlItem"
        Me.NDISNumberLayoutControlItem.Text = "NDIS No"
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.HealthIdentifierTextEdit
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Text = "IHI"
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.HealthIdentifierStatusTextEdit
        Me.LayoutControlItem25.Location = New System.Drawing.Point(466, 224)
        Me.LayoutControlItem25.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Text = "IHI Status"
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.btnFindHealthIdentifier
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem26.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.TextVisible = False
        '
        'LayoutControlHistoricalHealthIdentifiers
        '
        Me.LayoutControlHistoricalHealthIdentifiers.Control = Me.HyperLinkHistoricalHealthIdentifiers
        Me.LayoutControlHistoricalHealthIdentifiers.Location = New System.Drawing.Point(466, 252)
        Me.LayoutControlHistoricalHealthIdentifiers.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlHistoricalHealthIdentifiers.Name = "LayoutControlHistoricalHealthIdentifiers"
        Me.LayoutControlHistoricalHealthIdentifiers.TextVisible = False
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.teSLK
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 280)
        Me.LayoutControlItem27.Size = New System.Drawing.Size(460, 24)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Text = "SLK"
        '
        'lciGenerateSLK
        '
        Me.lciGenerateSLK.Control = Me.btnGenerateSLK
        Me.lciGenerateSLK.Location = New System.Drawing.Point(466, 280)
        Me.lciGenerateSLK.Size = New System.Drawing.Size(460, 24)
        Me.lciGenerateSLK.Name = "lciGenerateSLK"
        Me.lciGenerateSLK.TextVisible = False
        '
        'grpReferrals
        '
        Me.grpReferrals.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grdReferralLayout, Me.lciReferredBy})
        Me.grpReferrals.Location = New System.Drawing.Point(0, 0)
        Me.grpReferrals.Size = New System.Drawing.Size(980, 212)
        Me.grpReferrals.Name = "grpReferrals"
        Me.grpReferrals.Text = "Referrals"
        '
        'grdReferralLayout
        '
        Me.grdReferralLayout.Control = Me.grdReferral
        Me.grdReferralLayout.Location = New System.Drawing.Point(0, 0)
        Me.grdReferralLayout.Size = New System.Drawing.Size(956, 160)
        Me.grdReferralLayout.Name = "grdReferralLayout"
        Me.grdReferralLayout.TextVisible = False
        '
        'lciReferredBy
        '
        Me.lciReferredBy.Control = Me.ddReferredByClient
        Me.lciReferredBy.Location = New System.Drawing.Point(0, 164)
        Me.lciReferredBy.Size = New System.Drawing.Size(950, 24)
        Me.lciReferredBy.Name = "lciReferredBy"
        Me.lciReferredBy.Text = "Referred By"
        '
        'tbpAppointments
        '
        Me.tbpAppointments.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.AppointmentList, Me.LayoutControlItem14, Me.lciCancelledQty, Me.lciAppointmentsBookedThisYear, Me.lciAppointmentsAttendedThisYear, Me.LayoutControlItem1, Me.lciLastAppointment, Me.lciNextAppointment, Me.grpConsultationLayout})
        Me.tbpAppointments.Location = New System.Drawing.Point(0, 0)
        Me.tbpAppointments.Size = New System.Drawing.Size(980, 190)
        Me.tbpAppointments.Name = "tbpAppointments"
        Me.tbpAppointments.Text = "Appointments"
        '
        'AppointmentList
        '
        Me.AppointmentList.Control = Me.AppointmentLookUpEdit
        Me.AppointmentList.Location = New System.Drawing.Point(0, 0)
        Me.AppointmentList.Size = New System.Drawing.Size(472, 24)
        Me.AppointmentList.Name = "AppointmentList"
        Me.AppointmentList.Text = "Appointment"
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtAppointmentQty
        Me.LayoutControlItem14.Location = New System.Drawing.Point(478, 0)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(472, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Text = "Appointments"
        '
        'lciCancelledQty
        '
        Me.lciCancelledQty.Control = Me.txtCancellationQty
        Me.lciCancelledQty.Location = New System.Drawing.Point(0, 28)
        Me.lciCancelledQty.Size = New System.Drawing.Size(472, 24)
        Me.lciCancelledQty.Name = "lciCancelledQty"
        Me.lciCancelledQty.Text = "Cancelled"
        '
        'lciAppointmentsBookedThisYear
        '
        Me.lciAppointmentsBookedThisYear.Control = Me.txtAppointmentsBookedThisYear
        Me.lciAppointmentsBookedThisYear.Location = New System.Drawing.Point(478, 28)
        Me.lciAppointmentsBookedThisYear.Size = New System.Drawing.Size(472, 24)
        Me.lciAppointmentsBookedThisYear.Name = "lciAppointmentsBookedThisYear"
        Me.lciAppointmentsBookedThisYear.Text = "Booked This Year"
        '
        'lciAppointmentsAttendedThisYear
        '
        Me.lciAppointmentsAttendedThisYear.Control = Me.txtAppointmentsAttendedThisYear
        Me.lciAppointmentsAttendedThisYear.Location = New System.Drawing.Point(0, 56)
        Me.lciAppointmentsAttendedThisYear.Size = New System.Drawing.Size(472, 24)
        Me.lciAppointmentsAttendedThisYear.Name = "lciAppointmentsAttendedThisYear"
        Me.lciAppointmentsAttendedThisYear.Text = "Attended This Year"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteFirstAppointment
        Me.LayoutControlItem1.Location = New System.Drawing.Point(478, 56)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(472, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Text = "First Appointment"
        '
        'lciLastAppointment
        '
        Me.lciLastAppointment.Control = Me.dteLastAppointment
        Me.lciLastAppointment.Location = New System.Drawing.Point(0, 84)
        Me.lciLastAppointment.Size = New System.Drawing.Size(472, 24)
        Me.lciLastAppointment.Name = "lciLastAppointment"
        Me.lciLastAppointment.Text = "Last Appointment"
        '
        'lciNextAppointment
        '
        Me.lciNextAppointment.Control = Me.dteNextAppointment
        Me.lciNextAppointment.Location = New System.Drawing.Point(478, 84)
        Me.lciNextAppointment.Size = New System.Drawing.Size(472, 24)
        Me.lciNextAppointment.Name = "lciNextAppointment"
        Me.lciNextAppointment.Text = "Next Appointment"
        '
        'grpConsultationLayout
        '
        Me.grpConsultationLayout.Location = New System.Drawing.Point(0, 112)
        Me.grpConsultationLayout.Size = New System.Drawing.Size(956, 58)
        Me.grpConsultationLayout.Name = "grpConsultationLayout"
        Me.grpConsultationLayout.SelectedTabPage = Me.grpConsultationDetails
        Me.grpConsultationLayout.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpConsultationDetails})
        '
        'grpConsultationDetails
        '
        Me.grpConsultationDetails.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem16})
        Me.grpConsultationDetails.Location = New System.Drawing.Point(0, 0)
        Me.grpConsultationDetails.Size = New System.Drawing.Size(956, 34)
        Me.grpConsultationDetails.Name = "grpConsultationDetails"
        Me.grpConsultationDetails.Text = "Consultation"
        '
        'EmptySpaceItem16
        '
        Me.EmptySpaceItem16.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem16.Size = New System.Drawing.Size(926, 10)
        Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
        '
        'tbpHistory
        '
        Me.tbpHistory.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpHistoryLayout})
        Me.tbpHistory.Location = New System.Drawing.Point(0, 0)
        Me.tbpHistory.Size = New System.Drawing.Size(980, 556)
        Me.tbpHistory.Name = "tbpHistory"
        Me.tbpHistory.Text = "History"
        '
        'grpHistoryLayout
        '
        Me.grpHistoryLayout.Location = New System.Drawing.Point(0, 0)
        Me.grpHistoryLayout.Size = New System.Drawing.Size(956, 536)
        Me.grpHistoryLayout.Name = "grpHistoryLayout"
        Me.grpHistoryLayout.SelectedTabPage = Me.grpPersonalHistory
        Me.grpHistoryLayout.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.grpPersonalHistory, Me.grpMedicalHistory, Me.grpOtherHistory, Me.grpDiet})
        '
        'grpPersonalHistory
        '
        Me.grpPersonalHistory.Location = New System.Drawing.Point(0, 0)
        Me.grpPersonalHistory.Size = New System.Drawing.Size(956, 20)
        Me.grpPersonalHistory.Name = "grpPersonalHistory"
        Me.grpPersonalHistory.Text = "Personal History"
        '
        'grpMedicalHistory
        '
        Me.grpMedicalHistory.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MedicalConditionsGrid, Me.MedicationGridLayoutControl, Me.SupplementsGrid})
        Me.grpMedicalHistory.Location = New System.Drawing.Point(0, 0)
        Me.grpMedicalHistory.Size = New System.Drawing.Size(956, 512)
        Me.grpMedicalHistory.Name = "grpMedicalHistory"
        Me.grpMedicalHistory.Text = "Medical History"
        '
        'MedicalConditionsGrid
        '
        Me.MedicalConditionsGrid.Control = Me.ClientMedicalConditionsGridControl
        Me.MedicalConditionsGrid.Location = New System.Drawing.Point(0, 0)
        Me.MedicalConditionsGrid.Size = New System.Drawing.Size(932, 160)
        Me.MedicalConditionsGrid.Name = "MedicalConditionsGrid"
        Me.MedicalConditionsGrid.TextVisible = False
        '
        'MedicationGridLayoutControl
        '
        Me.MedicationGridLayoutControl.Control = Me.ClientMedicationsGridControl
        Me.MedicationGridLayoutControl.Location = New System.Drawing.Point(0, 164)
        Me.MedicationGridLayoutControl.Size = New System.Drawing.Size(932, 160)
        Me.MedicationGridLayoutControl.Name = "MedicationGridLayoutControl"
        Me.MedicationGridLayoutControl.TextVisible = False
        '
        'SupplementsGrid
        '
        Me.SupplementsGrid.Control = Me.ClientSupplementsGridControl
        Me.SupplementsGrid.Location = New System.Drawing.Point(0, 328)
        Me.SupplementsGrid.Size = New System.Drawing.Size(932, 160)
        Me.SupplementsGrid.Name = "SupplementsGrid"
        Me.SupplementsGrid.TextVisible = False
        '
        'grpOtherHistory
        '
        Me.grpOtherHistory.Location = New System.Drawing.Point(0, 0)
        Me.grpOtherHistory.Size = New System.Drawing.Size(956, 20)
        Me.grpOtherHistory.Name = "grpOtherHistory"
        Me.grpOtherHistory.Text = "Other History"
        '
        'grpDiet
        '
        Me.grpDiet.Location = New System.Drawing.Point(0, 0)
        Me.grpDiet.Size = New System.Drawing.Size(956, 20)
        Me.grpDiet.Name = "grpDiet"
        Me.grpDiet.Text = "Diet"
        '
        'tbpDocuments
        '
        Me.tbpDocuments.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup10, Me.LayoutControlGroup11})
        Me.tbpDocuments.Location = New System.Drawing.Point(0, 0)
        Me.tbpDocuments.Size = New System.Drawing.Size(980, 540)
        Me.tbpDocuments.Name = "tbpDocuments"
        Me.tbpDocuments.Text = "Documents"
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.btnAddDocLayoutItem, Me.DocumentsLayoutControlItem, Me.btnPrintAllDocs_LayoutItem, Me.LayoutControlItem2})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(956, 260)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.Text = "Documents"
        '
        'btnAddDocLayoutItem
        '
        Me.btnAddDocLayoutItem.Control = Me.btnAddDocument
        Me.btnAddDocLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.btnAddDocLayoutItem.Size = New System.Drawing.Size(227, 24)
        Me.btnAddDocLayoutItem.Name = "btnAddDocLayoutItem"
        Me.btnAddDocLayoutItem.TextVisible = False
        '
        'DocumentsLayoutControlItem
        '
        Me.DocumentsLayoutControlItem.Control = Me.grdDocuments
        Me.DocumentsLayoutControlItem.Location = New System.Drawing.Point(0, 28)
        Me.DocumentsLayoutControlItem.Size = New System.Drawing.Size(932, 160)
        Me.DocumentsLayoutControlItem.Name = "DocumentsLayoutControlItem"
        Me.DocumentsLayoutControlItem.TextVisible = False
        '
        'btnPrintAllDocs_LayoutItem
        '
        Me.btnPrintAllDocs_LayoutItem.Control = Me.btnPrintAllDocs
        Me.btnPrintAllDocs_LayoutItem.Location = New System.Drawing.Point(0, 192)
        Me.btnPrintAllDocs_LayoutItem.Size = New System.Drawing.Size(227, 24)
        Me.btnPrintAllDocs_LayoutItem.Name = "btnPrintAllDocs_LayoutItem"
        Me.btnPrintAllDocs_LayoutItem.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.btnRefreshDocs
        Me.LayoutControlItem2.Location = New System.Drawing.Point(233, 192)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(227, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.btnAddPhoneLayoutItem, Me.AddEmailLayoutControlItem, Me.ContactsLayoutControlItem, Me.btnPrintAllContactsLayoutItem})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 260)
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(956, 260)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.Text = "Contacts"
        '
        'btnAddPhoneLayoutItem
        '
        Me.btnAddPhoneLayoutItem.Control = Me.btnAddPhone
        Me.btnAddPhoneLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.btnAddPhoneLayoutItem.Size = New System.Drawing.Size(227, 24)
        Me.btnAddPhoneLayoutItem.Name = "btnAddPhoneLayoutItem"
        Me.btnAddPhoneLayoutItem.TextVisible = False
        '
        'AddEmailLayoutControlItem
        '
        Me.AddEmailLayoutControlItem.Control = Me.btnAddEmail
        Me.AddEmailLayoutControlItem.Location = New System.Drawing.Point(233, 0)
        Me.AddEmailLayoutControlItem.Size = New System.Drawing.Size(227, 24)
        Me.AddEmailLayoutControlItem.Name = "AddEmailLayoutControlItem"
        Me.AddEmailLayoutControlItem.TextVisible = False
        '
        'ContactsLayoutControlItem
        '
        Me.ContactsLayoutControlItem.Control = Me.grdContacts
        Me.ContactsLayoutControlItem.Location = New System.Drawing.Point(0, 28)
        Me.ContactsLayoutControlItem.Size = New System.Drawing.Size(932, 160)
        Me.ContactsLayoutControlItem.Name = "ContactsLayoutControlItem"
        Me.ContactsLayoutControlItem.TextVisible = False
        '
        'btnPrintAllContactsLayoutItem
        '
        Me.btnPrintAllContactsLayoutItem.Control = Me.btnPrintAllContacts
        Me.btnPrintAllContactsLayoutItem.Location = New System.Drawing.Point(0, 192)
        Me.btnPrintAllContactsLayoutItem.Size = New System.Drawing.Size(227, 24)
        Me.btnPrintAllContactsLayoutItem.Name = "btnPrintAllContactsLayoutItem"
        Me.btnPrintAllContactsLayoutItem.TextVisible = False
        '
        'tbpTasks
        '
        Me.tbpTasks.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciGridTasks})
        Me.tbpTasks.Location = New System.Drawing.Point(0, 0)
        Me.tbpTasks.Size = New System.Drawing.Size(980, 184)
        Me.tbpTasks.Name = "tbpTasks"
        Me.tbpTasks.Text = "Tasks"
        '
        'lciGridTasks
        '
        Me.lciGridTasks.Control = Me.grdTasks
        Me.lciGridTasks.Location = New System.Drawing.Point(0, 0)
        Me.lciGridTasks.Size = New System.Drawing.Size(956, 160)
        Me.lciGridTasks.Name = "lciGridTasks"
        Me.lciGridTasks.TextVisible = False
        '
        'tbpBodyChart
        '
        Me.tbpBodyChart.Location = New System.Drawing.Point(0, 0)
        Me.tbpBodyChart.Size = New System.Drawing.Size(980, 20)
        Me.tbpBodyChart.Name = "tbpBodyChart"
        Me.tbpBodyChart.Text = "BodyChart"
        '
        'ConsultExplanatoryNoteLayoutControl
        '
        Me.ConsultExplanatoryNoteLayoutControl.Control = Me.ConsultExplanatoryNoteLabelControl
        Me.ConsultExplanatoryNoteLayoutControl.Name = "ConsultExplanatoryNoteLayoutControl"
        Me.ConsultExplanatoryNoteLayoutControl.TextVisible = False
        '
        'DietChartsLayoutItem
        '
        Me.DietChartsLayoutItem.Control = Me.ClientCharts1
        Me.DietChartsLayoutItem.Name = "DietChartsLayoutItem"
        Me.DietChartsLayoutItem.TextVisible = False
        '
        'EmptySpaceItem23
        '
        Me.EmptySpaceItem23.Name = "EmptySpaceItem23"
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        '
        'OccupationDetailsLayout
        '
        Me.OccupationDetailsLayout.Name = "OccupationDetailsLayout"
        '
        'EmptySpaceItem22
        '
        Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
        '
        'EmptySpaceItem24
        '
        Me.EmptySpaceItem24.Name = "EmptySpaceItem24"
        '
        'EmptySpaceItem25
        '
        Me.EmptySpaceItem25.Name = "EmptySpaceItem25"
        '
        'EmptySpaceItem26
        '
        Me.EmptySpaceItem26.Name = "EmptySpaceItem26"
        '
        'EmptySpaceItem27
        '
        Me.EmptySpaceItem27.Name = "EmptySpaceItem27"
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        '
        'btnPrintAllContacts_EmptySpace
        '
        Me.btnPrintAllContacts_EmptySpace.Name = "btnPrintAllContacts_EmptySpace"
        '
        'btnPrintAllDocs_EmptySpace
        '
        Me.btnPrintAllDocs_EmptySpace.Name = "btnPrintAllDocs_EmptySpace"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        '
        'LayoutControlGroup13
        '
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        '
        'LayoutControlGroup12
        '
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        '
        'EmptySpaceItem15
        '
        Me.EmptySpaceItem15.Name = "EmptySpaceItem15"
        '
        'EmptySpaceItem17
        '
        Me.EmptySpaceItem17.Name = "EmptySpaceItem17"
        '
        'EmptySpaceItem18
        '
        Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
        '
        'EmptySpaceItem19
        '
        Me.EmptySpaceItem19.Name = "EmptySpaceItem19"
        '
        'EmptySpaceItem20
        '
        Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
        '
        'EmptySpaceItem21
        '
        Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        '
        'ClientView
        '
        Me.Controls.Add(Me.ClientLayout)
        Me.Name = "ClientView"
        CType(Me.PhoneTypeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Addresses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAppointmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpAppointments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientMedicalConditionsGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientMedicalConditions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientSupplementsGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvClientSupplements, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OccupationNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpContactDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OccupationList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthFundLookup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthFundMemberID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SMSReminders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailReminders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BenefitType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareExpiryDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferredPaymentTypeLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneReminderLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConsultationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientHistoryBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientMedicationsGridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMedication, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OccupationDetailsLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConsultationLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpConsultationDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHistoryLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpOtherHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpPersonalHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpDiet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpReferrals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReferralLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLastUpdatedByLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLastUpdatedDateLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientCreatedByLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientCreatedDateLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpMedicalHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicationGridLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplementsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicalConditionsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvContacts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciLastAppointment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HealthCareBenefitsLayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colClientGUID3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colStateID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colClientGUID1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConsultExplanatoryNoteLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GenderLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMailingListLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdPartyBillLookupEditLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EthnicityLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DietChartsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddPhoneLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddDocLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressLine1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressLine2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPostcodeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneExtension, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPrimaryPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressLine1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressLine2_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPostcodeID_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colStateID_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colAddressTypeID_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colClientGUID1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneGUID_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneTypeID_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneNo_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPhoneExtension_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colPrimaryPhone_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colClientGUID2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colEmailGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Item2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddEmailLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaritalStatusLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AgeLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Item11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Item12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewField6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvPhone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareReferenceNumberLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MedicareDetailsLastVerifiedLayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciCancelledQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferredNameTextEditLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientIDLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintAllContactsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintAllContacts_EmptySpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintAllDocs_EmptySpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnPrintAllDocs_LayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGridTasks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvConsultationItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PreferredConsultationTypeLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAppointmentsBookedThisYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciReferredBy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVANumberLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSegments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvSegments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbpBodyChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferrerID1GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsDocsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactsOtherBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlHistoricalHealthIdentifiers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientAccessBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMedicareVerify, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDVAVerify, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciGenerateSLK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcConsult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDISNumberLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciAppointmentsAttendedThisYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciNextAppointment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceOwingLayoutControlItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvReferral2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colClientGUID5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferralGUID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colCurrentReferral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferralReason, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferrer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferralDetails1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferralDate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colDurationMonths, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colDurationNoOfVisits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colQtyRemaining, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colQtyUsed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colReferralNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colATAPSNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_colOrderNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcHistory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClientBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbcClient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AppointmentsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMedicareBankAccountRegistered, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HFFamilyNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVADisabilityLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVACardTypeLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClaimantsLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientLayout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
