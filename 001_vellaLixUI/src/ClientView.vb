' Declares the state of a client details user control that acts as the view for a ClientPresenter
' and a ClientAccessPresenter through the two interfaces it implements. The designer-managed
' editors, grid columns, lookups and layout items are exposed as WithEvents fields so that
' handlers can attach with Handles clauses. Alongside them sit in-memory default grid layouts,
' registry paths for saved layouts, fixed editor counts, record-lock details, the current client
' and appointment identifiers, and XPO collections that supply lookup lists and related records.
Imports DevExpress.XtraBars
Imports vellaLix.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Base

Namespace vellaLix.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ClientView
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements MPPresenter.IClient, MPPresenter.IClientAccess

    ''' <summary>
    ''' Container for non-visual components created by the designer, following the usual pattern
    ''' where they are disposed together with the control.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these designer controls lets event handlers bind with Handles clauses instead
    ''' of AddHandler calls.
    ''' </summary>
    Friend WithEvents ddGender As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents colCreatedOnComputerName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAddedByUserID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddAddedByUserID As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colOwner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnDeleteDocDisabled As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnOpenDocDisabled As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colOwner1 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DevExpress persistent repository holds repository items that several grids can share, so
    ''' one editor definition serves multiple columns.
    ''' </summary>
    Friend WithEvents UserDropdownPersistentRepository As DevExpress.XtraEditors.Repository.PersistentRepository
    Friend WithEvents ddUserList As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colPractitioner As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkMedicareBankAccountRegistered As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lciMedicareBankAccountRegistered As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents repLookupEditPractitioner As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents txtHFFamilyNo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HFFamilyNumber As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DVADisabilityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DVACardTypeComboBoxEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnClaimants As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DVADisabilityLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DVACardTypeLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ClaimantsLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colAddedByUser As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ddAddedByUser As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Validation provider that checks the rules attached to editors before their values are
    ''' accepted.
    ''' </summary>
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

    ''' <summary>
    ''' In-memory layout snapshots, one per grid named in each field, which can be loaded back into
    ''' a grid without touching the registry.
    ''' </summary>
    Private _defaultContactsLayout As System.IO.MemoryStream
    Private _defaultDocumentsLayout As System.IO.MemoryStream
    Private _defaultReferralsLayout As System.IO.MemoryStream
    Private _defaultClientMedicalConditionsLayout As System.IO.MemoryStream
    Private _defaultClientMedicationsLayout As System.IO.MemoryStream

    ''' <summary>
    ''' Display text for the last-appointment label, a prefix plus a fallback used when no
    ''' appointment data is available.
    ''' </summary>
    Const STR__LastApptNA As String = "Last Appt: No Data Available"
    Const STR__LastAppt As String = "Last Appt: "

    ''' <summary>
    ''' Control-kind names and the EditValue property name kept as constants so the same literals
    ''' are not retyped in different places.
    ''' </summary>
    Const STR__CText As String = "CText"
    Const STR__HText As String = "HText"
    Const STR__CNumeric As String = "CNumeric"
    Const STR__HNumeric As String = "HNumeric"

    Const STR__SpinEdit As String = "SpinEdit"
    Const STR__MemoEdit As String = "MemoEdit"

    Const STR__CBool As String = "CBool"
    Const STR__HBool As String = "HBool"
    Const STR__HDate As String = "HDate"

    Const STR__CheckEdit As String = "CheckEdit"
    Const STR__EditValue As String = "EditValue"
    Const STR__DateEdit As String = "DateEdit"

    ''' <summary>
    ''' XPO collections of lookup rows, one per entity type, used to populate this control's lists
    ''' and dropdowns.
    ''' </summary>
    Private _titleList As DevExpress.Xpo.XPCollection(Of Titles)

#Region "ClientAccess"
    ''' <summary>
    ''' Database command used by the client-access side of the view.
    ''' </summary>
    Private cmd As IDbCommand
