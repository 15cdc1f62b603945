Imports vellaLix.MPPresenter
Namespace vellaLix.UI
Partial Class ClientNew
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IClientNew, IClientAccess


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
    Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientNew))
    Me.lcMain = New DevExpress.XtraLayout.LayoutControl()
    Me.ddReferredByClient = New DevExpress.XtraEditors.LookUpEdit()
    Me.bmLayoutOption = New DevExpress.XtraBars.BarManager(Me.components)
    Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
    Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
    Me.bbiCustomizeLayout = New DevExpress.XtraBars.BarButtonItem()
    Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
    Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
    Me.bbiResetlayout = New DevExpress.XtraBars.BarButtonItem()
    Me.bbiSaveLayout = New DevExpress.XtraBars.BarButtonItem()
    Me.bbiSaveAsDefaultLayout = New DevExpress.XtraBars.BarButtonItem()
    Me.ThirdPartyBillLookupEdit = New DevExpress.XtraEditors.LookUpEdit()
    Me.DVANumberTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.MedicareExpiryDate = New DevExpress.XtraEditors.TextEdit()
    Me.MedicareNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.HealthIdentifierStatusTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.btnFindHealthIdentifier = New DevExpress.XtraEditors.SimpleButton()
    Me.HealthIdentifierTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.ddReferral = New DevExpress.XtraEditors.LookUpEdit()
    Me.luePaymentType = New DevExpress.XtraEditors.LookUpEdit()
    Me.lueHealthFund = New DevExpress.XtraEditors.LookUpEdit()
    Me.lueEthnicity = New DevExpress.XtraEditors.LookUpEdit()
    Me.lueOccupation = New DevExpress.XtraEditors.LookUpEdit()
    Me.lueTitle = New DevExpress.XtraEditors.LookUpEdit()
    Me.lueSuburb = New DevExpress.XtraEditors.LookUpEdit()
    Me.teAddressLine2 = New DevExpress.XtraEditors.TextEdit()
    Me.teAddressLine1 = New DevExpress.XtraEditors.TextEdit()
    Me.tePreferredName = New DevExpress.XtraEditors.TextEdit()
    Me.lueMaritalStatus = New DevExpress.XtraEditors.LookUpEdit()
    Me.deBirthdate = New DevExpress.XtraEditors.DateEdit()
    Me.FirstNameTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.txtFriendlyClientID = New DevExpress.XtraEditors.TextEdit()
    Me.LastNameTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
    Me.lstPossibleMatches = New DevExpress.XtraEditors.ListBoxControl()
    Me.PhoneTypeIDLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
    Me.PhoneNoTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.EmailAddressTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.Email_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
    Me.Phone_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
    Me.SMS_ReminderCheckEdit = New DevExpress.XtraEditors.CheckEdit()
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.MedicareReferenceNumberList = New DevExpress.XtraEditors.ComboBoxEdit()
    Me.ddPractitionerList = New DevExpress.XtraEditors.PopupContainerEdit()
    Me.ClientAccessPopup = New DevExpress.XtraEditors.PopupContainerControl()
    Me.ddGender = New DevExpress.XtraEditors.ImageComboBoxEdit()
    Me.HealthFundNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.NDISNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
    Me.LayoutControlItem26 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlGroupHIService = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem22 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem16 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem29 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem18 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lciPhoto = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem24 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.lcgMain = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.lcgColumn1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lciPossibleMatchNote = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.item2 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem28 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem23 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem25 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem34 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.lcgColumn2 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.item0 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lciSMSReminder = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lciPhoneReminder = New DevExpress.XtraLayout.LayoutControlItem()
    Me.lciEmailReminder = New DevExpress.XtraLayout.LayoutControlItem()
    Me.item1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.MedicareNumberLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.MedicareExpiryDateLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.DVANumberLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem30 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem27 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem31 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem32 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.panelBottom = New DevExpress.XtraEditors.PanelControl()
    Me.lcBottom = New DevExpress.XtraLayout.LayoutControl()
    Me.ddbLayout = New DevExpress.XtraEditors.DropDownButton()
    Me.pmLayoutOption = New DevExpress.XtraBars.PopupMenu(Me.components)
    Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
    Me.btnOK = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem20 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem21 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.EmptySpaceItem22 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.panelTop = New DevExpress.XtraEditors.PanelControl()
    Me.layoutTop = New DevExpress.XtraLayout.LayoutControl()
    Me.labelTitle = New DevExpress.XtraEditors.LabelControl()
    Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem()
    Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
    Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.hiLookup = New vellaLix.UI.HILookupComponent()
    Me.ErrorProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me.components)
    Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
    CType(Me.lcMain, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.lcMain.SuspendLayout()
    CType(Me.ddReferredByClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bmLayoutOption, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ThirdPartyBillLookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DVANumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MedicareExpiryDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MedicareNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HealthIdentifierStatusTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddReferral.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.luePaymentType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueHealthFund.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueEthnicity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueOccupation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueTitle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueSuburb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.teAddressLine2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.teAddressLine1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tePreferredName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lueMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.deBirthdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.deBirthdate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtFriendlyClientID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lstPossibleMatches, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PhoneTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.PhoneNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Email_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Phone_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SMS_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MedicareReferenceNumberList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddPractitionerList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ClientAccessPopup, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ddGender.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HealthFundNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NDISNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroupHIService, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcgColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPossibleMatchNote, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lcgColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.item0, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciSMSReminder, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciPhoneReminder, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lciEmailReminder, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MedicareNumberLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.MedicareExpiryDateLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DVANumberLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.panelBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panelBottom.SuspendLayout()
    CType(Me.lcBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.lcBottom.SuspendLayout()
    CType(Me.pmLayoutOption, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.panelTop, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.panelTop.SuspendLayout()
    CType(Me.layoutTop, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.layoutTop.SuspendLayout()
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'lcMain
    '
    Me.lcMain.Controls.Add(Me.ddReferredByClient)
    Me.lcMain.Controls.Add(Me.ThirdPartyBillLookupEdit)
    Me.lcMain.Controls.Add(Me.DVANumberTextEdit)
    Me.lcMain.Controls.Add(Me.MedicareExpiryDate)
    Me.lcMain.Controls.Add(Me.MedicareNumberTextEdit)
    Me.lcMain.Controls.Add(Me.HealthIdentifierStatusTextEdit)
    Me.lcMain.Controls.Add(Me.btnFindHealthIdentifier)
    Me.lcMain.Controls.Add(Me.HealthIdentifierTextEdit)
    Me.lcMain.Controls.Add(Me.ddReferral)
    Me.lcMain.Controls.Add(Me.luePaymentType)
    Me.lcMain.Controls.Add(Me.lueHealthFund)
    Me.lcMain.Controls.Add(Me.lueEthnicity)
    Me.lcMain.Controls.Add(Me.lueOccupation)
    Me.lcMain.Controls.Add(Me.lueTitle)
    Me.lcMain.Controls.Add(Me.lueSuburb)
    Me.lcMain.Controls.Add(Me.teAddressLine2)
    Me.lcMain.Controls.Add(Me.teAddressLine1)
    Me.lcMain.Controls.Add(Me.tePreferredName)
    Me.lcMain.Controls.Add(Me.lueMaritalStatus)
    Me.lcMain.Controls.Add(Me.deBirthdate)
    Me.lcMain.Controls.Add(Me.FirstNameTextEdit)
    Me.lcMain.Controls.Add(Me.txtFriendlyClientID)
    Me.lcMain.Controls.Add(Me.LastNameTextEdit)
    Me.lcMain.Controls.Add(Me.PictureEdit1)
    Me.lcMain.Controls.Add(Me.lstPossibleMatches)
    Me.lcMain.Controls.Add(Me.PhoneTypeIDLookUpEdit)
    Me.lcMain.Controls.Add(Me.PhoneNoTextEdit)
    Me.lcMain.Controls.Add(Me.EmailAddressTextEdit)
    Me.lcMain.Controls.Add(Me.Email_ReminderCheckEdit)
    Me.lcMain.Controls.Add(Me.Phone_ReminderCheckEdit)
    Me.lcMain.Controls.Add(Me.SMS_ReminderCheckEdit)
    Me.lcMain.Controls.Add(Me.LabelControl1)
    Me.lcMain.Controls.Add(Me.MedicareReferenceNumberList)
    Me.lcMain.Controls.Add(Me.ddPractitionerList)
    Me.lcMain.Controls.Add(Me.ddGender)
    Me.lcMain.Controls.Add(Me.HealthFundNumberTextEdit)
    Me.lcMain.Controls.Add(Me.NDISNumberTextEdit)
    Me.lcMain.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lcMain.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlGroupHIService, Me.lciPhoto, Me.LayoutControlItem24, Me.LayoutControlGroup4})
    Me.lcMain.LayoutVersion = "5.0"
    Me.lcMain.Location = New System.Drawing.Point(0, 54)
    Me.lcMain.Name = "lcMain"
    Me.lcMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1104, 447, 741, 469)
    Me.lcMain.Root = Me.lcgMain
    Me.lcMain.Size = New System.Drawing.Size(944, 519)
    Me.lcMain.TabIndex = 25
    Me.lcMain.Text = "LayoutControl1"
    '
    'ddReferredByClient
    '
    Me.ddReferredByClient.Location = New System.Drawing.Point(183, 487)
    Me.ddReferredByClient.MenuManager = Me.bmLayoutOption
    Me.ddReferredByClient.Name = "ddReferredByClient"
    Me.ddReferredByClient.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ddReferredByClient.Properties.NullText = ""
    Me.ddReferredByClient.Properties.NullValuePrompt = "(Select)"
    Me.ddReferredByClient.Properties.NullValuePromptShowForEmptyValue = True
    Me.ddReferredByClient.Size = New System.Drawing.Size(333, 20)
    Me.ddReferredByClient.StyleController = Me.lcMain
    Me.ddReferredByClient.TabIndex = 56
    '
    'bmLayoutOption
    '
    Me.bmLayoutOption.DockControls.Add(Me.barDockControlTop)
    Me.bmLayoutOption.DockControls.Add(Me.barDockControlBottom)
    Me.bmLayoutOption.DockControls.Add(Me.barDockControlLeft)
    Me.bmLayoutOption.DockControls.Add(Me.barDockControlRight)
    Me.bmLayoutOption.Form = Me
    Me.bmLayoutOption.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bbiCustomizeLayout, Me.BarEditItem1, Me.BarStaticItem1, Me.bbiResetlayout, Me.bbiSaveLayout, Me.bbiSaveAsDefaultLayout})
    Me.bmLayoutOption.MaxItemId = 6
    Me.bmLayoutOption.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
    '
    'barDockControlTop
    '
    Me.barDockControlTop.CausesValidation = False
    Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlTop.Manager = Me.bmLayoutOption
    Me.barDockControlTop.Size = New System.Drawing.Size(944, 0)
    '
    'barDockControlBottom
    '
    Me.barDockControlBottom.CausesValidation = False
    Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.barDockControlBottom.Location = New System.Drawing.Point(0, 618)
    Me.barDockControlBottom.Manager = Me.bmLayoutOption
    Me.barDockControlBottom.Size = New System.Drawing.Size(944, 0)
    '
    'barDockControlLeft
    '
    Me.barDockControlLeft.CausesValidation = False
    Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
    Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
    Me.barDockControlLeft.Manager = Me.bmLayoutOption
    Me.barDockControlLeft.Size = New System.Drawing.Size(0, 618)
    '
    'barDockControlRight
    '
    Me.barDockControlRight.CausesValidation = False
    Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
    Me.barDockControlRight.Location = New System.Drawing.Point(944, 0)
    Me.barDockControlRight.Manager = Me.bmLayoutOption
    Me.barDockControlRight.Size = New System.Drawing.Size(0, 618)
    '
    'bbiCustomizeLayout
    '
    Me.bbiCustomizeLayout.Caption = "Customize Layout"
    Me.bbiCustomizeLayout.Id = 0
    Me.bbiCustomizeLayout.Name = "bbiCustomizeLayout"
    '
    'BarEditItem1
    '
    Me.BarEditItem1.Caption = "BarEditItem1"
    Me.BarEditItem1.Edit = Me.RepositoryItemTextEdit1
    Me.BarEditItem1.Id = 1
    Me.BarEditItem1.Name = "BarEditItem1"
    '
    'RepositoryItemTextEdit1
    '
    Me.RepositoryItemTextEdit1.AutoHeight = False
    Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
    '
    'BarStaticItem1
    '
    Me.BarStaticItem1.Caption = "BarStaticItem1"
    Me.BarStaticItem1.Id = 2
    Me.BarStaticItem1.Name = "BarStaticItem1"
    Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'bbiResetlayout
    '
    Me.bbiResetlayout.Caption = "Reset to Default"
    Me.bbiResetlayout.Id = 3
    Me.bbiResetlayout.Name = "bbiResetlayout"
    '
    'bbiSaveLayout
    '
    Me.bbiSaveLayout.Caption = "Save Layout"
    Me.bbiSaveLayout.Id = 4
    Me.bbiSaveLayout.Name = "bbiSaveLayout"
    '
    'bbiSaveAsDefaultLayout
    '
    Me.bbiSaveAsDefaultLayout.Caption = "Save as Default Layout"
    Me.bbiSaveAsDefaultLayout.Id = 5
    Me.bbiSaveAsDefaultLayout.Name = "bbiSaveAsDefaultLayout"
    '
    'ThirdPartyBillLookupEdit
    '
    Me.ThirdPartyBillLookupEdit.Location = New System.Drawing.Point(650, 321)
    Me.ThirdPartyBillLookupEdit.Name = "ThirdPartyBillLookupEdit"
    Me.ThirdPartyBillLookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ThirdPartyBillLookupEdit.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", 200, "Practitioner Name")})
    Me.ThirdPartyBillLookupEdit.Properties.NullText = "<Select a Third Party>"
    Me.ThirdPartyBillLookupEdit.Size = New System.Drawing.Size(267, 20)
    Me.ThirdPartyBillLookupEdit.StyleController = Me.lcMain
    Me.ThirdPartyBillLookupEdit.TabIndex = 32
    '
    'DVANumberTextEdit
    '
    Me.DVANumberTextEdit.Location = New System.Drawing.Point(650, 411)
    Me.DVANumberTextEdit.MenuManager = Me.bmLayoutOption
    Me.DVANumberTextEdit.Name = "DVANumberTextEdit"
    Me.DVANumberTextEdit.Size = New System.Drawing.Size(267, 20)
    Me.DVANumberTextEdit.StyleController = Me.lcMain
    Me.DVANumberTextEdit.TabIndex = 52
    '
    'MedicareExpiryDate
    '
    Me.MedicareExpiryDate.Location = New System.Drawing.Point(650, 381)
    Me.MedicareExpiryDate.MenuManager = Me.bmLayoutOption
    Me.MedicareExpiryDate.Name = "MedicareExpiryDate"
    Me.MedicareExpiryDate.Properties.Mask.EditMask = "\d?\d?/\d?\d?"
    Me.MedicareExpiryDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
    Me.MedicareExpiryDate.Size = New System.Drawing.Size(267, 20)
    Me.MedicareExpiryDate.StyleController = Me.lcMain
    Me.MedicareExpiryDate.TabIndex = 51
    '
    'MedicareNumberTextEdit
    '
    Me.MedicareNumberTextEdit.Location = New System.Drawing.Point(650, 351)
    Me.MedicareNumberTextEdit.MenuManager = Me.bmLayoutOption
    Me.MedicareNumberTextEdit.Name = "MedicareNumberTextEdit"
    Me.MedicareNumberTextEdit.Size = New System.Drawing.Size(134, 20)
    Me.MedicareNumberTextEdit.StyleController = Me.lcMain
    Me.MedicareNumberTextEdit.TabIndex = 49
    '
    'HealthIdentifierStatusTextEdit
    '
    Me.HealthIdentifierStatusTextEdit.Enabled = False
    Me.HealthIdentifierStatusTextEdit.Location = New System.Drawing.Point(353, 422)
    Me.HealthIdentifierStatusTextEdit.MenuManager = Me.bmLayoutOption
    Me.HealthIdentifierStatusTextEdit.Name = "HealthIdentifierStatusTextEdit"
    Me.HealthIdentifierStatusTextEdit.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White
    Me.HealthIdentifierStatusTextEdit.Properties.AppearanceDisabled.Options.UseBackColor = True
    Me.HealthIdentifierStatusTextEdit.Properties.ReadOnly = True
    Me.HealthIdentifierStatusTextEdit.Size = New System.Drawing.Size(68, 20)
    Me.HealthIdentifierStatusTextEdit.StyleController = Me.lcMain
    Me.HealthIdentifierStatusTextEdit.TabIndex = 48
    '
    'btnFindHealthIdentifier
    '
    Me.btnFindHealthIdentifier.Image = My.Resources.Resources.Search16
    Me.btnFindHealthIdentifier.Location = New System.Drawing.Point(435, 420)
    Me.btnFindHealthIdentifier.Name = "btnFindHealthIdentifier"
    Me.btnFindHealthIdentifier.Size = New System.Drawing.Size(69, 22)
    Me.btnFindHealthIdentifier.StyleController = Me.lcMain
    Me.btnFindHealthIdentifier.TabIndex = 47
    Me.btnFindHealthIdentifier.Text = "&Find"
    '
    'HealthIdentifierTextEdit
    '
    Me.HealthIdentifierTextEdit.EditValue = ""
    Me.HealthIdentifierTextEdit.Location = New System.Drawing.Point(195, 422)
    Me.HealthIdentifierTextEdit.MenuManager = Me.bmLayoutOption
    Me.HealthIdentifierTextEdit.Name = "HealthIdentifierTextEdit"
    Me.HealthIdentifierTextEdit.Size = New System.Drawing.Size(144, 20)
    Me.HealthIdentifierTextEdit.StyleController = Me.lcMain
    Me.HealthIdentifierTextEdit.TabIndex = 46
    '
    'ddReferral
    '
    Me.ddReferral.Location = New System.Drawing.Point(523, 215)
    Me.ddReferral.Name = "ddReferral"
    Me.ddReferral.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
    SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
    ToolTipTitleItem1.Text = "New Referral"
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "Add a new Referral to the selected client"
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    Me.ddReferral.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Add a new Referral to the selected client", Nothing, SuperToolTip1, True)})
    Me.ddReferral.Properties.NullText = "<No Referral>"
    Me.ddReferral.Properties.PopupFormMinSize = New System.Drawing.Size(200, 0)
    Me.ddReferral.Properties.PopupWidth = 300
    Me.ddReferral.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
    Me.ddReferral.Size = New System.Drawing.Size(406, 20)
    Me.ddReferral.StyleController = Me.lcMain
    Me.ddReferral.TabIndex = 32
    '
    'luePaymentType
    '
    Me.luePaymentType.Location = New System.Drawing.Point(535, 291)
    Me.luePaymentType.Name = "luePaymentType"
    Me.luePaymentType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.luePaymentType.Properties.NullText = ""
    Me.luePaymentType.Properties.NullValuePrompt = "(Select)"
    Me.luePaymentType.Properties.NullValuePromptShowForEmptyValue = True
    Me.luePaymentType.Size = New System.Drawing.Size(382, 20)
    Me.luePaymentType.StyleController = Me.lcMain
    Me.luePaymentType.TabIndex = 43
    '
    'lueHealthFund
    '
    Me.lueHealthFund.Location = New System.Drawing.Point(594, 272)
    Me.lueHealthFund.Name = "lueHealthFund"
    Me.lueHealthFund.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueHealthFund.Properties.NullText = ""
    Me.lueHealthFund.Properties.NullValuePrompt = "(Select)"
    Me.lueHealthFund.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueHealthFund.Size = New System.Drawing.Size(205, 20)
    Me.lueHealthFund.StyleController = Me.lcMain
    Me.lueHealthFund.TabIndex = 42
    '
    'lueEthnicity
    '
    Me.lueEthnicity.Location = New System.Drawing.Point(352, 199)
    Me.lueEthnicity.Name = "lueEthnicity"
    Me.lueEthnicity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueEthnicity.Properties.NullText = ""
    Me.lueEthnicity.Properties.NullValuePrompt = "(Select)"
    Me.lueEthnicity.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueEthnicity.Size = New System.Drawing.Size(149, 20)
    Me.lueEthnicity.StyleController = Me.lcMain
    Me.lueEthnicity.TabIndex = 41
    '
    'lueOccupation
    '
    Me.lueOccupation.Location = New System.Drawing.Point(186, 169)
    Me.lueOccupation.Name = "lueOccupation"
    Me.lueOccupation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueOccupation.Properties.NullText = ""
    Me.lueOccupation.Properties.NullValuePrompt = "(Select)"
    Me.lueOccupation.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueOccupation.Size = New System.Drawing.Size(383, 20)
    Me.lueOccupation.StyleController = Me.lcMain
    Me.lueOccupation.TabIndex = 40
    '
    'lueTitle
    '
    Me.lueTitle.Location = New System.Drawing.Point(198, 107)
    Me.lueTitle.Name = "lueTitle"
    Me.lueTitle.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueTitle.Properties.NullText = ""
    Me.lueTitle.Properties.NullValuePrompt = "(Select)"
    Me.lueTitle.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueTitle.Size = New System.Drawing.Size(144, 20)
    Me.lueTitle.StyleController = Me.lcMain
    Me.lueTitle.TabIndex = 39
    '
    'lueSuburb
    '
    Me.lueSuburb.Location = New System.Drawing.Point(198, 386)
    Me.lueSuburb.Name = "lueSuburb"
    Me.lueSuburb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueSuburb.Properties.NullText = ""
    Me.lueSuburb.Properties.NullValuePrompt = "(Select)"
    Me.lueSuburb.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueSuburb.Size = New System.Drawing.Size(303, 20)
    Me.lueSuburb.StyleController = Me.lcMain
    Me.lueSuburb.TabIndex = 35
    '
    'teAddressLine2
    '
    Me.teAddressLine2.Location = New System.Drawing.Point(198, 338)
    Me.teAddressLine2.Name = "teAddressLine2"
    Me.teAddressLine2.Size = New System.Drawing.Size(303, 20)
    Me.teAddressLine2.StyleController = Me.lcMain
    Me.teAddressLine2.TabIndex = 34
    '
    'teAddressLine1
    '
    Me.teAddressLine1.Location = New System.Drawing.Point(198, 292)
    Me.teAddressLine1.Name = "teAddressLine1"
    Me.teAddressLine1.Size = New System.Drawing.Size(303, 20)
    Me.teAddressLine1.StyleController = Me.lcMain
    Me.teAddressLine1.TabIndex = 33
    '
    'tePreferredName
    '
    Me.tePreferredName.Location = New System.Drawing.Point(352, 107)
    Me.tePreferredName.Name = "tePreferredName"
    Me.tePreferredName.Size = New System.Drawing.Size(149, 20)
    Me.tePreferredName.StyleController = Me.lcMain
    Me.tePreferredName.TabIndex = 32
    '
    'lueMaritalStatus
    '
    Me.lueMaritalStatus.Location = New System.Drawing.Point(198, 199)
    Me.lueMaritalStatus.Name = "lueMaritalStatus"
    Me.lueMaritalStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.lueMaritalStatus.Properties.NullText = ""
    Me.lueMaritalStatus.Properties.NullValuePrompt = "(Select)"
    Me.lueMaritalStatus.Properties.NullValuePromptShowForEmptyValue = True
    Me.lueMaritalStatus.Size = New System.Drawing.Size(144, 20)
    Me.lueMaritalStatus.StyleController = Me.lcMain
    Me.lueMaritalStatus.TabIndex = 31
    '
    'deBirthdate
    '
    Me.deBirthdate.EditValue = Nothing
    Me.deBirthdate.Location = New System.Drawing.Point(198, 153)
    Me.deBirthdate.Name = "deBirthdate"
    Me.deBirthdate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.deBirthdate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    Me.deBirthdate.Size = New System.Drawing.Size(144, 20)
    Me.deBirthdate.StyleController = Me.lcMain
    Me.deBirthdate.TabIndex = 29
    ConditionValidationRule1.ErrorText = "Birth Date is not valid"
    ConditionValidationRule1.Value1 = "00"
    Me.ValidationProvider.SetValidationRule(Me.deBirthdate, ConditionValidationRule1)
    '
    'FirstNameTextEdit
    '
    Me.FirstNameTextEdit.Location = New System.Drawing.Point(198, 61)
    Me.FirstNameTextEdit.Name = "FirstNameTextEdit"
    Me.FirstNameTextEdit.Size = New System.Drawing.Size(144, 20)
    Me.FirstNameTextEdit.StyleController = Me.lcMain
    Me.FirstNameTextEdit.TabIndex = 0
    '
    'txtFriendlyClientID
    '
    Me.txtFriendlyClientID.Location = New System.Drawing.Point(12, 28)
    Me.txtFriendlyClientID.Name = "txtFriendlyClientID"
    Me.txtFriendlyClientID.Size = New System.Drawing.Size(150, 20)
    Me.txtFriendlyClientID.StyleController = Me.lcMain
    Me.txtFriendlyClientID.TabIndex = 3
    '
    'LastNameTextEdit
    '
    Me.LastNameTextEdit.Location = New System.Drawing.Point(352, 61)
    Me.LastNameTextEdit.Name = "LastNameTextEdit"
    Me.LastNameTextEdit.Size = New System.Drawing.Size(149, 20)
    Me.LastNameTextEdit.StyleController = Me.lcMain
    Me.LastNameTextEdit.TabIndex = 1
    '
    'PictureEdit1
    '
    Me.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default
    Me.PictureEdit1.EditValue = My.Resources.Resources.administrator_add_32
    Me.PictureEdit1.Location = New System.Drawing.Point(12, 12)
    Me.PictureEdit1.Name = "PictureEdit1"
    Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
    Me.PictureEdit1.Properties.ZoomAccelerationFactor = 1.0R
    Me.PictureEdit1.Size = New System.Drawing.Size(124, 124)
    Me.PictureEdit1.StyleController = Me.lcMain
    Me.PictureEdit1.TabIndex = 7
    '
    'lstPossibleMatches
    '
    Me.lstPossibleMatches.Cursor = System.Windows.Forms.Cursors.Default
    Me.lstPossibleMatches.Location = New System.Drawing.Point(15, 71)
    Me.lstPossibleMatches.Name = "lstPossibleMatches"
    Me.lstPossibleMatches.Size = New System.Drawing.Size(144, 90)
    Me.lstPossibleMatches.StyleController = Me.lcMain
    Me.lstPossibleMatches.TabIndex = 2
    Me.lstPossibleMatches.TabStop = False
    '
    'PhoneTypeIDLookUpEdit
    '
    Me.PhoneTypeIDLookUpEdit.Location = New System.Drawing.Point(650, 45)
    Me.PhoneTypeIDLookUpEdit.Name = "PhoneTypeIDLookUpEdit"
    Me.PhoneTypeIDLookUpEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.PhoneTypeIDLookUpEdit.Properties.DisplayMember = "PhoneType"
    Me.PhoneTypeIDLookUpEdit.Properties.NullText = ""
    Me.PhoneTypeIDLookUpEdit.Properties.NullValuePrompt = "(Select)"
    Me.PhoneTypeIDLookUpEdit.Properties.NullValuePromptShowForEmptyValue = True
    Me.PhoneTypeIDLookUpEdit.Properties.ValueMember = "PhoneTypeGUID"
    Me.PhoneTypeIDLookUpEdit.Size = New System.Drawing.Size(114, 20)
    Me.PhoneTypeIDLookUpEdit.StyleController = Me.lcMain
    Me.PhoneTypeIDLookUpEdit.TabIndex = 4
    '
    'PhoneNoTextEdit
    '
    Me.PhoneNoTextEdit.Location = New System.Drawing.Point(650, 75)
    Me.PhoneNoTextEdit.Name = "PhoneNoTextEdit"
    Me.PhoneNoTextEdit.Size = New System.Drawing.Size(114, 20)
    Me.PhoneNoTextEdit.StyleController = Me.lcMain
    Me.PhoneNoTextEdit.TabIndex = 5
    '
    'EmailAddressTextEdit
    '
    Me.EmailAddressTextEdit.Location = New System.Drawing.Point(650, 105)
    Me.EmailAddressTextEdit.Name = "EmailAddressTextEdit"
    Me.EmailAddressTextEdit.Size = New System.Drawing.Size(114, 20)
    Me.EmailAddressTextEdit.StyleController = Me.lcMain
    Me.EmailAddressTextEdit.TabIndex = 6
    '
    'Email_ReminderCheckEdit
    '
    Me.Email_ReminderCheckEdit.Location = New System.Drawing.Point(774, 103)
    Me.Email_ReminderCheckEdit.Name = "Email_ReminderCheckEdit"
    Me.Email_ReminderCheckEdit.Properties.Caption = "Receive e-mail reminders"
    Me.Email_ReminderCheckEdit.Size = New System.Drawing.Size(143, 19)
    Me.Email_ReminderCheckEdit.StyleController = Me.lcMain
    Me.Email_ReminderCheckEdit.TabIndex = 8
    '
    'Phone_ReminderCheckEdit
    '
    Me.Phone_ReminderCheckEdit.Location = New System.Drawing.Point(774, 74)
    Me.Phone_ReminderCheckEdit.Name = "Phone_ReminderCheckEdit"
    Me.Phone_ReminderCheckEdit.Properties.Caption = "Receive phone reminders"
    Me.Phone_ReminderCheckEdit.Size = New System.Drawing.Size(143, 19)
    Me.Phone_ReminderCheckEdit.StyleController = Me.lcMain
    Me.Phone_ReminderCheckEdit.TabIndex = 9
    '
    'SMS_ReminderCheckEdit
    '
    Me.SMS_ReminderCheckEdit.Location = New System.Drawing.Point(774, 45)
    Me.SMS_ReminderCheckEdit.Name = "SMS_ReminderCheckEdit"
    Me.SMS_ReminderCheckEdit.Properties.Caption = "Receive SMS reminders"
    Me.SMS_ReminderCheckEdit.Size = New System.Drawing.Size(143, 19)
    Me.SMS_ReminderCheckEdit.StyleController = Me.lcMain
    Me.SMS_ReminderCheckEdit.TabIndex = 7
    '
    'LabelControl1
    '
    Me.LabelControl1.Appearance.Image = My.Resources.Resources.info_16
    Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft
    Me.LabelControl1.Appearance.Options.UseImage = True
    Me.LabelControl1.Appearance.Options.UseImageAlign = True
    Me.LabelControl1.Appearance.Options.UseTextOptions = True
    Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
    Me.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
    Me.LabelControl1.Location = New System.Drawing.Point(12, 168)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(150, 39)
    Me.LabelControl1.StyleController = Me.lcMain
    Me.LabelControl1.TabIndex = 22
    Me.LabelControl1.Text = "Double-click existing Client name to cancel input and go to their record"
    '
    'MedicareReferenceNumberList
    '
    Me.MedicareReferenceNumberList.Location = New System.Drawing.Point(803, 351)
    Me.MedicareReferenceNumberList.MenuManager = Me.bmLayoutOption
    Me.MedicareReferenceNumberList.Name = "MedicareReferenceNumberList"
    Me.MedicareReferenceNumberList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.MedicareReferenceNumberList.Properties.Items.AddRange(New Object() {"", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
    Me.MedicareReferenceNumberList.Size = New System.Drawing.Size(114, 20)
    Me.MedicareReferenceNumberList.StyleController = Me.lcMain
    Me.MedicareReferenceNumberList.TabIndex = 50
    '
    'ddPractitionerList
    '
    Me.ddPractitionerList.EditValue = ""
    Me.ddPractitionerList.Location = New System.Drawing.Point(523, 165)
    Me.ddPractitionerList.Name = "ddPractitionerList"
    Me.ddPractitionerList.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
    Me.ddPractitionerList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Edit...", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, My.Resources.Resources.user_16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
    Me.ddPractitionerList.Properties.NullText = "<Select a Practitioner>"
    Me.ddPractitionerList.Properties.PopupControl = Me.ClientAccessPopup
    Me.ddPractitionerList.Size = New System.Drawing.Size(406, 22)
    Me.ddPractitionerList.StyleController = Me.lcMain
    Me.ddPractitionerList.TabIndex = 10
    '
    'ClientAccessPopup
    '
    Me.ClientAccessPopup.Location = New System.Drawing.Point(726, 13)
    Me.ClientAccessPopup.Name = "ClientAccessPopup"
    Me.ClientAccessPopup.Size = New System.Drawing.Size(200, 100)
    Me.ClientAccessPopup.TabIndex = 236
    '
    'ddGender
    '
    Me.ddGender.EditValue = ""
    Me.ddGender.Location = New System.Drawing.Point(352, 153)
    Me.ddGender.Name = "ddGender"
    Me.ddGender.Properties.AutoHeight = False
    Me.ddGender.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.ddGender.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Male", "1", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Female", "2", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Indeterminate", "3", -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Unknown or Inadequately described", "9", -1)})
    Me.ddGender.Size = New System.Drawing.Size(149, 20)
    Me.ddGender.StyleController = Me.lcMain
    Me.ddGender.TabIndex = 44
    '
    'HealthFundNumberTextEdit
    '
    Me.HealthFundNumberTextEdit.Location = New System.Drawing.Point(650, 441)
    Me.HealthFundNumberTextEdit.MenuManager = Me.bmLayoutOption
    Me.HealthFundNumberTextEdit.Name = "HealthFundNumberTextEdit"
    Me.HealthFundNumberTextEdit.Size = New System.Drawing.Size(267, 20)
    Me.HealthFundNumberTextEdit.StyleController = Me.lcMain
    Me.HealthFundNumberTextEdit.TabIndex = 53
    '
    'NDISNumberTextEdit
    '
    Me.NDISNumberTextEdit.Location = New System.Drawing.Point(650, 471)
    Me.NDISNumberTextEdit.MenuManager = Me.bmLayoutOption
    Me.NDISNumberTextEdit.Name = "NDISNumberTextEdit"
    Me.NDISNumberTextEdit.Size = New System.Drawing.Size(267, 20)
    Me.NDISNumberTextEdit.StyleController = Me.lcMain
    Me.NDISNumberTextEdit.TabIndex = 54
    '
    'LayoutControlItem26
    '
    Me.LayoutControlItem26.Control = Me.lueHealthFund
    Me.LayoutControlItem26.CustomizationFormText = "Health Fund:"
    Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 241)
    Me.LayoutControlItem26.Name = "LayoutControlItem26"
    Me.LayoutControlItem26.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem26.Size = New System.Drawing.Size(215, 46)
    Me.LayoutControlItem26.Text = "Health Fund:"
    Me.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem26.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlGroupHIService
    '
    Me.LayoutControlGroupHIService.CustomizationFormText = "Health Identifier Service"
    Me.LayoutControlGroupHIService.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem22, Me.EmptySpaceItem16, Me.LayoutControlItem21, Me.LayoutControlItem29, Me.EmptySpaceItem18})
    Me.LayoutControlGroupHIService.Location = New System.Drawing.Point(171, 361)
    Me.LayoutControlGroupHIService.Name = "LayoutControlGroupHIService"
    Me.LayoutControlGroupHIService.Size = New System.Drawing.Size(337, 84)
    Me.LayoutControlGroupHIService.Text = "Health Identifier Service"
    '
    'LayoutControlItem22
    '
    Me.LayoutControlItem22.Control = Me.btnFindHealthIdentifier
    Me.LayoutControlItem22.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter
    Me.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22"
    Me.LayoutControlItem22.FillControlToClientArea = False
    Me.LayoutControlItem22.Location = New System.Drawing.Point(240, 0)
    Me.LayoutControlItem22.MinSize = New System.Drawing.Size(73, 26)
    Me.LayoutControlItem22.Name = "LayoutControlItem22"
    Me.LayoutControlItem22.Size = New System.Drawing.Size(73, 40)
    Me.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem22.TextVisible = False
    '
    'EmptySpaceItem16
    '
    Me.EmptySpaceItem16.AllowHotTrack = False
    Me.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16"
    Me.EmptySpaceItem16.Location = New System.Drawing.Point(148, 0)
    Me.EmptySpaceItem16.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem16.Name = "EmptySpaceItem16"
    Me.EmptySpaceItem16.Size = New System.Drawing.Size(10, 40)
    Me.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem16.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem21
    '
    Me.LayoutControlItem21.Control = Me.HealthIdentifierTextEdit
    Me.LayoutControlItem21.CustomizationFormText = "Health Identifier (IHI):"
    Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(0, 40)
    Me.LayoutControlItem21.MinSize = New System.Drawing.Size(148, 40)
    Me.LayoutControlItem21.Name = "LayoutControlItem21"
    Me.LayoutControlItem21.Size = New System.Drawing.Size(148, 40)
    Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem21.Text = "Health Identifier (IHI):"
    Me.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem21.TextSize = New System.Drawing.Size(108, 13)
    '
    'LayoutControlItem29
    '
    Me.LayoutControlItem29.Control = Me.HealthIdentifierStatusTextEdit
    Me.LayoutControlItem29.CustomizationFormText = "Status:"
    Me.LayoutControlItem29.FillControlToClientArea = False
    Me.LayoutControlItem29.Location = New System.Drawing.Point(158, 0)
    Me.LayoutControlItem29.MinSize = New System.Drawing.Size(72, 20)
    Me.LayoutControlItem29.Name = "LayoutControlItem29"
    Me.LayoutControlItem29.Size = New System.Drawing.Size(72, 40)
    Me.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem29.Text = "Status"
    Me.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem29.TextSize = New System.Drawing.Size(108, 13)
    '
    'EmptySpaceItem18
    '
    Me.EmptySpaceItem18.AllowHotTrack = False
    Me.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18"
    Me.EmptySpaceItem18.Location = New System.Drawing.Point(230, 0)
    Me.EmptySpaceItem18.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem18.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem18.Name = "EmptySpaceItem18"
    Me.EmptySpaceItem18.Size = New System.Drawing.Size(10, 40)
    Me.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem18.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciPhoto
    '
    Me.lciPhoto.Control = Me.PictureEdit1
    Me.lciPhoto.CustomizationFormText = "Photo"
    Me.lciPhoto.Location = New System.Drawing.Point(0, 0)
    Me.lciPhoto.MaxSize = New System.Drawing.Size(128, 128)
    Me.lciPhoto.MinSize = New System.Drawing.Size(128, 128)
    Me.lciPhoto.Name = "lciPhoto"
    Me.lciPhoto.Size = New System.Drawing.Size(154, 128)
    Me.lciPhoto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.lciPhoto.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPhoto.TextVisible = False
    '
    'LayoutControlItem24
    '
    Me.LayoutControlItem24.Control = Me.lueOccupation
    Me.LayoutControlItem24.CustomizationFormText = "Occupation:"
    Me.LayoutControlItem24.Location = New System.Drawing.Point(0, 184)
    Me.LayoutControlItem24.Name = "LayoutControlItem24"
    Me.LayoutControlItem24.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem24.Size = New System.Drawing.Size(308, 46)
    Me.LayoutControlItem24.Text = "Occupation:"
    Me.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem24.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlGroup4
    '
    Me.LayoutControlGroup4.CustomizationFormText = "Reminders"
    Me.LayoutControlGroup4.Location = New System.Drawing.Point(352, 0)
    Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
    Me.LayoutControlGroup4.Size = New System.Drawing.Size(56, 127)
    Me.LayoutControlGroup4.Text = "Reminders"
    '
    'lcgMain
    '
    Me.lcgMain.CustomizationFormText = "LayoutControlGroup1"
    Me.lcgMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.lcgMain.GroupBordersVisible = False
    Me.lcgMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lcgColumn1, Me.lcgColumn2})
    Me.lcgMain.Location = New System.Drawing.Point(0, 0)
    Me.lcgMain.Name = "Root"
    Me.lcgMain.Size = New System.Drawing.Size(944, 519)
    Me.lcgMain.TextVisible = False
    '
    'lcgColumn1
    '
    Me.lcgColumn1.CustomizationFormText = "Basic Information"
    Me.lcgColumn1.GroupBordersVisible = False
    Me.lcgColumn1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem4, Me.lciPossibleMatchNote, Me.LayoutControlItem4, Me.EmptySpaceItem3, Me.LayoutControlItem13, Me.item2, Me.LayoutControlGroup1, Me.EmptySpaceItem2, Me.LayoutControlItem34, Me.EmptySpaceItem6})
    Me.lcgColumn1.Location = New System.Drawing.Point(0, 0)
    Me.lcgColumn1.Name = "lcgColumn1"
    Me.lcgColumn1.Size = New System.Drawing.Size(508, 499)
    Me.lcgColumn1.Text = "Basic Information"
    Me.lcgColumn1.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(154, 0)
    Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(17, 0)
    Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(17, 10)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.ShowInCustomizationForm = False
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(17, 413)
    Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'lciPossibleMatchNote
    '
    Me.lciPossibleMatchNote.Control = Me.LabelControl1
    Me.lciPossibleMatchNote.CustomizationFormText = "LayoutControlItem6"
    Me.lciPossibleMatchNote.Location = New System.Drawing.Point(0, 156)
    Me.lciPossibleMatchNote.Name = "lciPossibleMatchNote"
    Me.lciPossibleMatchNote.ShowInCustomizationForm = False
    Me.lciPossibleMatchNote.Size = New System.Drawing.Size(154, 43)
    Me.lciPossibleMatchNote.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPossibleMatchNote.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.lstPossibleMatches
    Me.LayoutControlItem4.CustomizationFormText = "Possible Matches: (Clients already entered)"
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 40)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem4.Size = New System.Drawing.Size(154, 116)
    Me.LayoutControlItem4.Text = "Possible Matches:"
    Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(144, 13)
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 199)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.ShowInCustomizationForm = False
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(154, 214)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.txtFriendlyClientID
    Me.LayoutControlItem13.CustomizationFormText = "Client ID (System generated):"
    Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem13.Name = "LayoutControlItem13"
    Me.LayoutControlItem13.Size = New System.Drawing.Size(154, 40)
    Me.LayoutControlItem13.Text = "Client ID (System generated):"
    Me.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(144, 13)
    '
    'item2
    '
    Me.item2.CustomizationFormText = "Name and Demographics"
    Me.item2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem28, Me.LayoutControlItem6, Me.LayoutControlItem1, Me.LayoutControlItem23, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem25, Me.EmptySpaceItem1})
    Me.item2.Location = New System.Drawing.Point(171, 0)
    Me.item2.Name = "item2"
    Me.item2.Size = New System.Drawing.Size(337, 231)
    Me.item2.Text = "Name and Demographics"
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.tePreferredName
    Me.LayoutControlItem10.CustomizationFormText = "Preferred Name:"
    Me.LayoutControlItem10.Location = New System.Drawing.Point(154, 46)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem10.Size = New System.Drawing.Size(159, 46)
    Me.LayoutControlItem10.Text = "Preferred Name:"
    Me.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem28
    '
    Me.LayoutControlItem28.Control = Me.ddGender
    Me.LayoutControlItem28.CustomizationFormText = "Gender:"
    Me.LayoutControlItem28.Location = New System.Drawing.Point(154, 92)
    Me.LayoutControlItem28.Name = "LayoutControlItem28"
    Me.LayoutControlItem28.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem28.Size = New System.Drawing.Size(159, 46)
    Me.LayoutControlItem28.Text = "Gender:"
    Me.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem28.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.lueMaritalStatus
    Me.LayoutControlItem6.CustomizationFormText = "Marital Status:"
    Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 138)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem6.Size = New System.Drawing.Size(154, 46)
    Me.LayoutControlItem6.Text = "Marital Status:"
    Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.FirstNameTextEdit
    Me.LayoutControlItem1.CustomizationFormText = "First Name"
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem1.Size = New System.Drawing.Size(154, 46)
    Me.LayoutControlItem1.Text = "First Name:*"
    Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem23
    '
    Me.LayoutControlItem23.Control = Me.lueTitle
    Me.LayoutControlItem23.CustomizationFormText = "Title:"
    Me.LayoutControlItem23.Location = New System.Drawing.Point(0, 46)
    Me.LayoutControlItem23.Name = "LayoutControlItem23"
    Me.LayoutControlItem23.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem23.Size = New System.Drawing.Size(154, 46)
    Me.LayoutControlItem23.Text = "Title:"
    Me.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem23.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.LastNameTextEdit
    Me.LayoutControlItem2.CustomizationFormText = "Last Name"
    Me.LayoutControlItem2.Location = New System.Drawing.Point(154, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem2.Size = New System.Drawing.Size(159, 46)
    Me.LayoutControlItem2.Text = "Last Name:*"
    Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.deBirthdate
    Me.LayoutControlItem3.CustomizationFormText = "Birth Date:"
    Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 92)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem3.Size = New System.Drawing.Size(154, 46)
    Me.LayoutControlItem3.Text = "Birth Date:"
    Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem25
    '
    Me.LayoutControlItem25.Control = Me.lueEthnicity
    Me.LayoutControlItem25.CustomizationFormText = "Ethnicity:"
    Me.LayoutControlItem25.Location = New System.Drawing.Point(154, 138)
    Me.LayoutControlItem25.Name = "LayoutControlItem25"
    Me.LayoutControlItem25.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem25.Size = New System.Drawing.Size(159, 46)
    Me.LayoutControlItem25.Text = "Ethnicity:"
    Me.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem25.TextSize = New System.Drawing.Size(144, 13)
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 184)
    Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(313, 5)
    Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 5)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(313, 5)
    Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "Address"
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem19})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(171, 231)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Allow
    Me.LayoutControlGroup1.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Allow
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(337, 182)
    Me.LayoutControlGroup1.Text = "Address"
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.teAddressLine1
    Me.LayoutControlItem11.CustomizationFormText = "Address Line 1"
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Forbid
    Me.LayoutControlItem11.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Forbid
    Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem11.Size = New System.Drawing.Size(313, 46)
    Me.LayoutControlItem11.Text = "Address Line 1"
    Me.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.teAddressLine2
    Me.LayoutControlItem12.CustomizationFormText = "Address Line 2"
    Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 46)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Forbid
    Me.LayoutControlItem12.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Forbid
    Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem12.Size = New System.Drawing.Size(313, 46)
    Me.LayoutControlItem12.Text = "Address Line 2"
    Me.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem19
    '
    Me.LayoutControlItem19.Control = Me.lueSuburb
    Me.LayoutControlItem19.CustomizationFormText = "Suburb"
    Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 92)
    Me.LayoutControlItem19.Name = "LayoutControlItem19"
    Me.LayoutControlItem19.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Allow
    Me.LayoutControlItem19.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Allow
    Me.LayoutControlItem19.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem19.Size = New System.Drawing.Size(313, 48)
    Me.LayoutControlItem19.Text = "Suburb"
    Me.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem19.TextSize = New System.Drawing.Size(34, 13)
    Me.LayoutControlItem19.TextToControlDistance = 5
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 413)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(171, 86)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem34
    '
    Me.LayoutControlItem34.Control = Me.ddReferredByClient
    Me.LayoutControlItem34.Location = New System.Drawing.Point(171, 457)
    Me.LayoutControlItem34.Name = "LayoutControlItem34"
    Me.LayoutControlItem34.Size = New System.Drawing.Size(337, 42)
    Me.LayoutControlItem34.Text = "Referred by (Client):"
    Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem34.TextSize = New System.Drawing.Size(100, 13)
    Me.LayoutControlItem34.TextToControlDistance = 5
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(171, 413)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(337, 44)
    Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
    '
    'lcgColumn2
    '
    Me.lcgColumn2.CustomizationFormText = "Additional Information"
    Me.lcgColumn2.GroupBordersVisible = False
    Me.lcgColumn2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16, Me.LayoutControlItem15, Me.item0, Me.item1})
    Me.lcgColumn2.Location = New System.Drawing.Point(508, 0)
    Me.lcgColumn2.Name = "lcgColumn2"
    Me.lcgColumn2.Size = New System.Drawing.Size(416, 499)
    Me.lcgColumn2.Text = "Additional Information"
    Me.lcgColumn2.TextVisible = False
    '
    'LayoutControlItem16
    '
    Me.LayoutControlItem16.Control = Me.ddPractitionerList
    Me.LayoutControlItem16.CustomizationFormText = "Practitioner:"
    Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 132)
    Me.LayoutControlItem16.Name = "LayoutControlItem16"
    Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem16.Size = New System.Drawing.Size(416, 50)
    Me.LayoutControlItem16.Text = "Practitioner:"
    Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem16.TextSize = New System.Drawing.Size(59, 13)
    Me.LayoutControlItem16.TextToControlDistance = 5
    '
    'LayoutControlItem15
    '
    Me.LayoutControlItem15.Control = Me.ddReferral
    Me.LayoutControlItem15.CustomizationFormText = "Referral:"
    Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 182)
    Me.LayoutControlItem15.Name = "LayoutControlItem15"
    Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem15.Size = New System.Drawing.Size(416, 48)
    Me.LayoutControlItem15.Text = "Referral:"
    Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem15.TextSize = New System.Drawing.Size(43, 13)
    Me.LayoutControlItem15.TextToControlDistance = 5
    '
    'item0
    '
    Me.item0.CustomizationFormText = "Contact Details"
    Me.item0.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.lciSMSReminder, Me.lciPhoneReminder, Me.lciEmailReminder})
    Me.item0.Location = New System.Drawing.Point(0, 0)
    Me.item0.Name = "item0"
    Me.item0.Size = New System.Drawing.Size(416, 132)
    Me.item0.Text = "Contact Details"
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.PhoneTypeIDLookUpEdit
    Me.LayoutControlItem7.CustomizationFormText = "Phone Type"
    Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem7.Size = New System.Drawing.Size(239, 30)
    Me.LayoutControlItem7.Text = "Phone Type:"
    Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(110, 20)
    Me.LayoutControlItem7.TextToControlDistance = 5
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.PhoneNoTextEdit
    Me.LayoutControlItem8.CustomizationFormText = "Phone Number"
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem8.Size = New System.Drawing.Size(239, 30)
    Me.LayoutControlItem8.Text = "Phone Number:"
    Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(110, 20)
    Me.LayoutControlItem8.TextToControlDistance = 5
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.EmailAddressTextEdit
    Me.LayoutControlItem9.CustomizationFormText = "E-mail Address"
    Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 60)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem9.Size = New System.Drawing.Size(239, 30)
    Me.LayoutControlItem9.Text = "E-mail Address:"
    Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(110, 20)
    Me.LayoutControlItem9.TextToControlDistance = 5
    '
    'lciSMSReminder
    '
    Me.lciSMSReminder.Control = Me.SMS_ReminderCheckEdit
    Me.lciSMSReminder.CustomizationFormText = "SMS Reminder"
    Me.lciSMSReminder.Location = New System.Drawing.Point(239, 0)
    Me.lciSMSReminder.Name = "lciSMSReminder"
    Me.lciSMSReminder.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.lciSMSReminder.Size = New System.Drawing.Size(153, 29)
    Me.lciSMSReminder.TextSize = New System.Drawing.Size(0, 0)
    Me.lciSMSReminder.TextVisible = False
    '
    'lciPhoneReminder
    '
    Me.lciPhoneReminder.Control = Me.Phone_ReminderCheckEdit
    Me.lciPhoneReminder.CustomizationFormText = "Phone Reminder"
    Me.lciPhoneReminder.Location = New System.Drawing.Point(239, 29)
    Me.lciPhoneReminder.Name = "lciPhoneReminder"
    Me.lciPhoneReminder.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.lciPhoneReminder.Size = New System.Drawing.Size(153, 29)
    Me.lciPhoneReminder.TextSize = New System.Drawing.Size(0, 0)
    Me.lciPhoneReminder.TextVisible = False
    '
    'lciEmailReminder
    '
    Me.lciEmailReminder.Control = Me.Email_ReminderCheckEdit
    Me.lciEmailReminder.CustomizationFormText = "E-mail Reminder"
    Me.lciEmailReminder.Location = New System.Drawing.Point(239, 58)
    Me.lciEmailReminder.Name = "lciEmailReminder"
    Me.lciEmailReminder.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.lciEmailReminder.Size = New System.Drawing.Size(153, 32)
    Me.lciEmailReminder.TextSize = New System.Drawing.Size(0, 0)
    Me.lciEmailReminder.TextVisible = False
    '
    'item1
    '
    Me.item1.CustomizationFormText = "Billing"
    Me.item1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem20, Me.MedicareNumberLayoutItem, Me.MedicareExpiryDateLayoutItem, Me.DVANumberLayoutItem, Me.LayoutControlItem30, Me.LayoutControlItem27, Me.LayoutControlItem31, Me.LayoutControlItem32})
    Me.item1.Location = New System.Drawing.Point(0, 230)
    Me.item1.Name = "item1"
    Me.item1.Size = New System.Drawing.Size(416, 269)
    Me.item1.Text = "Billing"
    '
    'LayoutControlItem20
    '
    Me.LayoutControlItem20.Control = Me.ThirdPartyBillLookupEdit
    Me.LayoutControlItem20.CustomizationFormText = "Bill To:"
    Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 46)
    Me.LayoutControlItem20.Name = "LayoutControlItem20"
    Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem20.Size = New System.Drawing.Size(392, 30)
    Me.LayoutControlItem20.Text = "Bill To:"
    Me.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem20.TextSize = New System.Drawing.Size(110, 20)
    Me.LayoutControlItem20.TextToControlDistance = 5
    '
    'MedicareNumberLayoutItem
    '
    Me.MedicareNumberLayoutItem.Control = Me.MedicareNumberTextEdit
    Me.MedicareNumberLayoutItem.CustomizationFormText = "Medicare No."
    Me.MedicareNumberLayoutItem.Location = New System.Drawing.Point(0, 76)
    Me.MedicareNumberLayoutItem.Name = "MedicareNumberLayoutItem"
    Me.MedicareNumberLayoutItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.MedicareNumberLayoutItem.Size = New System.Drawing.Size(259, 30)
    Me.MedicareNumberLayoutItem.Text = "Medicare No."
    Me.MedicareNumberLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.MedicareNumberLayoutItem.TextSize = New System.Drawing.Size(110, 20)
    Me.MedicareNumberLayoutItem.TextToControlDistance = 5
    '
    'MedicareExpiryDateLayoutItem
    '
    Me.MedicareExpiryDateLayoutItem.Control = Me.MedicareExpiryDate
    Me.MedicareExpiryDateLayoutItem.CustomizationFormText = "Medicare Expiry Date"
    Me.MedicareExpiryDateLayoutItem.Location = New System.Drawing.Point(0, 106)
    Me.MedicareExpiryDateLayoutItem.Name = "MedicareExpiryDateLayoutItem"
    Me.MedicareExpiryDateLayoutItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.MedicareExpiryDateLayoutItem.Size = New System.Drawing.Size(392, 30)
    Me.MedicareExpiryDateLayoutItem.Text = "Medicare Expiry Date"
    Me.MedicareExpiryDateLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.MedicareExpiryDateLayoutItem.TextSize = New System.Drawing.Size(110, 20)
    Me.MedicareExpiryDateLayoutItem.TextToControlDistance = 5
    '
    'DVANumberLayoutItem
    '
    Me.DVANumberLayoutItem.Control = Me.DVANumberTextEdit
    Me.DVANumberLayoutItem.CustomizationFormText = "DVA Number"
    Me.DVANumberLayoutItem.Location = New System.Drawing.Point(0, 136)
    Me.DVANumberLayoutItem.Name = "DVANumberLayoutItem"
    Me.DVANumberLayoutItem.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.DVANumberLayoutItem.Size = New System.Drawing.Size(392, 30)
    Me.DVANumberLayoutItem.Text = "DVA Number"
    Me.DVANumberLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.DVANumberLayoutItem.TextSize = New System.Drawing.Size(110, 20)
    Me.DVANumberLayoutItem.TextToControlDistance = 5
    '
    'LayoutControlItem30
    '
    Me.LayoutControlItem30.Control = Me.MedicareReferenceNumberList
    Me.LayoutControlItem30.CustomizationFormText = "/"
    Me.LayoutControlItem30.Location = New System.Drawing.Point(259, 76)
    Me.LayoutControlItem30.Name = "LayoutControlItem30"
    Me.LayoutControlItem30.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem30.Size = New System.Drawing.Size(133, 30)
    Me.LayoutControlItem30.Text = "/"
    Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem30.TextSize = New System.Drawing.Size(4, 13)
    Me.LayoutControlItem30.TextToControlDistance = 5
    '
    'LayoutControlItem27
    '
    Me.LayoutControlItem27.Control = Me.luePaymentType
    Me.LayoutControlItem27.CustomizationFormText = "Preferred Payment Type:"
    Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem27.Name = "LayoutControlItem27"
    Me.LayoutControlItem27.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem27.Size = New System.Drawing.Size(392, 46)
    Me.LayoutControlItem27.Text = "Preferred Payment Type:"
    Me.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem27.TextSize = New System.Drawing.Size(144, 13)
    '
    'LayoutControlItem31
    '
    Me.LayoutControlItem31.Control = Me.HealthFundNumberTextEdit
    Me.LayoutControlItem31.Location = New System.Drawing.Point(0, 166)
    Me.LayoutControlItem31.Name = "LayoutControlItem31"
    Me.LayoutControlItem31.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem31.Size = New System.Drawing.Size(392, 30)
    Me.LayoutControlItem31.Text = "Health Fund Number"
    Me.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Left
    Me.LayoutControlItem31.TextSize = New System.Drawing.Size(110, 13)
    Me.LayoutControlItem31.TextToControlDistance = 5
    '
    'LayoutControlItem32
    '
    Me.LayoutControlItem32.Control = Me.NDISNumberTextEdit
    Me.LayoutControlItem32.Location = New System.Drawing.Point(0, 196)
    Me.LayoutControlItem32.Name = "LayoutControlItem32"
    Me.LayoutControlItem32.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
    Me.LayoutControlItem32.Size = New System.Drawing.Size(392, 31)
    Me.LayoutControlItem32.Text = "NDIS Number"
    Me.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem32.TextSize = New System.Drawing.Size(110, 20)
    Me.LayoutControlItem32.TextToControlDistance = 5
    '
    'panelBottom
    '
    Me.panelBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.panelBottom.Controls.Add(Me.lcBottom)
    Me.panelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.panelBottom.Location = New System.Drawing.Point(0, 573)
    Me.panelBottom.Name = "panelBottom"
    Me.panelBottom.Size = New System.Drawing.Size(944, 45)
    Me.panelBottom.TabIndex = 26
    '
    'lcBottom
    '
    Me.lcBottom.AllowCustomization = False
    Me.lcBottom.AutoScroll = False
    Me.lcBottom.Controls.Add(Me.ddbLayout)
    Me.lcBottom.Controls.Add(Me.btnCancel)
    Me.lcBottom.Controls.Add(Me.btnOK)
    Me.lcBottom.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lcBottom.Location = New System.Drawing.Point(0, 0)
    Me.lcBottom.Name = "lcBottom"
    Me.lcBottom.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(761, 382, 250, 350)
    Me.lcBottom.Root = Me.LayoutControlGroup2
    Me.lcBottom.Size = New System.Drawing.Size(944, 45)
    Me.lcBottom.TabIndex = 0
    Me.lcBottom.Text = "LayoutControl1"
    '
    'ddbLayout
    '
    Me.ddbLayout.DropDownControl = Me.pmLayoutOption
    Me.ddbLayout.Image = CType(resources.GetObject("ddbLayout.Image"), System.Drawing.Image)
    Me.ddbLayout.Location = New System.Drawing.Point(14, 2)
    Me.ddbLayout.Name = "ddbLayout"
    Me.ddbLayout.Size = New System.Drawing.Size(163, 24)
    Me.ddbLayout.StyleController = Me.lcBottom
    Me.ddbLayout.TabIndex = 29
    Me.ddbLayout.Text = "Customize Layout"
    '
    'pmLayoutOption
    '
    Me.pmLayoutOption.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSaveLayout, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiSaveAsDefaultLayout), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiResetlayout, True)})
    Me.pmLayoutOption.Manager = Me.bmLayoutOption
    Me.pmLayoutOption.Name = "pmLayoutOption"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Image = My.Resources.Resources.cancel_16
    Me.btnCancel.Location = New System.Drawing.Point(843, 2)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(87, 22)
    Me.btnCancel.StyleController = Me.lcBottom
    Me.btnCancel.TabIndex = 27
    Me.btnCancel.Text = "&Cancel"
    '
    'btnOK
    '
    Me.btnOK.Image = My.Resources.Resources.ok_16
    Me.btnOK.Location = New System.Drawing.Point(690, 2)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(137, 22)
    Me.btnOK.StyleController = Me.lcBottom
    Me.btnOK.TabIndex = 27
    Me.btnOK.Text = "&OK"
    '
    'LayoutControlGroup2
    '
    Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
    Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup2.GroupBordersVisible = False
    Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem14, Me.EmptySpaceItem5, Me.EmptySpaceItem20, Me.EmptySpaceItem21, Me.EmptySpaceItem22, Me.LayoutControlItem18})
    Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup2.Name = "Root"
    Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
    Me.LayoutControlGroup2.Size = New System.Drawing.Size(944, 45)
    Me.LayoutControlGroup2.TextVisible = False
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.btnOK
    Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
    Me.LayoutControlItem5.Location = New System.Drawing.Point(688, 0)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(141, 45)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    '
    'LayoutControlItem14
    '
    Me.LayoutControlItem14.Control = Me.btnCancel
    Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
    Me.LayoutControlItem14.Location = New System.Drawing.Point(841, 0)
    Me.LayoutControlItem14.Name = "LayoutControlItem14"
    Me.LayoutControlItem14.Size = New System.Drawing.Size(91, 45)
    Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem14.TextVisible = False
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(12, 45)
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem20
    '
    Me.EmptySpaceItem20.AllowHotTrack = False
    Me.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20"
    Me.EmptySpaceItem20.Location = New System.Drawing.Point(179, 0)
    Me.EmptySpaceItem20.Name = "EmptySpaceItem20"
    Me.EmptySpaceItem20.Size = New System.Drawing.Size(509, 45)
    Me.EmptySpaceItem20.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem21
    '
    Me.EmptySpaceItem21.AllowHotTrack = False
    Me.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21"
    Me.EmptySpaceItem21.Location = New System.Drawing.Point(932, 0)
    Me.EmptySpaceItem21.Name = "EmptySpaceItem21"
    Me.EmptySpaceItem21.Size = New System.Drawing.Size(12, 45)
    Me.EmptySpaceItem21.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem22
    '
    Me.EmptySpaceItem22.AllowHotTrack = False
    Me.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22"
    Me.EmptySpaceItem22.Location = New System.Drawing.Point(829, 0)
    Me.EmptySpaceItem22.Name = "EmptySpaceItem22"
    Me.EmptySpaceItem22.Size = New System.Drawing.Size(12, 45)
    Me.EmptySpaceItem22.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem18
    '
    Me.LayoutControlItem18.Control = Me.ddbLayout
    Me.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18"
    Me.LayoutControlItem18.Location = New System.Drawing.Point(12, 0)
    Me.LayoutControlItem18.Name = "LayoutControlItem18"
    Me.LayoutControlItem18.Size = New System.Drawing.Size(167, 45)
    Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem18.TextVisible = False
    '
    'panelTop
    '
    Me.panelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    Me.panelTop.Controls.Add(Me.layoutTop)
    Me.panelTop.Dock = System.Windows.Forms.DockStyle.Top
    Me.panelTop.Location = New System.Drawing.Point(0, 0)
    Me.panelTop.Name = "panelTop"
    Me.panelTop.Size = New System.Drawing.Size(944, 54)
    Me.panelTop.TabIndex = 27
    '
    'layoutTop
    '
    Me.layoutTop.AutoScroll = False
    Me.layoutTop.Controls.Add(Me.ClientAccessPopup)
    Me.layoutTop.Controls.Add(Me.labelTitle)
    Me.layoutTop.Dock = System.Windows.Forms.DockStyle.Fill
    Me.layoutTop.Location = New System.Drawing.Point(0, 0)
    Me.layoutTop.Name = "layoutTop"
    Me.layoutTop.Root = Me.LayoutControlGroup3
    Me.layoutTop.Size = New System.Drawing.Size(944, 54)
    Me.layoutTop.TabIndex = 0
    Me.layoutTop.Text = "LayoutControl1"
    '
    'labelTitle
    '
    Me.labelTitle.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!)
    Me.labelTitle.Appearance.ForeColor = System.Drawing.Color.DimGray
    Me.labelTitle.Appearance.Options.UseFont = True
    Me.labelTitle.Appearance.Options.UseForeColor = True
    Me.labelTitle.Location = New System.Drawing.Point(12, 7)
    Me.labelTitle.Name = "labelTitle"
    Me.labelTitle.Size = New System.Drawing.Size(101, 25)
    Me.labelTitle.StyleController = Me.layoutTop
    Me.labelTitle.TabIndex = 29
    Me.labelTitle.Text = "New Client"
    '
    'LayoutControlGroup3
    '
    Me.LayoutControlGroup3.CustomizationFormText = "Root"
    Me.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup3.GroupBordersVisible = False
    Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem17, Me.SimpleSeparator1, Me.EmptySpaceItem9})
    Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup3.Name = "Root"
    Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 5, 5, 10)
    Me.LayoutControlGroup3.Size = New System.Drawing.Size(944, 56)
    Me.LayoutControlGroup3.TextVisible = False
    '
    'LayoutControlItem17
    '
    Me.LayoutControlItem17.Control = Me.labelTitle
    Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17"
    Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem17.Name = "LayoutControlItem17"
    Me.LayoutControlItem17.Size = New System.Drawing.Size(929, 29)
    Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem17.TextVisible = False
    '
    'SimpleSeparator1
    '
    Me.SimpleSeparator1.AllowHotTrack = False
    Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
    Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 39)
    Me.SimpleSeparator1.Name = "SimpleSeparator1"
    Me.SimpleSeparator1.Size = New System.Drawing.Size(929, 2)
    '
    'EmptySpaceItem9
    '
    Me.EmptySpaceItem9.AllowHotTrack = False
    Me.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 29)
    Me.EmptySpaceItem9.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem9.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Size = New System.Drawing.Size(929, 10)
    Me.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
    '
    'hiLookup
    '
    Me.hiLookup.DOBControl = Nothing
    Me.hiLookup.DVANumberControl = Nothing
    Me.hiLookup.FirstNameControl = Nothing
    Me.hiLookup.GenderControl = Nothing
    Me.hiLookup.HealthFundNumberControl = Nothing
    Me.hiLookup.LastNameControl = Nothing
    Me.hiLookup.MedicareIRNControl = Nothing
    Me.hiLookup.MedicareNumberControl = Nothing
    Me.hiLookup.NDISNumberControl = Nothing
    Me.hiLookup.PractitionerControl = Nothing
    '
    'ErrorProvider
    '
    Me.ErrorProvider.ContainerControl = Me
    '
    'ValidationProvider
    '
    Me.ValidationProvider.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
    '
    'ClientNew
    '
    Me.ClientSize = New System.Drawing.Size(944, 618)
    Me.Controls.Add(Me.lcMain)
    Me.Controls.Add(Me.panelTop)
    Me.Controls.Add(Me.panelBottom)
    Me.Controls.Add(Me.barDockControlLeft)
    Me.Controls.Add(Me.barDockControlRight)
    Me.Controls.Add(Me.barDockControlBottom)
    Me.Controls.Add(Me.barDockControlTop)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "ClientNew"
    Me.Text = "Add a Client"
    CType(Me.lcMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.lcMain.ResumeLayout(False)
    CType(Me.ddReferredByClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bmLayoutOption, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ThirdPartyBillLookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DVANumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MedicareExpiryDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MedicareNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HealthIdentifierStatusTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HealthIdentifierTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddReferral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.luePaymentType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueHealthFund.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueEthnicity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueOccupation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueSuburb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.teAddressLine2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.teAddressLine1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tePreferredName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lueMaritalStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.deBirthdate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.deBirthdate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.FirstNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtFriendlyClientID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LastNameTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lstPossibleMatches, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PhoneTypeIDLookUpEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PhoneNoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmailAddressTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Email_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Phone_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SMS_ReminderCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MedicareReferenceNumberList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddPractitionerList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ClientAccessPopup, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ddGender.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HealthFundNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NDISNumberTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem26, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroupHIService, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem29, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem18, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPhoto, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcgMain, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcgColumn1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPossibleMatchNote, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem28, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem34, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lcgColumn2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.item0, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciSMSReminder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciPhoneReminder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lciEmailReminder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MedicareNumberLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.MedicareExpiryDateLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DVANumberLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem30, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem27, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem31, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem32, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.panelBottom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.panelBottom.ResumeLayout(False)
    CType(Me.lcBottom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.lcBottom.ResumeLayout(False)
    CType(Me.pmLayoutOption, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem20, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem21, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem22, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.panelTop, System.ComponentModel.ISupportInitialize).EndInit()
    Me.panelTop.ResumeLayout(False)
    CType(Me.layoutTop, System.ComponentModel.ISupportInitialize).EndInit()
    Me.layoutTop.ResumeLayout(False)
    CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
End Namespace
