using Microsoft.VisualBasic;
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.DXErrorProvider;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout;
using DevExpress.XtraBars;
using DevExpress.XtraEditors.Repository;

namespace vellaLix.UI
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class ClientNew : DevExpress.XtraEditors.XtraForm, vellaLix.MPPresenter.IClientNew, vellaLix.MPPresenter.IClientAccess
    {
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject1 = new DevExpress.Utils.SerializableAppearanceObject();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem1 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem1 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject2 = new DevExpress.Utils.SerializableAppearanceObject();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ClientNew));
            this.lcMain = new DevExpress.XtraLayout.LayoutControl();
            this.ddReferredByClient = new DevExpress.XtraEditors.LookUpEdit();
            this.bmLayoutOption = new DevExpress.XtraBars.BarManager(this.components);
            this.barDockControlTop = new DevExpress.XtraBars.BarDockControl();
            this.barDockControlBottom = new DevExpress.XtraBars.BarDockControl();
            this.barDockControlLeft = new DevExpress.XtraBars.BarDockControl();
            this.barDockControlRight = new DevExpress.XtraBars.BarDockControl();
            this.bbiCustomizeLayout = new DevExpress.XtraBars.BarButtonItem();
            this.BarEditItem1 = new DevExpress.XtraBars.BarEditItem();
            this.RepositoryItemTextEdit1 = new DevExpress.XtraEditors.Repository.RepositoryItemTextEdit();
            this.BarStaticItem1 = new DevExpress.XtraBars.BarStaticItem();
            this.bbiResetlayout = new DevExpress.XtraBars.BarButtonItem();
            this.bbiSaveLayout = new DevExpress.XtraBars.BarButtonItem();
            this.bbiSaveAsDefaultLayout = new DevExpress.XtraBars.BarButtonItem();
            this.ThirdPartyBillLookupEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.DVANumberTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.MedicareExpiryDate = new DevExpress.XtraEditors.TextEdit();
            this.MedicareNumberTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.HealthIdentifierStatusTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.btnFindHealthIdentifier = new DevExpress.XtraEditors.SimpleButton();
            this.HealthIdentifierTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.ddReferral = new DevExpress.XtraEditors.LookUpEdit();
            this.luePaymentType = new DevExpress.XtraEditors.LookUpEdit();
            this.lueHealthFund = new DevExpress.XtraEditors.LookUpEdit();
            this.lueEthnicity = new DevExpress.XtraEditors.LookUpEdit();
            this.lueOccupation = new DevExpress.XtraEditors.LookUpEdit();
            this.lueTitle = new DevExpress.XtraEditors.LookUpEdit();
            this.lueSuburb = new DevExpress.XtraEditors.LookUpEdit();
            this.teAddressLine2 = new DevExpress.XtraEditors.TextEdit();
            this.teAddressLine1 = new DevExpress.XtraEditors.TextEdit();
            this.tePreferredName = new DevExpress.XtraEditors.TextEdit();
            this.lueMaritalStatus = new DevExpress.XtraEditors.LookUpEdit();
            this.deBirthdate = new DevExpress.XtraEditors.DateEdit();
            this.FirstNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.txtFriendlyClientID = new DevExpress.XtraEditors.TextEdit();
            this.LastNameTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.PictureEdit1 = new DevExpress.XtraEditors.PictureEdit();
            this.lstPossibleMatches = new DevExpress.XtraEditors.ListBoxControl();
            this.PhoneTypeIDLookUpEdit = new DevExpress.XtraEditors.LookUpEdit();
            this.PhoneNoTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.EmailAddressTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.Email_ReminderCheckEdit = new DevExpress.XtraEditors.CheckEdit();
            this.Phone_ReminderCheckEdit = new DevExpress.XtraEditors.CheckEdit();
            this.SMS_ReminderCheckEdit = new DevExpress.XtraEditors.CheckEdit();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.MedicareReferenceNumberList = new DevExpress.XtraEditors.ComboBoxEdit();
            this.ddPractitionerList = new DevExpress.XtraEditors.PopupContainerEdit();
            this.ClientAccessPopup = new DevExpress.XtraEditors.PopupContainerControl();
            this.ddGender = new DevExpress.XtraEditors.ImageComboBoxEdit();
            this.HealthFundNumberTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.NDISNumberTextEdit = new DevExpress.XtraEditors.TextEdit();
            this.LayoutControlItem26 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroupHIService = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem22 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem16 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem21 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem29 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem18 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lciPhoto = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem24 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup4 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lcgMain = new DevExpress.XtraLayout.LayoutControlGroup();
            this.lcgColumn1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.EmptySpaceItem4 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lciPossibleMatchNote = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem3 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.item2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem28 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem23 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem25 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem19 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem2 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem34 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem6 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.lcgColumn2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
            this.item0 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciSMSReminder = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciPhoneReminder = new DevExpress.XtraLayout.LayoutControlItem();
            this.lciEmailReminder = new DevExpress.XtraLayout.LayoutControlItem();
            this.item1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem20 = new DevExpress.XtraLayout.LayoutControlItem();
            this.MedicareNumberLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.MedicareExpiryDateLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.DVANumberLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem30 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem27 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem31 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem32 = new DevExpress.XtraLayout.LayoutControlItem();
            this.panelBottom = new DevExpress.XtraEditors.PanelControl();
            this.lcBottom = new DevExpress.XtraLayout.LayoutControl();
            this.ddbLayout = new DevExpress.XtraEditors.DropDownButton();
            this.pmLayoutOption = new DevExpress.XtraBars.PopupMenu(this.components);
            this.btnCancel = new DevExpress.XtraEditors.SimpleButton();
            this.btnOK = new DevExpress.XtraEditors.SimpleButton();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem5 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem20 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem21 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.EmptySpaceItem22 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
            this.panelTop = new DevExpress.XtraEditors.PanelControl();
            this.layoutTop = new DevExpress.XtraLayout.LayoutControl();
            this.labelTitle = new DevExpress.XtraEditors.LabelControl();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
            this.SimpleSeparator1 = new DevExpress.XtraLayout.SimpleSeparator();
            this.EmptySpaceItem9 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.hiLookup = new vellaLix.UI.HILookupComponent();
            this.ErrorProvider = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(this.components);
            ((System.ComponentModel.ISupportInitialize)this.lcMain).BeginInit();
            this.lcMain.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ddReferredByClient.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.bmLayoutOption).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemTextEdit1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ThirdPartyBillLookupEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DVANumberTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareExpiryDate.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareNumberTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthIdentifierStatusTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthIdentifierTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddReferral.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.luePaymentType.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueHealthFund.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueEthnicity.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueOccupation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueTitle.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueSuburb.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.teAddressLine2.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.teAddressLine1.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.tePreferredName.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lueMaritalStatus.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.deBirthdate.Properties.CalendarTimeProperties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.deBirthdate.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.FirstNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtFriendlyClientID.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LastNameTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PictureEdit1.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lstPossibleMatches).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PhoneTypeIDLookUpEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.PhoneNoTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmailAddressTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.Email_ReminderCheckEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.Phone_ReminderCheckEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SMS_ReminderCheckEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareReferenceNumberList.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddPractitionerList.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ClientAccessPopup).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddGender.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthFundNumberTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.NDISNumberTextEdit.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem26).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupHIService).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem16).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem29).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem18).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPhoto).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem24).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgMain).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgColumn1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPossibleMatchNote).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.item2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem28).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem23).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem34).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgColumn2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.item0).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lciSMSReminder).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPhoneReminder).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.lciEmailReminder).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.item1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareNumberLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareExpiryDateLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DVANumberLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem30).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem27).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem31).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem32).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.panelBottom).BeginInit();
            this.panelBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.lcBottom).BeginInit();
            this.lcBottom.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.pmLayoutOption).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem20).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem21).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem22).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.panelTop).BeginInit();
            this.panelTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.layoutTop).BeginInit();
            this.layoutTop.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleSeparator1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ErrorProvider).BeginInit();
            this.SuspendLayout();
            //
            //lcMain
            //
            this.lcMain.Controls.Add(this.ddReferredByClient);
            this.lcMain.Controls.Add(this.ThirdPartyBillLookupEdit);
            this.lcMain.Controls.Add(this.DVANumberTextEdit);
            this.lcMain.Controls.Add(this.MedicareExpiryDate);
            this.lcMain.Controls.Add(this.MedicareNumberTextEdit);
            this.lcMain.Controls.Add(this.HealthIdentifierStatusTextEdit);
            this.lcMain.Controls.Add(this.btnFindHealthIdentifier);
            this.lcMain.Controls.Add(this.HealthIdentifierTextEdit);
            this.lcMain.Controls.Add(this.ddReferral);
            this.lcMain.Controls.Add(this.luePaymentType);
            this.lcMain.Controls.Add(this.lueHealthFund);
            this.lcMain.Controls.Add(this.lueEthnicity);
            this.lcMain.Controls.Add(this.lueOccupation);
            this.lcMain.Controls.Add(this.lueTitle);
            this.lcMain.Controls.Add(this.lueSuburb);
            this.lcMain.Controls.Add(this.teAddressLine2);
            this.lcMain.Controls.Add(this.teAddressLine1);
            this.lcMain.Controls.Add(this.tePreferredName);
            this.lcMain.Controls.Add(this.lueMaritalStatus);
            this.lcMain.Controls.Add(this.deBirthdate);
            this.lcMain.Controls.Add(this.FirstNameTextEdit);
            this.lcMain.Controls.Add(this.txtFriendlyClientID);
            this.lcMain.Controls.Add(this.LastNameTextEdit);
            this.lcMain.Controls.Add(this.PictureEdit1);
            this.lcMain.Controls.Add(this.lstPossibleMatches);
            this.lcMain.Controls.Add(this.PhoneTypeIDLookUpEdit);
            this.lcMain.Controls.Add(this.PhoneNoTextEdit);
            this.lcMain.Controls.Add(this.EmailAddressTextEdit);
            this.lcMain.Controls.Add(this.Email_ReminderCheckEdit);
            this.lcMain.Controls.Add(this.Phone_ReminderCheckEdit);
            this.lcMain.Controls.Add(this.SMS_ReminderCheckEdit);
            this.lcMain.Controls.Add(this.LabelControl1);
            this.lcMain.Controls.Add(this.MedicareReferenceNumberList);
            this.lcMain.Controls.Add(this.ddPractitionerList);
            this.lcMain.Controls.Add(this.ddGender);
            this.lcMain.Controls.Add(this.HealthFundNumberTextEdit);
            this.lcMain.Controls.Add(this.NDISNumberTextEdit);
            this.lcMain.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lcMain.HiddenItems.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem26,
            this.LayoutControlGroupHIService,
            this.lciPhoto,
            this.LayoutControlItem24,
            this.LayoutControlGroup4});
            this.lcMain.LayoutVersion = "5.0";
            this.lcMain.Location = new System.Drawing.Point(0, 54);
            this.lcMain.Name = "lcMain";
            this.lcMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1104, 447, 741, 469);
            this.lcMain.Root = this.lcgMain;
            this.lcMain.Size = new System.Drawing.Size(944, 519);
            this.lcMain.TabIndex = 25;
            this.lcMain.Text = "LayoutControl1";
            //
            //ddReferredByClient
            //
            this.ddReferredByClient.Location = new System.Drawing.Point(183, 487);
            this.ddReferredByClient.MenuManager = this.bmLayoutOption;
            this.ddReferredByClient.Name = "ddReferredByClient";
            this.ddReferredByClient.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddReferredByClient.Properties.NullText = "";
            this.ddReferredByClient.Properties.NullValuePrompt = "(Select)";
            this.ddReferredByClient.Properties.NullValuePromptShowForEmptyValue = true;
            this.ddReferredByClient.Size = new System.Drawing.Size(333, 20);
            this.ddReferredByClient.StyleController = this.lcMain;
            this.ddReferredByClient.TabIndex = 56;
            //
            //bmLayoutOption
            //
            this.bmLayoutOption.DockControls.Add(this.barDockControlTop);
            this.bmLayoutOption.DockControls.Add(this.barDockControlBottom);
            this.bmLayoutOption.DockControls.Add(this.barDockControlLeft);
            this.bmLayoutOption.DockControls.Add(this.barDockControlRight);
            this.bmLayoutOption.Form = this;
            this.bmLayoutOption.Items.AddRange(new DevExpress.XtraBars.BarItem[] {
            this.bbiCustomizeLayout,
            this.BarEditItem1,
            this.BarStaticItem1,
            this.bbiResetlayout,
            this.bbiSaveLayout,
            this.bbiSaveAsDefaultLayout});
            this.bmLayoutOption.MaxItemId = 6;
            this.bmLayoutOption.RepositoryItems.AddRange(new DevExpress.XtraEditors.Repository.RepositoryItem[] { this.RepositoryItemTextEdit1 });
            //
            //barDockControlTop
            //
            this.barDockControlTop.CausesValidation = false;
            this.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.barDockControlTop.Location = new System.Drawing.Point(0, 0);
            this.barDockControlTop.Manager = this.bmLayoutOption;
            this.barDockControlTop.Size = new System.Drawing.Size(944, 0);
            //
            //barDockControlBottom
            //
            this.barDockControlBottom.CausesValidation = false;
            this.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.barDockControlBottom.Location = new System.Drawing.Point(0, 618);
            this.barDockControlBottom.Manager = this.bmLayoutOption;
            this.barDockControlBottom.Size = new System.Drawing.Size(944, 0);
            //
            //barDockControlLeft
            //
            this.barDockControlLeft.CausesValidation = false;
            this.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left;
            this.barDockControlLeft.Location = new System.Drawing.Point(0, 0);
            this.barDockControlLeft.Manager = this.bmLayoutOption;
            this.barDockControlLeft.Size = new System.Drawing.Size(0, 618);
            //
            //barDockControlRight
            //
            this.barDockControlRight.CausesValidation = false;
            this.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right;
            this.barDockControlRight.Location = new System.Drawing.Point(944, 0);
            this.barDockControlRight.Manager = this.bmLayoutOption;
            this.barDockControlRight.Size = new System.Drawing.Size(0, 618);
            //
            //bbiCustomizeLayout
            //
            this.bbiCustomizeLayout.Caption = "Customize Layout";
            this.bbiCustomizeLayout.Id = 0;
            this.bbiCustomizeLayout.Name = "bbiCustomizeLayout";
            //
            //BarEditItem1
            //
            this.BarEditItem1.Caption = "BarEditItem1";
            this.BarEditItem1.Edit = this.RepositoryItemTextEdit1;
            this.BarEditItem1.Id = 1;
            this.BarEditItem1.Name = "BarEditItem1";
            //
            //RepositoryItemTextEdit1
            //
            this.RepositoryItemTextEdit1.AutoHeight = false;
            this.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1";
            //
            //BarStaticItem1
            //
            this.BarStaticItem1.Caption = "BarStaticItem1";
            this.BarStaticItem1.Id = 2;
            this.BarStaticItem1.Name = "BarStaticItem1";
            this.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near;
            //
            //bbiResetlayout
            //
            this.bbiResetlayout.Caption = "Reset to Default";
            this.bbiResetlayout.Id = 3;
            this.bbiResetlayout.Name = "bbiResetlayout";
            //
            //bbiSaveLayout
            //
            this.bbiSaveLayout.Caption = "Save Layout";
            this.bbiSaveLayout.Id = 4;
            this.bbiSaveLayout.Name = "bbiSaveLayout";
            //
            //bbiSaveAsDefaultLayout
            //
            this.bbiSaveAsDefaultLayout.Caption = "Save as Default Layout";
            this.bbiSaveAsDefaultLayout.Id = 5;
            this.bbiSaveAsDefaultLayout.Name = "bbiSaveAsDefaultLayout";
            //
            //ThirdPartyBillLookupEdit
            //
            this.ThirdPartyBillLookupEdit.Location = new System.Drawing.Point(650, 321);
            this.ThirdPartyBillLookupEdit.Name = "ThirdPartyBillLookupEdit";
            this.ThirdPartyBillLookupEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ThirdPartyBillLookupEdit.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default),
            new DevExpress.XtraEditors.Controls.LookUpColumnInfo("UserFullName", 200, "Practitioner Name")});
            this.ThirdPartyBillLookupEdit.Properties.NullText = "<Select a Third Party>";
            this.ThirdPartyBillLookupEdit.Size = new System.Drawing.Size(267, 20);
            this.ThirdPartyBillLookupEdit.StyleController = this.lcMain;
            this.ThirdPartyBillLookupEdit.TabIndex = 32;
            //
            //DVANumberTextEdit
            //
            this.DVANumberTextEdit.Location = new System.Drawing.Point(650, 411);
            this.DVANumberTextEdit.MenuManager = this.bmLayoutOption;
            this.DVANumberTextEdit.Name = "DVANumberTextEdit";
            this.DVANumberTextEdit.Size = new System.Drawing.Size(267, 20);
            this.DVANumberTextEdit.StyleController = this.lcMain;
            this.DVANumberTextEdit.TabIndex = 52;
            //
            //MedicareExpiryDate
            //
            this.MedicareExpiryDate.Location = new System.Drawing.Point(650, 381);
            this.MedicareExpiryDate.MenuManager = this.bmLayoutOption;
            this.MedicareExpiryDate.Name = "MedicareExpiryDate";
            this.MedicareExpiryDate.Properties.Mask.EditMask = "\\d?\\d?/\\d?\\d?";
            this.MedicareExpiryDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.MedicareExpiryDate.Size = new System.Drawing.Size(267, 20);
            this.MedicareExpiryDate.StyleController = this.lcMain;
            this.MedicareExpiryDate.TabIndex = 51;
            //
            //MedicareNumberTextEdit
            //
            this.MedicareNumberTextEdit.Location = new System.Drawing.Point(650, 351);
            this.MedicareNumberTextEdit.MenuManager = this.bmLayoutOption;
            this.MedicareNumberTextEdit.Name = "MedicareNumberTextEdit";
            this.MedicareNumberTextEdit.Size = new System.Drawing.Size(134, 20);
            this.MedicareNumberTextEdit.StyleController = this.lcMain;
            this.MedicareNumberTextEdit.TabIndex = 49;
            //
            //HealthIdentifierStatusTextEdit
            //
            this.HealthIdentifierStatusTextEdit.Enabled = false;
            this.HealthIdentifierStatusTextEdit.Location = new System.Drawing.Point(353, 422);
            this.HealthIdentifierStatusTextEdit.MenuManager = this.bmLayoutOption;
            this.HealthIdentifierStatusTextEdit.Name = "HealthIdentifierStatusTextEdit";
            this.HealthIdentifierStatusTextEdit.Properties.AppearanceDisabled.BackColor = System.Drawing.Color.White;
            this.HealthIdentifierStatusTextEdit.Properties.AppearanceDisabled.Options.UseBackColor = true;
            this.HealthIdentifierStatusTextEdit.Properties.ReadOnly = true;
            this.HealthIdentifierStatusTextEdit.Size = new System.Drawing.Size(68, 20);
            this.HealthIdentifierStatusTextEdit.StyleController = this.lcMain;
            this.HealthIdentifierStatusTextEdit.TabIndex = 48;
            //
            //btnFindHealthIdentifier
            //
            this.btnFindHealthIdentifier.Image = global::vellaLix.UI.My.Resources.Resources.Search16;
            this.btnFindHealthIdentifier.Location = new System.Drawing.Point(435, 420);
            this.btnFindHealthIdentifier.Name = "btnFindHealthIdentifier";
            this.btnFindHealthIdentifier.Size = new System.Drawing.Size(69, 22);
            this.btnFindHealthIdentifier.StyleController = this.lcMain;
            this.btnFindHealthIdentifier.TabIndex = 47;
            this.btnFindHealthIdentifier.Text = "&Find";
            //
            //HealthIdentifierTextEdit
            //
            this.HealthIdentifierTextEdit.EditValue = "";
            this.HealthIdentifierTextEdit.Location = new System.Drawing.Point(195, 422);
            this.HealthIdentifierTextEdit.MenuManager = this.bmLayoutOption;
            this.HealthIdentifierTextEdit.Name = "HealthIdentifierTextEdit";
            this.HealthIdentifierTextEdit.Size = new System.Drawing.Size(144, 20);
            this.HealthIdentifierTextEdit.StyleController = this.lcMain;
            this.HealthIdentifierTextEdit.TabIndex = 46;
            //
            //ddReferral
            //
            this.ddReferral.Location = new System.Drawing.Point(523, 215);
            this.ddReferral.Name = "ddReferral";
            this.ddReferral.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.True;
            SuperToolTip1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.True;
            ToolTipTitleItem1.Text = "New Referral";
            ToolTipItem1.LeftIndent = 6;
            ToolTipItem1.Text = "Add a new Referral to the selected client";
            SuperToolTip1.Items.Add(ToolTipTitleItem1);
            SuperToolTip1.Items.Add(ToolTipItem1);
            this.ddReferral.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleLeft, null, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Add a new Referral to the selected client", null, SuperToolTip1, true)});
            this.ddReferral.Properties.NullText = "<No Referral>";
            this.ddReferral.Properties.PopupFormMinSize = new System.Drawing.Size(200, 0);
            this.ddReferral.Properties.PopupWidth = 300;
            this.ddReferral.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard;
            this.ddReferral.Size = new System.Drawing.Size(406, 20);
            this.ddReferral.StyleController = this.lcMain;
            this.ddReferral.TabIndex = 32;
            //
            //luePaymentType
            //
            this.luePaymentType.Location = new System.Drawing.Point(535, 291);
            this.luePaymentType.Name = "luePaymentType";
            this.luePaymentType.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.luePaymentType.Properties.NullText = "";
            this.luePaymentType.Properties.NullValuePrompt = "(Select)";
            this.luePaymentType.Properties.NullValuePromptShowForEmptyValue = true;
            this.luePaymentType.Size = new System.Drawing.Size(382, 20);
            this.luePaymentType.StyleController = this.lcMain;
            this.luePaymentType.TabIndex = 43;
            //
            //lueHealthFund
            //
            this.lueHealthFund.Location = new System.Drawing.Point(594, 272);
            this.lueHealthFund.Name = "lueHealthFund";
            this.lueHealthFund.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueHealthFund.Properties.NullText = "";
            this.lueHealthFund.Properties.NullValuePrompt = "(Select)";
            this.lueHealthFund.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueHealthFund.Size = new System.Drawing.Size(205, 20);
            this.lueHealthFund.StyleController = this.lcMain;
            this.lueHealthFund.TabIndex = 42;
            //
            //lueEthnicity
            //
            this.lueEthnicity.Location = new System.Drawing.Point(352, 199);
            this.lueEthnicity.Name = "lueEthnicity";
            this.lueEthnicity.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueEthnicity.Properties.NullText = "";
            this.lueEthnicity.Properties.NullValuePrompt = "(Select)";
            this.lueEthnicity.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueEthnicity.Size = new System.Drawing.Size(149, 20);
            this.lueEthnicity.StyleController = this.lcMain;
            this.lueEthnicity.TabIndex = 41;
            //
            //lueOccupation
            //
            this.lueOccupation.Location = new System.Drawing.Point(186, 169);
            this.lueOccupation.Name = "lueOccupation";
            this.lueOccupation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueOccupation.Properties.NullText = "";
            this.lueOccupation.Properties.NullValuePrompt = "(Select)";
            this.lueOccupation.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueOccupation.Size = new System.Drawing.Size(383, 20);
            this.lueOccupation.StyleController = this.lcMain;
            this.lueOccupation.TabIndex = 40;
            //
            //lueTitle
            //
            this.lueTitle.Location = new System.Drawing.Point(198, 107);
            this.lueTitle.Name = "lueTitle";
            this.lueTitle.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueTitle.Properties.NullText = "";
            this.lueTitle.Properties.NullValuePrompt = "(Select)";
            this.lueTitle.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueTitle.Size = new System.Drawing.Size(144, 20);
            this.lueTitle.StyleController = this.lcMain;
            this.lueTitle.TabIndex = 39;
            //
            //lueSuburb
            //
            this.lueSuburb.Location = new System.Drawing.Point(198, 386);
            this.lueSuburb.Name = "lueSuburb";
            this.lueSuburb.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueSuburb.Properties.NullText = "";
            this.lueSuburb.Properties.NullValuePrompt = "(Select)";
            this.lueSuburb.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueSuburb.Size = new System.Drawing.Size(303, 20);
            this.lueSuburb.StyleController = this.lcMain;
            this.lueSuburb.TabIndex = 35;
            //
            //teAddressLine2
            //
            this.teAddressLine2.Location = new System.Drawing.Point(198, 338);
            this.teAddressLine2.Name = "teAddressLine2";
            this.teAddressLine2.Size = new System.Drawing.Size(303, 20);
            this.teAddressLine2.StyleController = this.lcMain;
            this.teAddressLine2.TabIndex = 34;
            //
            //teAddressLine1
            //
            this.teAddressLine1.Location = new System.Drawing.Point(198, 292);
            this.teAddressLine1.Name = "teAddressLine1";
            this.teAddressLine1.Size = new System.Drawing.Size(303, 20);
            this.teAddressLine1.StyleController = this.lcMain;
            this.teAddressLine1.TabIndex = 33;
            //
            //tePreferredName
            //
            this.tePreferredName.Location = new System.Drawing.Point(352, 107);
            this.tePreferredName.Name = "tePreferredName";
            this.tePreferredName.Size = new System.Drawing.Size(149, 20);
            this.tePreferredName.StyleController = this.lcMain;
            this.tePreferredName.TabIndex = 32;
            //
            //lueMaritalStatus
            //
            this.lueMaritalStatus.Location = new System.Drawing.Point(198, 199);
            this.lueMaritalStatus.Name = "lueMaritalStatus";
            this.lueMaritalStatus.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.lueMaritalStatus.Properties.NullText = "";
            this.lueMaritalStatus.Properties.NullValuePrompt = "(Select)";
            this.lueMaritalStatus.Properties.NullValuePromptShowForEmptyValue = true;
            this.lueMaritalStatus.Size = new System.Drawing.Size(144, 20);
            this.lueMaritalStatus.StyleController = this.lcMain;
            this.lueMaritalStatus.TabIndex = 31;
            //
            //deBirthdate
            //
            this.deBirthdate.EditValue = null;
            this.deBirthdate.Location = new System.Drawing.Point(198, 153);
            this.deBirthdate.Name = "deBirthdate";
            this.deBirthdate.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.deBirthdate.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton() });
            this.deBirthdate.Size = new System.Drawing.Size(144, 20);
            this.deBirthdate.StyleController = this.lcMain;
            this.deBirthdate.TabIndex = 29;
            //
            //FirstNameTextEdit
            //
            this.FirstNameTextEdit.Location = new System.Drawing.Point(198, 61);
            this.FirstNameTextEdit.Name = "FirstNameTextEdit";
            this.FirstNameTextEdit.Size = new System.Drawing.Size(144, 20);
            this.FirstNameTextEdit.StyleController = this.lcMain;
            this.FirstNameTextEdit.TabIndex = 0;
            //
            //txtFriendlyClientID
            //
            this.txtFriendlyClientID.Location = new System.Drawing.Point(12, 28);
            this.txtFriendlyClientID.Name = "txtFriendlyClientID";
            this.txtFriendlyClientID.Size = new System.Drawing.Size(150, 20);
            this.txtFriendlyClientID.StyleController = this.lcMain;
            this.txtFriendlyClientID.TabIndex = 3;
            //
            //LastNameTextEdit
            //
            this.LastNameTextEdit.Location = new System.Drawing.Point(352, 61);
            this.LastNameTextEdit.Name = "LastNameTextEdit";
            this.LastNameTextEdit.Size = new System.Drawing.Size(149, 20);
            this.LastNameTextEdit.StyleController = this.lcMain;
            this.LastNameTextEdit.TabIndex = 1;
            //
            //PictureEdit1
            //
            this.PictureEdit1.Cursor = System.Windows.Forms.Cursors.Default;
            this.PictureEdit1.EditValue = global::vellaLix.UI.My.Resources.Resources.administrator_add_32;
            this.PictureEdit1.Location = new System.Drawing.Point(12, 12);
            this.PictureEdit1.Name = "PictureEdit1";
            this.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto;
            this.PictureEdit1.Properties.ZoomAccelerationFactor = 1;
            this.PictureEdit1.Size = new System.Drawing.Size(124, 124);
            this.PictureEdit1.StyleController = this.lcMain;
            this.PictureEdit1.TabIndex = 7;
            //
            //lstPossibleMatches
            //
            this.lstPossibleMatches.Cursor = System.Windows.Forms.Cursors.Default;
            this.lstPossibleMatches.Location = new System.Drawing.Point(15, 71);
            this.lstPossibleMatches.Name = "lstPossibleMatches";
            this.lstPossibleMatches.Size = new System.Drawing.Size(144, 90);
            this.lstPossibleMatches.StyleController = this.lcMain;
            this.lstPossibleMatches.TabIndex = 2;
            this.lstPossibleMatches.TabStop = false;
            //
            //PhoneTypeIDLookUpEdit
            //
            this.PhoneTypeIDLookUpEdit.Location = new System.Drawing.Point(650, 45);
            this.PhoneTypeIDLookUpEdit.Name = "PhoneTypeIDLookUpEdit";
            this.PhoneTypeIDLookUpEdit.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.PhoneTypeIDLookUpEdit.Properties.DisplayMember = "PhoneType";
            this.PhoneTypeIDLookUpEdit.Properties.NullText = "";
            this.PhoneTypeIDLookUpEdit.Properties.NullValuePrompt = "(Select)";
            this.PhoneTypeIDLookUpEdit.Properties.NullValuePromptShowForEmptyValue = true;
            this.PhoneTypeIDLookUpEdit.Properties.ValueMember = "PhoneTypeGUID";
            this.PhoneTypeIDLookUpEdit.Size = new System.Drawing.Size(114, 20);
            this.PhoneTypeIDLookUpEdit.StyleController = this.lcMain;
            this.PhoneTypeIDLookUpEdit.TabIndex = 4;
            //
            //PhoneNoTextEdit
            //
            this.PhoneNoTextEdit.Location = new System.Drawing.Point(650, 75);
            this.PhoneNoTextEdit.Name = "PhoneNoTextEdit";
            this.PhoneNoTextEdit.Size = new System.Drawing.Size(114, 20);
            this.PhoneNoTextEdit.StyleController = this.lcMain;
            this.PhoneNoTextEdit.TabIndex = 5;
            //
            //EmailAddressTextEdit
            //
            this.EmailAddressTextEdit.Location = new System.Drawing.Point(650, 105);
            this.EmailAddressTextEdit.Name = "EmailAddressTextEdit";
            this.EmailAddressTextEdit.Size = new System.Drawing.Size(114, 20);
            this.EmailAddressTextEdit.StyleController = this.lcMain;
            this.EmailAddressTextEdit.TabIndex = 6;
            //
            //Email_ReminderCheckEdit
            //
            this.Email_ReminderCheckEdit.Location = new System.Drawing.Point(774, 103);
            this.Email_ReminderCheckEdit.Name = "Email_ReminderCheckEdit";
            this.Email_ReminderCheckEdit.Properties.Caption = "Receive e-mail reminders";
            this.Email_ReminderCheckEdit.Size = new System.Drawing.Size(143, 19);
            this.Email_ReminderCheckEdit.StyleController = this.lcMain;
            this.Email_ReminderCheckEdit.TabIndex = 8;
            //
            //Phone_ReminderCheckEdit
            //
            this.Phone_ReminderCheckEdit.Location = new System.Drawing.Point(774, 74);
            this.Phone_ReminderCheckEdit.Name = "Phone_ReminderCheckEdit";
            this.Phone_ReminderCheckEdit.Properties.Caption = "Receive phone reminders";
            this.Phone_ReminderCheckEdit.Size = new System.Drawing.Size(143, 19);
            this.Phone_ReminderCheckEdit.StyleController = this.lcMain;
            this.Phone_ReminderCheckEdit.TabIndex = 9;
            //
            //SMS_ReminderCheckEdit
            //
            this.SMS_ReminderCheckEdit.Location = new System.Drawing.Point(774, 45);
            this.SMS_ReminderCheckEdit.Name = "SMS_ReminderCheckEdit";
            this.SMS_ReminderCheckEdit.Properties.Caption = "Receive SMS reminders";
            this.SMS_ReminderCheckEdit.Size = new System.Drawing.Size(143, 19);
            this.SMS_ReminderCheckEdit.StyleController = this.lcMain;
            this.SMS_ReminderCheckEdit.TabIndex = 7;
            //
            //LabelControl1
            //
            this.LabelControl1.Appearance.Image = global::vellaLix.UI.My.Resources.Resources.info_16;
            this.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft;
            this.LabelControl1.Appearance.Options.UseImage = true;
            this.LabelControl1.Appearance.Options.UseImageAlign = true;
            this.LabelControl1.Appearance.Options.UseTextOptions = true;
            this.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top;
            this.LabelControl1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap;
            this.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop;
            this.LabelControl1.Location = new System.Drawing.Point(12, 168);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(150, 39);
            this.LabelControl1.StyleController = this.lcMain;
            this.LabelControl1.TabIndex = 22;
            this.LabelControl1.Text = "Double-click existing Client name to cancel input and go to their record";
            //
            //MedicareReferenceNumberList
            //
            this.MedicareReferenceNumberList.Location = new System.Drawing.Point(803, 351);
            this.MedicareReferenceNumberList.MenuManager = this.bmLayoutOption;
            this.MedicareReferenceNumberList.Name = "MedicareReferenceNumberList";
            this.MedicareReferenceNumberList.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.MedicareReferenceNumberList.Properties.Items.AddRange(new object[] { "", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" });
            this.MedicareReferenceNumberList.Size = new System.Drawing.Size(114, 20);
            this.MedicareReferenceNumberList.StyleController = this.lcMain;
            this.MedicareReferenceNumberList.TabIndex = 50;
            //
            //ddPractitionerList
            //
            this.ddPractitionerList.EditValue = "";
            this.ddPractitionerList.Location = new System.Drawing.Point(523, 165);
            this.ddPractitionerList.Name = "ddPractitionerList";
            this.ddPractitionerList.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True;
            this.ddPractitionerList.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo),
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Edit...", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, global::vellaLix.UI.My.Resources.Resources.user_16, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", null, null, true)});
            this.ddPractitionerList.Properties.NullText = "<Select a Practitioner>";
            this.ddPractitionerList.Properties.PopupControl = this.ClientAccessPopup;
            this.ddPractitionerList.Size = new System.Drawing.Size(406, 22);
            this.ddPractitionerList.StyleController = this.lcMain;
            this.ddPractitionerList.TabIndex = 10;
            //
            //ClientAccessPopup
            //
            this.ClientAccessPopup.Location = new System.Drawing.Point(726, 13);
            this.ClientAccessPopup.Name = "ClientAccessPopup";
            this.ClientAccessPopup.Size = new System.Drawing.Size(200, 100);
            this.ClientAccessPopup.TabIndex = 236;
            //
            //ddGender
            //
            this.ddGender.EditValue = "";
            this.ddGender.Location = new System.Drawing.Point(352, 153);
            this.ddGender.Name = "ddGender";
            this.ddGender.Properties.AutoHeight = false;
            this.ddGender.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] { new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo) });
            this.ddGender.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.ImageComboBoxItem[] {
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("Male", "1", -1),
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("Female", "2", -1),
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("Indeterminate", "3", -1),
            new DevExpress.XtraEditors.Controls.ImageComboBoxItem("Unknown or Inadequately described", "9", -1)});
            this.ddGender.Size = new System.Drawing.Size(149, 20);
            this.ddGender.StyleController = this.lcMain;
            this.ddGender.TabIndex = 44;
            //
            //HealthFundNumberTextEdit
            //
            this.HealthFundNumberTextEdit.Location = new System.Drawing.Point(650, 441);
            this.HealthFundNumberTextEdit.MenuManager = this.bmLayoutOption;
            this.HealthFundNumberTextEdit.Name = "HealthFundNumberTextEdit";
            this.HealthFundNumberTextEdit.Size = new System.Drawing.Size(267, 20);
            this.HealthFundNumberTextEdit.StyleController = this.lcMain;
            this.HealthFundNumberTextEdit.TabIndex = 53;
            //
            //NDISNumberTextEdit
            //
            this.NDISNumberTextEdit.Location = new System.Drawing.Point(650, 471);
            this.NDISNumberTextEdit.MenuManager = this.bmLayoutOption;
            this.NDISNumberTextEdit.Name = "NDISNumberTextEdit";
            this.NDISNumberTextEdit.Size = new System.Drawing.Size(267, 20);
            this.NDISNumberTextEdit.StyleController = this.lcMain;
            this.NDISNumberTextEdit.TabIndex = 54;
            //
            //LayoutControlItem26
            //
            this.LayoutControlItem26.Control = this.lueHealthFund;
            this.LayoutControlItem26.CustomizationFormText = "Health Fund:";
            this.LayoutControlItem26.Location = new System.Drawing.Point(0, 241);
            this.LayoutControlItem26.Name = "LayoutControlItem26";
            this.LayoutControlItem26.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem26.Size = new System.Drawing.Size(215, 46);
            this.LayoutControlItem26.Text = "Health Fund:";
            this.LayoutControlItem26.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem26.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlGroupHIService
            //
            this.LayoutControlGroupHIService.CustomizationFormText = "Health Identifier Service";
            this.LayoutControlGroupHIService.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem22,
            this.EmptySpaceItem16,
            this.LayoutControlItem21,
            this.LayoutControlItem29,
            this.EmptySpaceItem18});
            this.LayoutControlGroupHIService.Location = new System.Drawing.Point(171, 361);
            this.LayoutControlGroupHIService.Name = "LayoutControlGroupHIService";
            this.LayoutControlGroupHIService.Size = new System.Drawing.Size(337, 84);
            this.LayoutControlGroupHIService.Text = "Health Identifier Service";
            //
            //LayoutControlItem22
            //
            this.LayoutControlItem22.Control = this.btnFindHealthIdentifier;
            this.LayoutControlItem22.ControlAlignment = System.Drawing.ContentAlignment.BottomCenter;
            this.LayoutControlItem22.CustomizationFormText = "LayoutControlItem22";
            this.LayoutControlItem22.FillControlToClientArea = false;
            this.LayoutControlItem22.Location = new System.Drawing.Point(240, 0);
            this.LayoutControlItem22.MinSize = new System.Drawing.Size(73, 26);
            this.LayoutControlItem22.Name = "LayoutControlItem22";
            this.LayoutControlItem22.Size = new System.Drawing.Size(73, 40);
            this.LayoutControlItem22.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem22.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem22.TextVisible = false;
            //
            //EmptySpaceItem16
            //
            this.EmptySpaceItem16.AllowHotTrack = false;
            this.EmptySpaceItem16.CustomizationFormText = "EmptySpaceItem16";
            this.EmptySpaceItem16.Location = new System.Drawing.Point(148, 0);
            this.EmptySpaceItem16.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem16.Name = "EmptySpaceItem16";
            this.EmptySpaceItem16.Size = new System.Drawing.Size(10, 40);
            this.EmptySpaceItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem16.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlItem21
            //
            this.LayoutControlItem21.Control = this.HealthIdentifierTextEdit;
            this.LayoutControlItem21.CustomizationFormText = "Health Identifier (IHI):";
            this.LayoutControlItem21.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem21.MaxSize = new System.Drawing.Size(0, 40);
            this.LayoutControlItem21.MinSize = new System.Drawing.Size(148, 40);
            this.LayoutControlItem21.Name = "LayoutControlItem21";
            this.LayoutControlItem21.Size = new System.Drawing.Size(148, 40);
            this.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem21.Text = "Health Identifier (IHI):";
            this.LayoutControlItem21.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem21.TextSize = new System.Drawing.Size(108, 13);
            //
            //LayoutControlItem29
            //
            this.LayoutControlItem29.Control = this.HealthIdentifierStatusTextEdit;
            this.LayoutControlItem29.CustomizationFormText = "Status:";
            this.LayoutControlItem29.FillControlToClientArea = false;
            this.LayoutControlItem29.Location = new System.Drawing.Point(158, 0);
            this.LayoutControlItem29.MinSize = new System.Drawing.Size(72, 20);
            this.LayoutControlItem29.Name = "LayoutControlItem29";
            this.LayoutControlItem29.Size = new System.Drawing.Size(72, 40);
            this.LayoutControlItem29.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.LayoutControlItem29.Text = "Status";
            this.LayoutControlItem29.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem29.TextSize = new System.Drawing.Size(108, 13);
            //
            //EmptySpaceItem18
            //
            this.EmptySpaceItem18.AllowHotTrack = false;
            this.EmptySpaceItem18.CustomizationFormText = "EmptySpaceItem18";
            this.EmptySpaceItem18.Location = new System.Drawing.Point(230, 0);
            this.EmptySpaceItem18.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem18.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem18.Name = "EmptySpaceItem18";
            this.EmptySpaceItem18.Size = new System.Drawing.Size(10, 40);
            this.EmptySpaceItem18.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem18.TextSize = new System.Drawing.Size(0, 0);
            //
            //lciPhoto
            //
            this.lciPhoto.Control = this.PictureEdit1;
            this.lciPhoto.CustomizationFormText = "Photo";
            this.lciPhoto.Location = new System.Drawing.Point(0, 0);
            this.lciPhoto.MaxSize = new System.Drawing.Size(128, 128);
            this.lciPhoto.MinSize = new System.Drawing.Size(128, 128);
            this.lciPhoto.Name = "lciPhoto";
            this.lciPhoto.Size = new System.Drawing.Size(154, 128);
            this.lciPhoto.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.lciPhoto.TextSize = new System.Drawing.Size(0, 0);
            this.lciPhoto.TextVisible = false;
            //
            //LayoutControlItem24
            //
            this.LayoutControlItem24.Control = this.lueOccupation;
            this.LayoutControlItem24.CustomizationFormText = "Occupation:";
            this.LayoutControlItem24.Location = new System.Drawing.Point(0, 184);
            this.LayoutControlItem24.Name = "LayoutControlItem24";
            this.LayoutControlItem24.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem24.Size = new System.Drawing.Size(308, 46);
            this.LayoutControlItem24.Text = "Occupation:";
            this.LayoutControlItem24.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem24.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlGroup4
            //
            this.LayoutControlGroup4.CustomizationFormText = "Reminders";
            this.LayoutControlGroup4.Location = new System.Drawing.Point(352, 0);
            this.LayoutControlGroup4.Name = "LayoutControlGroup4";
            this.LayoutControlGroup4.Size = new System.Drawing.Size(56, 127);
            this.LayoutControlGroup4.Text = "Reminders";
            //
            //lcgMain
            //
            this.lcgMain.CustomizationFormText = "LayoutControlGroup1";
            this.lcgMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.lcgMain.GroupBordersVisible = false;
            this.lcgMain.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.lcgColumn1,
            this.lcgColumn2});
            this.lcgMain.Location = new System.Drawing.Point(0, 0);
            this.lcgMain.Name = "Root";
            this.lcgMain.Size = new System.Drawing.Size(944, 519);
            this.lcgMain.TextVisible = false;
            //
            //lcgColumn1
            //
            this.lcgColumn1.CustomizationFormText = "Basic Information";
            this.lcgColumn1.GroupBordersVisible = false;
            this.lcgColumn1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.EmptySpaceItem4,
            this.lciPossibleMatchNote,
            this.LayoutControlItem4,
            this.EmptySpaceItem3,
            this.LayoutControlItem13,
            this.item2,
            this.LayoutControlGroup1,
            this.EmptySpaceItem2,
            this.LayoutControlItem34,
            this.EmptySpaceItem6});
            this.lcgColumn1.Location = new System.Drawing.Point(0, 0);
            this.lcgColumn1.Name = "lcgColumn1";
            this.lcgColumn1.Size = new System.Drawing.Size(508, 499);
            this.lcgColumn1.Text = "Basic Information";
            this.lcgColumn1.TextVisible = false;
            //
            //EmptySpaceItem4
            //
            this.EmptySpaceItem4.AllowHotTrack = false;
            this.EmptySpaceItem4.CustomizationFormText = "EmptySpaceItem4";
            this.EmptySpaceItem4.Location = new System.Drawing.Point(154, 0);
            this.EmptySpaceItem4.MaxSize = new System.Drawing.Size(17, 0);
            this.EmptySpaceItem4.MinSize = new System.Drawing.Size(17, 10);
            this.EmptySpaceItem4.Name = "EmptySpaceItem4";
            this.EmptySpaceItem4.ShowInCustomizationForm = false;
            this.EmptySpaceItem4.Size = new System.Drawing.Size(17, 413);
            this.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem4.TextSize = new System.Drawing.Size(0, 0);
            //
            //lciPossibleMatchNote
            //
            this.lciPossibleMatchNote.Control = this.LabelControl1;
            this.lciPossibleMatchNote.CustomizationFormText = "LayoutControlItem6";
            this.lciPossibleMatchNote.Location = new System.Drawing.Point(0, 156);
            this.lciPossibleMatchNote.Name = "lciPossibleMatchNote";
            this.lciPossibleMatchNote.ShowInCustomizationForm = false;
            this.lciPossibleMatchNote.Size = new System.Drawing.Size(154, 43);
            this.lciPossibleMatchNote.TextSize = new System.Drawing.Size(0, 0);
            this.lciPossibleMatchNote.TextVisible = false;
            //
            //LayoutControlItem4
            //
            this.LayoutControlItem4.Control = this.lstPossibleMatches;
            this.LayoutControlItem4.CustomizationFormText = "Possible Matches: (Clients already entered)";
            this.LayoutControlItem4.Location = new System.Drawing.Point(0, 40);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem4.Size = new System.Drawing.Size(154, 116);
            this.LayoutControlItem4.Text = "Possible Matches:";
            this.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(144, 13);
            //
            //EmptySpaceItem3
            //
            this.EmptySpaceItem3.AllowHotTrack = false;
            this.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3";
            this.EmptySpaceItem3.Location = new System.Drawing.Point(0, 199);
            this.EmptySpaceItem3.Name = "EmptySpaceItem3";
            this.EmptySpaceItem3.ShowInCustomizationForm = false;
            this.EmptySpaceItem3.Size = new System.Drawing.Size(154, 214);
            this.EmptySpaceItem3.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlItem13
            //
            this.LayoutControlItem13.Control = this.txtFriendlyClientID;
            this.LayoutControlItem13.CustomizationFormText = "Client ID (System generated):";
            this.LayoutControlItem13.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem13.Name = "LayoutControlItem13";
            this.LayoutControlItem13.Size = new System.Drawing.Size(154, 40);
            this.LayoutControlItem13.Text = "Client ID (System generated):";
            this.LayoutControlItem13.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(144, 13);
            //
            //item2
            //
            this.item2.CustomizationFormText = "Name and Demographics";
            this.item2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem10,
            this.LayoutControlItem28,
            this.LayoutControlItem6,
            this.LayoutControlItem1,
            this.LayoutControlItem23,
            this.LayoutControlItem2,
            this.LayoutControlItem3,
            this.LayoutControlItem25,
            this.EmptySpaceItem1});
            this.item2.Location = new System.Drawing.Point(171, 0);
            this.item2.Name = "item2";
            this.item2.Size = new System.Drawing.Size(337, 231);
            this.item2.Text = "Name and Demographics";
            //
            //LayoutControlItem10
            //
            this.LayoutControlItem10.Control = this.tePreferredName;
            this.LayoutControlItem10.CustomizationFormText = "Preferred Name:";
            this.LayoutControlItem10.Location = new System.Drawing.Point(154, 46);
            this.LayoutControlItem10.Name = "LayoutControlItem10";
            this.LayoutControlItem10.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem10.Size = new System.Drawing.Size(159, 46);
            this.LayoutControlItem10.Text = "Preferred Name:";
            this.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem28
            //
            this.LayoutControlItem28.Control = this.ddGender;
            this.LayoutControlItem28.CustomizationFormText = "Gender:";
            this.LayoutControlItem28.Location = new System.Drawing.Point(154, 92);
            this.LayoutControlItem28.Name = "LayoutControlItem28";
            this.LayoutControlItem28.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem28.Size = new System.Drawing.Size(159, 46);
            this.LayoutControlItem28.Text = "Gender:";
            this.LayoutControlItem28.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem28.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem6
            //
            this.LayoutControlItem6.Control = this.lueMaritalStatus;
            this.LayoutControlItem6.CustomizationFormText = "Marital Status:";
            this.LayoutControlItem6.Location = new System.Drawing.Point(0, 138);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem6.Size = new System.Drawing.Size(154, 46);
            this.LayoutControlItem6.Text = "Marital Status:";
            this.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem1
            //
            this.LayoutControlItem1.Control = this.FirstNameTextEdit;
            this.LayoutControlItem1.CustomizationFormText = "First Name";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem1.Size = new System.Drawing.Size(154, 46);
            this.LayoutControlItem1.Text = "First Name:*";
            this.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem23
            //
            this.LayoutControlItem23.Control = this.lueTitle;
            this.LayoutControlItem23.CustomizationFormText = "Title:";
            this.LayoutControlItem23.Location = new System.Drawing.Point(0, 46);
            this.LayoutControlItem23.Name = "LayoutControlItem23";
            this.LayoutControlItem23.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem23.Size = new System.Drawing.Size(154, 46);
            this.LayoutControlItem23.Text = "Title:";
            this.LayoutControlItem23.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem23.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem2
            //
            this.LayoutControlItem2.Control = this.LastNameTextEdit;
            this.LayoutControlItem2.CustomizationFormText = "Last Name";
            this.LayoutControlItem2.Location = new System.Drawing.Point(154, 0);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem2.Size = new System.Drawing.Size(159, 46);
            this.LayoutControlItem2.Text = "Last Name:*";
            this.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem3
            //
            this.LayoutControlItem3.Control = this.deBirthdate;
            this.LayoutControlItem3.CustomizationFormText = "Birth Date:";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 92);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem3.Size = new System.Drawing.Size(154, 46);
            this.LayoutControlItem3.Text = "Birth Date:";
            this.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem25
            //
            this.LayoutControlItem25.Control = this.lueEthnicity;
            this.LayoutControlItem25.CustomizationFormText = "Ethnicity:";
            this.LayoutControlItem25.Location = new System.Drawing.Point(154, 138);
            this.LayoutControlItem25.Name = "LayoutControlItem25";
            this.LayoutControlItem25.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem25.Size = new System.Drawing.Size(159, 46);
            this.LayoutControlItem25.Text = "Ethnicity:";
            this.LayoutControlItem25.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem25.TextSize = new System.Drawing.Size(144, 13);
            //
            //EmptySpaceItem1
            //
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new System.Drawing.Point(0, 184);
            this.EmptySpaceItem1.MaxSize = new System.Drawing.Size(313, 5);
            this.EmptySpaceItem1.MinSize = new System.Drawing.Size(10, 5);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(313, 5);
            this.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlGroup1
            //
            this.LayoutControlGroup1.CustomizationFormText = "Address";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem11,
            this.LayoutControlItem12,
            this.LayoutControlItem19});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(171, 231);
            this.LayoutControlGroup1.Name = "LayoutControlGroup1";
            this.LayoutControlGroup1.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Auto;
            this.LayoutControlGroup1.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Auto;
            this.LayoutControlGroup1.Size = new System.Drawing.Size(337, 182);
            this.LayoutControlGroup1.Text = "Address";
            //
            //LayoutControlItem11
            //
            this.LayoutControlItem11.Control = this.teAddressLine1;
            this.LayoutControlItem11.CustomizationFormText = "Address Line 1";
            this.LayoutControlItem11.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.CompletelyHide;
            this.LayoutControlItem11.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.CompletelyHide;
            this.LayoutControlItem11.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem11.Size = new System.Drawing.Size(313, 46);
            this.LayoutControlItem11.Text = "Address Line 1";
            this.LayoutControlItem11.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem12
            //
            this.LayoutControlItem12.Control = this.teAddressLine2;
            this.LayoutControlItem12.CustomizationFormText = "Address Line 2";
            this.LayoutControlItem12.Location = new System.Drawing.Point(0, 46);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.CompletelyHide;
            this.LayoutControlItem12.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.CompletelyHide;
            this.LayoutControlItem12.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem12.Size = new System.Drawing.Size(313, 46);
            this.LayoutControlItem12.Text = "Address Line 2";
            this.LayoutControlItem12.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem19
            //
            this.LayoutControlItem19.Control = this.lueSuburb;
            this.LayoutControlItem19.CustomizationFormText = "Suburb";
            this.LayoutControlItem19.Location = new System.Drawing.Point(0, 92);
            this.LayoutControlItem19.Name = "LayoutControlItem19";
            this.LayoutControlItem19.OptionsCustomization.AllowDrag = DevExpress.XtraLayout.ItemDragDropMode.Auto;
            this.LayoutControlItem19.OptionsCustomization.AllowDrop = DevExpress.XtraLayout.ItemDragDropMode.Auto;
            this.LayoutControlItem19.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem19.Size = new System.Drawing.Size(313, 48);
            this.LayoutControlItem19.Text = "Suburb";
            this.LayoutControlItem19.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem19.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem19.TextSize = new System.Drawing.Size(34, 13);
            this.LayoutControlItem19.TextToControlDistance = 5;
            //
            //EmptySpaceItem2
            //
            this.EmptySpaceItem2.AllowHotTrack = false;
            this.EmptySpaceItem2.Location = new System.Drawing.Point(0, 413);
            this.EmptySpaceItem2.Name = "EmptySpaceItem2";
            this.EmptySpaceItem2.Size = new System.Drawing.Size(171, 86);
            this.EmptySpaceItem2.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlItem34
            //
            this.LayoutControlItem34.Control = this.ddReferredByClient;
            this.LayoutControlItem34.Location = new System.Drawing.Point(171, 457);
            this.LayoutControlItem34.Name = "LayoutControlItem34";
            this.LayoutControlItem34.Size = new System.Drawing.Size(337, 42);
            this.LayoutControlItem34.Text = "Referred by (Client):";
            this.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem34.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem34.TextSize = new System.Drawing.Size(100, 13);
            this.LayoutControlItem34.TextToControlDistance = 5;
            //
            //EmptySpaceItem6
            //
            this.EmptySpaceItem6.AllowHotTrack = false;
            this.EmptySpaceItem6.Location = new System.Drawing.Point(171, 413);
            this.EmptySpaceItem6.Name = "EmptySpaceItem6";
            this.EmptySpaceItem6.Size = new System.Drawing.Size(337, 44);
            this.EmptySpaceItem6.TextSize = new System.Drawing.Size(0, 0);
            //
            //lcgColumn2
            //
            this.lcgColumn2.CustomizationFormText = "Additional Information";
            this.lcgColumn2.GroupBordersVisible = false;
            this.lcgColumn2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem16,
            this.LayoutControlItem15,
            this.item0,
            this.item1});
            this.lcgColumn2.Location = new System.Drawing.Point(508, 0);
            this.lcgColumn2.Name = "lcgColumn2";
            this.lcgColumn2.Size = new System.Drawing.Size(416, 499);
            this.lcgColumn2.Text = "Additional Information";
            this.lcgColumn2.TextVisible = false;
            //
            //LayoutControlItem16
            //
            this.LayoutControlItem16.Control = this.ddPractitionerList;
            this.LayoutControlItem16.CustomizationFormText = "Practitioner:";
            this.LayoutControlItem16.Location = new System.Drawing.Point(0, 132);
            this.LayoutControlItem16.Name = "LayoutControlItem16";
            this.LayoutControlItem16.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem16.Size = new System.Drawing.Size(416, 50);
            this.LayoutControlItem16.Text = "Practitioner:";
            this.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem16.TextSize = new System.Drawing.Size(59, 13);
            this.LayoutControlItem16.TextToControlDistance = 5;
            //
            //LayoutControlItem15
            //
            this.LayoutControlItem15.Control = this.ddReferral;
            this.LayoutControlItem15.CustomizationFormText = "Referral:";
            this.LayoutControlItem15.Location = new System.Drawing.Point(0, 182);
            this.LayoutControlItem15.Name = "LayoutControlItem15";
            this.LayoutControlItem15.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem15.Size = new System.Drawing.Size(416, 48);
            this.LayoutControlItem15.Text = "Referral:";
            this.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem15.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem15.TextSize = new System.Drawing.Size(43, 13);
            this.LayoutControlItem15.TextToControlDistance = 5;
            //
            //item0
            //
            this.item0.CustomizationFormText = "Contact Details";
            this.item0.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem7,
            this.LayoutControlItem8,
            this.LayoutControlItem9,
            this.lciSMSReminder,
            this.lciPhoneReminder,
            this.lciEmailReminder});
            this.item0.Location = new System.Drawing.Point(0, 0);
            this.item0.Name = "item0";
            this.item0.Size = new System.Drawing.Size(416, 132);
            this.item0.Text = "Contact Details";
            //
            //LayoutControlItem7
            //
            this.LayoutControlItem7.Control = this.PhoneTypeIDLookUpEdit;
            this.LayoutControlItem7.CustomizationFormText = "Phone Type";
            this.LayoutControlItem7.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem7.Size = new System.Drawing.Size(239, 30);
            this.LayoutControlItem7.Text = "Phone Type:";
            this.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(110, 20);
            this.LayoutControlItem7.TextToControlDistance = 5;
            //
            //LayoutControlItem8
            //
            this.LayoutControlItem8.Control = this.PhoneNoTextEdit;
            this.LayoutControlItem8.CustomizationFormText = "Phone Number";
            this.LayoutControlItem8.Location = new System.Drawing.Point(0, 30);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem8.Size = new System.Drawing.Size(239, 30);
            this.LayoutControlItem8.Text = "Phone Number:";
            this.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(110, 20);
            this.LayoutControlItem8.TextToControlDistance = 5;
            //
            //LayoutControlItem9
            //
            this.LayoutControlItem9.Control = this.EmailAddressTextEdit;
            this.LayoutControlItem9.CustomizationFormText = "E-mail Address";
            this.LayoutControlItem9.Location = new System.Drawing.Point(0, 60);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem9.Size = new System.Drawing.Size(239, 30);
            this.LayoutControlItem9.Text = "E-mail Address:";
            this.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(110, 20);
            this.LayoutControlItem9.TextToControlDistance = 5;
            //
            //lciSMSReminder
            //
            this.lciSMSReminder.Control = this.SMS_ReminderCheckEdit;
            this.lciSMSReminder.CustomizationFormText = "SMS Reminder";
            this.lciSMSReminder.Location = new System.Drawing.Point(239, 0);
            this.lciSMSReminder.Name = "lciSMSReminder";
            this.lciSMSReminder.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.lciSMSReminder.Size = new System.Drawing.Size(153, 29);
            this.lciSMSReminder.TextSize = new System.Drawing.Size(0, 0);
            this.lciSMSReminder.TextVisible = false;
            //
            //lciPhoneReminder
            //
            this.lciPhoneReminder.Control = this.Phone_ReminderCheckEdit;
            this.lciPhoneReminder.CustomizationFormText = "Phone Reminder";
            this.lciPhoneReminder.Location = new System.Drawing.Point(239, 29);
            this.lciPhoneReminder.Name = "lciPhoneReminder";
            this.lciPhoneReminder.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.lciPhoneReminder.Size = new System.Drawing.Size(153, 29);
            this.lciPhoneReminder.TextSize = new System.Drawing.Size(0, 0);
            this.lciPhoneReminder.TextVisible = false;
            //
            //lciEmailReminder
            //
            this.lciEmailReminder.Control = this.Email_ReminderCheckEdit;
            this.lciEmailReminder.CustomizationFormText = "E-mail Reminder";
            this.lciEmailReminder.Location = new System.Drawing.Point(239, 58);
            this.lciEmailReminder.Name = "lciEmailReminder";
            this.lciEmailReminder.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.lciEmailReminder.Size = new System.Drawing.Size(153, 32);
            this.lciEmailReminder.TextSize = new System.Drawing.Size(0, 0);
            this.lciEmailReminder.TextVisible = false;
            //
            //item1
            //
            this.item1.CustomizationFormText = "Billing";
            this.item1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem20,
            this.MedicareNumberLayoutItem,
            this.MedicareExpiryDateLayoutItem,
            this.DVANumberLayoutItem,
            this.LayoutControlItem30,
            this.LayoutControlItem27,
            this.LayoutControlItem31,
            this.LayoutControlItem32});
            this.item1.Location = new System.Drawing.Point(0, 230);
            this.item1.Name = "item1";
            this.item1.Size = new System.Drawing.Size(416, 269);
            this.item1.Text = "Billing";
            //
            //LayoutControlItem20
            //
            this.LayoutControlItem20.Control = this.ThirdPartyBillLookupEdit;
            this.LayoutControlItem20.CustomizationFormText = "Bill To:";
            this.LayoutControlItem20.Location = new System.Drawing.Point(0, 46);
            this.LayoutControlItem20.Name = "LayoutControlItem20";
            this.LayoutControlItem20.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem20.Size = new System.Drawing.Size(392, 30);
            this.LayoutControlItem20.Text = "Bill To:";
            this.LayoutControlItem20.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem20.TextSize = new System.Drawing.Size(110, 20);
            this.LayoutControlItem20.TextToControlDistance = 5;
            //
            //MedicareNumberLayoutItem
            //
            this.MedicareNumberLayoutItem.Control = this.MedicareNumberTextEdit;
            this.MedicareNumberLayoutItem.CustomizationFormText = "Medicare No.";
            this.MedicareNumberLayoutItem.Location = new System.Drawing.Point(0, 76);
            this.MedicareNumberLayoutItem.Name = "MedicareNumberLayoutItem";
            this.MedicareNumberLayoutItem.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.MedicareNumberLayoutItem.Size = new System.Drawing.Size(259, 30);
            this.MedicareNumberLayoutItem.Text = "Medicare No.";
            this.MedicareNumberLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.MedicareNumberLayoutItem.TextSize = new System.Drawing.Size(110, 20);
            this.MedicareNumberLayoutItem.TextToControlDistance = 5;
            //
            //MedicareExpiryDateLayoutItem
            //
            this.MedicareExpiryDateLayoutItem.Control = this.MedicareExpiryDate;
            this.MedicareExpiryDateLayoutItem.CustomizationFormText = "Medicare Expiry Date";
            this.MedicareExpiryDateLayoutItem.Location = new System.Drawing.Point(0, 106);
            this.MedicareExpiryDateLayoutItem.Name = "MedicareExpiryDateLayoutItem";
            this.MedicareExpiryDateLayoutItem.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.MedicareExpiryDateLayoutItem.Size = new System.Drawing.Size(392, 30);
            this.MedicareExpiryDateLayoutItem.Text = "Medicare Expiry Date";
            this.MedicareExpiryDateLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.MedicareExpiryDateLayoutItem.TextSize = new System.Drawing.Size(110, 20);
            this.MedicareExpiryDateLayoutItem.TextToControlDistance = 5;
            //
            //DVANumberLayoutItem
            //
            this.DVANumberLayoutItem.Control = this.DVANumberTextEdit;
            this.DVANumberLayoutItem.CustomizationFormText = "DVA Number";
            this.DVANumberLayoutItem.Location = new System.Drawing.Point(0, 136);
            this.DVANumberLayoutItem.Name = "DVANumberLayoutItem";
            this.DVANumberLayoutItem.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.DVANumberLayoutItem.Size = new System.Drawing.Size(392, 30);
            this.DVANumberLayoutItem.Text = "DVA Number";
            this.DVANumberLayoutItem.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.DVANumberLayoutItem.TextSize = new System.Drawing.Size(110, 20);
            this.DVANumberLayoutItem.TextToControlDistance = 5;
            //
            //LayoutControlItem30
            //
            this.LayoutControlItem30.Control = this.MedicareReferenceNumberList;
            this.LayoutControlItem30.CustomizationFormText = "/";
            this.LayoutControlItem30.Location = new System.Drawing.Point(259, 76);
            this.LayoutControlItem30.Name = "LayoutControlItem30";
            this.LayoutControlItem30.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem30.Size = new System.Drawing.Size(133, 30);
            this.LayoutControlItem30.Text = "/";
            this.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize;
            this.LayoutControlItem30.TextSize = new System.Drawing.Size(4, 13);
            this.LayoutControlItem30.TextToControlDistance = 5;
            //
            //LayoutControlItem27
            //
            this.LayoutControlItem27.Control = this.luePaymentType;
            this.LayoutControlItem27.CustomizationFormText = "Preferred Payment Type:";
            this.LayoutControlItem27.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem27.Name = "LayoutControlItem27";
            this.LayoutControlItem27.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem27.Size = new System.Drawing.Size(392, 46);
            this.LayoutControlItem27.Text = "Preferred Payment Type:";
            this.LayoutControlItem27.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem27.TextSize = new System.Drawing.Size(144, 13);
            //
            //LayoutControlItem31
            //
            this.LayoutControlItem31.Control = this.HealthFundNumberTextEdit;
            this.LayoutControlItem31.Location = new System.Drawing.Point(0, 166);
            this.LayoutControlItem31.Name = "LayoutControlItem31";
            this.LayoutControlItem31.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem31.Size = new System.Drawing.Size(392, 30);
            this.LayoutControlItem31.Text = "Health Fund Number";
            this.LayoutControlItem31.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem31.TextLocation = DevExpress.Utils.Locations.Left;
            this.LayoutControlItem31.TextSize = new System.Drawing.Size(110, 13);
            this.LayoutControlItem31.TextToControlDistance = 5;
            //
            //LayoutControlItem32
            //
            this.LayoutControlItem32.Control = this.NDISNumberTextEdit;
            this.LayoutControlItem32.Location = new System.Drawing.Point(0, 196);
            this.LayoutControlItem32.Name = "LayoutControlItem32";
            this.LayoutControlItem32.Padding = new DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5);
            this.LayoutControlItem32.Size = new System.Drawing.Size(392, 31);
            this.LayoutControlItem32.Text = "NDIS Number";
            this.LayoutControlItem32.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem32.TextSize = new System.Drawing.Size(110, 20);
            this.LayoutControlItem32.TextToControlDistance = 5;
            //
            //panelBottom
            //
            this.panelBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
            this.panelBottom.Controls.Add(this.lcBottom);
            this.panelBottom.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panelBottom.Location = new System.Drawing.Point(0, 573);
            this.panelBottom.Name = "panelBottom";
            this.panelBottom.Size = new System.Drawing.Size(944, 45);
            this.panelBottom.TabIndex = 26;
            //
            //lcBottom
            //
            this.lcBottom.AllowCustomization = false;
            this.lcBottom.AutoScroll = false;
            this.lcBottom.Controls.Add(this.ddbLayout);
            this.lcBottom.Controls.Add(this.btnCancel);
            this.lcBottom.Controls.Add(this.btnOK);
            this.lcBottom.Dock = System.Windows.Forms.DockStyle.Fill;
            this.lcBottom.Location = new System.Drawing.Point(0, 0);
            this.lcBottom.Name = "lcBottom";
            this.lcBottom.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(761, 382, 250, 350);
            this.lcBottom.Root = this.LayoutControlGroup2;
            this.lcBottom.Size = new System.Drawing.Size(944, 45);
            this.lcBottom.TabIndex = 0;
            this.lcBottom.Text = "LayoutControl1";
            //
            //ddbLayout
            //
            this.ddbLayout.DropDownControl = this.pmLayoutOption;
            this.ddbLayout.Image = (System.Drawing.Image)resources.GetObject("ddbLayout.Image");
            this.ddbLayout.Location = new System.Drawing.Point(14, 2);
            this.ddbLayout.Name = "ddbLayout";
            this.ddbLayout.Size = new System.Drawing.Size(163, 24);
            this.ddbLayout.StyleController = this.lcBottom;
            this.ddbLayout.TabIndex = 29;
            this.ddbLayout.Text = "Customize Layout";
            //
            //pmLayoutOption
            //
            this.pmLayoutOption.LinksPersistInfo.AddRange(new DevExpress.XtraBars.LinkPersistInfo[] {
            new DevExpress.XtraBars.LinkPersistInfo(this.bbiSaveLayout, true),
            new DevExpress.XtraBars.LinkPersistInfo(this.bbiSaveAsDefaultLayout),
            new DevExpress.XtraBars.LinkPersistInfo(this.bbiResetlayout, true)});
            this.pmLayoutOption.Manager = this.bmLayoutOption;
            this.pmLayoutOption.Name = "pmLayoutOption";
            //
            //btnCancel
            //
            this.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.btnCancel.Image = global::vellaLix.UI.My.Resources.Resources.cancel_16;
            this.btnCancel.Location = new System.Drawing.Point(843, 2);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new System.Drawing.Size(87, 22);
            this.btnCancel.StyleController = this.lcBottom;
            this.btnCancel.TabIndex = 27;
            this.btnCancel.Text = "&Cancel";
            //
            //btnOK
            //
            this.btnOK.Image = global::vellaLix.UI.My.Resources.Resources.ok_16;
            this.btnOK.Location = new System.Drawing.Point(690, 2);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(137, 22);
            this.btnOK.StyleController = this.lcBottom;
            this.btnOK.TabIndex = 27;
            this.btnOK.Text = "&OK";
            //
            //LayoutControlGroup2
            //
            this.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2";
            this.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup2.GroupBordersVisible = false;
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem5,
            this.LayoutControlItem14,
            this.EmptySpaceItem5,
            this.EmptySpaceItem20,
            this.EmptySpaceItem21,
            this.EmptySpaceItem22,
            this.LayoutControlItem18});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup2.Name = "Root";
            this.LayoutControlGroup2.Padding = new DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0);
            this.LayoutControlGroup2.Size = new System.Drawing.Size(944, 45);
            this.LayoutControlGroup2.TextVisible = false;
            //
            //LayoutControlItem5
            //
            this.LayoutControlItem5.Control = this.btnOK;
            this.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5";
            this.LayoutControlItem5.Location = new System.Drawing.Point(688, 0);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(141, 45);
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem5.TextVisible = false;
            //
            //LayoutControlItem14
            //
            this.LayoutControlItem14.Control = this.btnCancel;
            this.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14";
            this.LayoutControlItem14.Location = new System.Drawing.Point(841, 0);
            this.LayoutControlItem14.Name = "LayoutControlItem14";
            this.LayoutControlItem14.Size = new System.Drawing.Size(91, 45);
            this.LayoutControlItem14.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem14.TextVisible = false;
            //
            //EmptySpaceItem5
            //
            this.EmptySpaceItem5.AllowHotTrack = false;
            this.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem5";
            this.EmptySpaceItem5.Location = new System.Drawing.Point(0, 0);
            this.EmptySpaceItem5.Name = "EmptySpaceItem5";
            this.EmptySpaceItem5.Size = new System.Drawing.Size(12, 45);
            this.EmptySpaceItem5.TextSize = new System.Drawing.Size(0, 0);
            //
            //EmptySpaceItem20
            //
            this.EmptySpaceItem20.AllowHotTrack = false;
            this.EmptySpaceItem20.CustomizationFormText = "EmptySpaceItem20";
            this.EmptySpaceItem20.Location = new System.Drawing.Point(179, 0);
            this.EmptySpaceItem20.Name = "EmptySpaceItem20";
            this.EmptySpaceItem20.Size = new System.Drawing.Size(509, 45);
            this.EmptySpaceItem20.TextSize = new System.Drawing.Size(0, 0);
            //
            //EmptySpaceItem21
            //
            this.EmptySpaceItem21.AllowHotTrack = false;
            this.EmptySpaceItem21.CustomizationFormText = "EmptySpaceItem21";
            this.EmptySpaceItem21.Location = new System.Drawing.Point(932, 0);
            this.EmptySpaceItem21.Name = "EmptySpaceItem21";
            this.EmptySpaceItem21.Size = new System.Drawing.Size(12, 45);
            this.EmptySpaceItem21.TextSize = new System.Drawing.Size(0, 0);
            //
            //EmptySpaceItem22
            //
            this.EmptySpaceItem22.AllowHotTrack = false;
            this.EmptySpaceItem22.CustomizationFormText = "EmptySpaceItem22";
            this.EmptySpaceItem22.Location = new System.Drawing.Point(829, 0);
            this.EmptySpaceItem22.Name = "EmptySpaceItem22";
            this.EmptySpaceItem22.Size = new System.Drawing.Size(12, 45);
            this.EmptySpaceItem22.TextSize = new System.Drawing.Size(0, 0);
            //
            //LayoutControlItem18
            //
            this.LayoutControlItem18.Control = this.ddbLayout;
            this.LayoutControlItem18.CustomizationFormText = "LayoutControlItem18";
            this.LayoutControlItem18.Location = new System.Drawing.Point(12, 0);
            this.LayoutControlItem18.Name = "LayoutControlItem18";
            this.LayoutControlItem18.Size = new System.Drawing.Size(167, 45);
            this.LayoutControlItem18.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem18.TextVisible = false;
            //
            //panelTop
            //
            this.panelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder;
            this.panelTop.Controls.Add(this.layoutTop);
            this.panelTop.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelTop.Location = new System.Drawing.Point(0, 0);
            this.panelTop.Name = "panelTop";
            this.panelTop.Size = new System.Drawing.Size(944, 54);
            this.panelTop.TabIndex = 27;
            //
            //layoutTop
            //
            this.layoutTop.AutoScroll = false;
            this.layoutTop.Controls.Add(this.ClientAccessPopup);
            this.layoutTop.Controls.Add(this.labelTitle);
            this.layoutTop.Dock = System.Windows.Forms.DockStyle.Fill;
            this.layoutTop.Location = new System.Drawing.Point(0, 0);
            this.layoutTop.Name = "layoutTop";
            this.layoutTop.Root = this.LayoutControlGroup3;
            this.layoutTop.Size = new System.Drawing.Size(944, 54);
            this.layoutTop.TabIndex = 0;
            this.layoutTop.Text = "LayoutControl1";
            //
            //labelTitle
            //
            this.labelTitle.Appearance.Font = new System.Drawing.Font("Tahoma", 16f);
            this.labelTitle.Appearance.ForeColor = System.Drawing.Color.DimGray;
            this.labelTitle.Appearance.Options.UseFont = true;
            this.labelTitle.Appearance.Options.UseForeColor = true;
            this.labelTitle.Location = new System.Drawing.Point(12, 7);
            this.labelTitle.Name = "labelTitle";
            this.labelTitle.Size = new System.Drawing.Size(101, 25);
            this.labelTitle.StyleController = this.layoutTop;
            this.labelTitle.TabIndex = 29;
            this.labelTitle.Text = "New Client";
            //
            //LayoutControlGroup3
            //
            this.LayoutControlGroup3.CustomizationFormText = "Root";
            this.LayoutControlGroup3.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True;
            this.LayoutControlGroup3.GroupBordersVisible = false;
            this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {
            this.LayoutControlItem17,
            this.SimpleSeparator1,
            this.EmptySpaceItem9});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlGroup3.Name = "Root";
            this.LayoutControlGroup3.Padding = new DevExpress.XtraLayout.Utils.Padding(10, 5, 5, 10);
            this.LayoutControlGroup3.Size = new System.Drawing.Size(944, 56);
            this.LayoutControlGroup3.TextVisible = false;
            //
            //LayoutControlItem17
            //
            this.LayoutControlItem17.Control = this.labelTitle;
            this.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17";
            this.LayoutControlItem17.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem17.Name = "LayoutControlItem17";
            this.LayoutControlItem17.Size = new System.Drawing.Size(929, 29);
            this.LayoutControlItem17.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem17.TextVisible = false;
            //
            //SimpleSeparator1
            //
            this.SimpleSeparator1.AllowHotTrack = false;
            this.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1";
            this.SimpleSeparator1.Location = new System.Drawing.Point(0, 39);
            this.SimpleSeparator1.Name = "SimpleSeparator1";
            this.SimpleSeparator1.Size = new System.Drawing.Size(929, 2);
            //
            //EmptySpaceItem9
            //
            this.EmptySpaceItem9.AllowHotTrack = false;
            this.EmptySpaceItem9.CustomizationFormText = "EmptySpaceItem9";
            this.EmptySpaceItem9.Location = new System.Drawing.Point(0, 29);
            this.EmptySpaceItem9.MaxSize = new System.Drawing.Size(0, 10);
            this.EmptySpaceItem9.MinSize = new System.Drawing.Size(10, 10);
            this.EmptySpaceItem9.Name = "EmptySpaceItem9";
            this.EmptySpaceItem9.Size = new System.Drawing.Size(929, 10);
            this.EmptySpaceItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom;
            this.EmptySpaceItem9.TextSize = new System.Drawing.Size(0, 0);
            //
            //hiLookup
            //
            this.hiLookup.DOBControl = null;
            this.hiLookup.DVANumberControl = null;
            this.hiLookup.FirstNameControl = null;
            this.hiLookup.GenderControl = null;
            this.hiLookup.HealthFundNumberControl = null;
            this.hiLookup.LastNameControl = null;
            this.hiLookup.MedicareIRNControl = null;
            this.hiLookup.MedicareNumberControl = null;
            this.hiLookup.NDISNumberControl = null;
            this.hiLookup.PractitionerControl = null;
            //
            //ErrorProvider
            //
            this.ErrorProvider.ContainerControl = this;
            //
            //ClientNew
            //
            this.ClientSize = new System.Drawing.Size(944, 618);
            this.Controls.Add(this.lcMain);
            this.Controls.Add(this.panelTop);
            this.Controls.Add(this.panelBottom);
            this.Controls.Add(this.barDockControlLeft);
            this.Controls.Add(this.barDockControlRight);
            this.Controls.Add(this.barDockControlBottom);
            this.Controls.Add(this.barDockControlTop);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "ClientNew";
            this.Text = "Add a Client";
            ((System.ComponentModel.ISupportInitialize)this.lcMain).EndInit();
            this.lcMain.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.ddReferredByClient.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.bmLayoutOption).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.RepositoryItemTextEdit1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ThirdPartyBillLookupEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.DVANumberTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareExpiryDate.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareNumberTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthIdentifierStatusTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthIdentifierTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddReferral.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.luePaymentType.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueHealthFund.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueEthnicity.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueOccupation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueTitle.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueSuburb.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.teAddressLine2.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.teAddressLine1.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.tePreferredName.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lueMaritalStatus.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.deBirthdate.Properties.CalendarTimeProperties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.deBirthdate.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.FirstNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtFriendlyClientID.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LastNameTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PictureEdit1.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lstPossibleMatches).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PhoneTypeIDLookUpEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.PhoneNoTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmailAddressTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.Email_ReminderCheckEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.Phone_ReminderCheckEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SMS_ReminderCheckEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareReferenceNumberList.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddPractitionerList.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ClientAccessPopup).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddGender.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.HealthFundNumberTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.NDISNumberTextEdit.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem26).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroupHIService).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem22).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem16).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem21).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem29).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem18).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPhoto).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem24).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgMain).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgColumn1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPossibleMatchNote).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.item2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem28).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem23).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem25).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem19).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem34).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lcgColumn2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.item0).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lciSMSReminder).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lciPhoneReminder).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.lciEmailReminder).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.item1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem20).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareNumberLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.MedicareExpiryDateLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.DVANumberLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem30).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem27).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem31).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem32).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.panelBottom).EndInit();
            this.panelBottom.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.lcBottom).EndInit();
            this.lcBottom.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.pmLayoutOption).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem20).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem21).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem22).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.panelTop).EndInit();
            this.panelTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.layoutTop).EndInit();
            this.layoutTop.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.SimpleSeparator1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ErrorProvider).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