#End Region


    ''' <summary>
    ''' Fixed counts of memo, check and spin editors, given separately for the consult and history
    ''' groups.
    ''' </summary>
    Const _consultMemoEditQty As Integer = 65
    Const _historyMemoEditQty As Integer = 80
    Const _consultCheckEditQty As Integer = 140
    Const _historyCheckEditQty As Integer = 115
    Const _consultSpinEditQty As Integer = 70
    Const _historySpinEditQty As Integer = 90


    ''' <summary>
    ''' Fixed counts of client-level text, check and date editors, smaller than the consult and
    ''' history counts.
    ''' </summary>
    Const _clientTextEditQty As Integer = 2
    Const _clientCheckEditQty As Integer = 5
    Const _clientDateEditQty As Integer = 2

    Private _clientImg As Drawing.Image


    ''' <summary>
    ''' Details of an existing lock on the client record: when it was taken, the user's ID and name,
    ''' and the client name at that time.
    ''' </summary>
    Private LockedAtDateTime As DateTime
    Private LockedByUserID As Integer
    Private LockedByUsername As String
    Private LockedClientName As String


    ''' <summary>
    ''' Declared WithEvents so that events raised by the client presenter can be handled in this
    ''' control.
    ''' </summary>
    Friend WithEvents presenter As MPPresenter.ClientPresenter

    Private presenterClientAccess As MPPresenter.ClientAccessPresenter
    Friend WithEvents ClientAccess As ClientAccessGrid

    ''' <summary>
    ''' Flag recording that reminders were edited since it was last cleared.
    ''' </summary>
    Private RemindersHaveChanged As Boolean

    ''' <summary>
    ''' ReadOnly with no initializer, so it can only be assigned in a constructor.
    ''' </summary>
    Private ReadOnly clientDetailsLayout As String


    Private _layoutversion As String
    Private PracticeSpecificControls As BelteZa.ControlBase
    Private BodyChart As BodyChart

    ''' <summary>
    ''' Raised for external listeners, after a successful client save and when all contacts should
    ''' be refreshed.
    ''' </summary>
    Public Event ClientSaveSuccessful As ClientSaveSuccessfulEventHandler
    Public Event RefreshAllContacts As RefreshAllContactsEventHandler
    ''' <summary>
    ''' Registry subkey paths, one per grid, under which that grid's layout is saved. The referrals
    ''' path ends in ReferralsLayout2.
    ''' </summary>
    Private Const regKeyReferrals2 As String = "Software\symeLin\vellaLix\layouts\ReferralsLayout2"
    Private Const regKeyMedicalConditionGridLayout As String = "Software\symeLin\vellaLix\layouts\MedicalConditionGridLayout"
    Private Const regKeyMedicationGridLayout As String = "Software\symeLin\vellaLix\layouts\MedicationGridLayout"
    Private Const regKeyDocumentGridLayout As String = "Software\symeLin\vellaLix\layouts\DocumentGridLayout"
    Private Const regKeyContactGridLayout As String = "Software\symeLin\vellaLix\layouts\ContactGridLayout"
    Private Const oPVResult As String = "Online Patient Verification Result"

    ''' <summary>
    ''' Identifiers for the appointment and client this view is working with.
    ''' </summary>
    Private _appointmentID As Guid
    Private _clientGUID As Guid

    ''' <summary>
    ''' Client record currently loaded into the view.
    ''' </summary>
    Private _clientrow As Client

    Private _occupationsList As DevExpress.Xpo.XPCollection(Of Occupations)
    Private dpConsultationItems As DevExpress.Xpo.XPDataView


    Private _healthFundList As DevExpress.Xpo.XPCollection(Of HealthFund)
    Private _maritalStatusList As DevExpress.Xpo.XPCollection(Of MaritalStatus)
    Private _ethnicityList As DevExpress.Xpo.XPCollection(Of Ethnicity)
    Private _paymentTypeList As DevExpress.Xpo.XPCollection(Of PaymentTypes)
    Private _postcodeList As DevExpress.Xpo.XPCollection(Of Postcode)
    Private _insuranceTypeList As DevExpress.Xpo.XPCollection(Of InsuranceType)
    Private _benefitTypeList As DevExpress.Xpo.XPCollection(Of vellaLix.Data.BenefitType)
    Private _referralReasonList As DevExpress.Xpo.XPCollection(Of ReferralReason)
    Private _medicalConditionList As DevExpress.Xpo.XPCollection(Of MedicalConditions)
    Private _supplementList As DevExpress.Xpo.XPCollection(Of Supplements)

    ''' <summary>
    ''' Consultation records, named as the most recent previous consultations.
    ''' </summary>
    Private _mostPreviousConsult As DevExpress.Xpo.XPCollection(Of Consultation)

    ''' <summary>
    ''' Two separate contact collections, so that two groups of contacts can be bound independently.
    ''' </summary>
    Private ContactsOtherDataset As DevExpress.Xpo.XPCollection(Of Contacts)
    Private ContactsDocDataset As DevExpress.Xpo.XPCollection(Of Contacts)
    Private _medicationsList As DevExpress.Xpo.XPCollection(Of Medications)

    ''' <summary>
    ''' Task templates available to this view.
    ''' </summary>
    Private _taskTemplateList As DevExpress.Xpo.XPCollection(Of TaskTemplate)

End Class
End Namespace
