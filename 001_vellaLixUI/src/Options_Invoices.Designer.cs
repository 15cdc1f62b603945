using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraLayout;
using Microsoft.VisualBasic.CompilerServices;
using vellaLix.MPPresenter;
using vellaLix.UI.My;

namespace vellaLix.UI
{
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated]
    public class Options_Invoices : DevExpress.XtraEditors.XtraUserControl, vellaLix.MPPresenter.IOptionsBase, vellaLix.MPPresenter.IOptions_Invoices
    {
        private const int UpdateTransactionIDPermission = 5008;

        private System.ComponentModel.IContainer _components;
        private DevExpress.XtraEditors.CheckEdit _chkWatermark;
        private DevExpress.XtraEditors.TextEdit _txtWatermark;
        private DevExpress.XtraEditors.SimpleButton _btnChangePaymentNo;
        private DevExpress.XtraEditors.SimpleButton _btnChangeInvoiceNo;
        private DevExpress.XtraEditors.ButtonEdit _txtPracticeLogo;
        private DevExpress.XtraLayout.LayoutControl _LayoutControl1;
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup1;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem8;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem9;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem5;
        private DevExpress.XtraLayout.LayoutControlGroup _layoutgrpInvoiceNumbering;
        private DevExpress.XtraLayout.TabbedControlGroup _TabbedControlGroup1;
        private DevExpress.XtraLayout.LayoutControlGroup _layoutGroupSameNumbers;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem11;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem13;
        private DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit _ddApply;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn1;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn2;
        private DevExpress.XtraGrid.Columns.GridColumn _GridColumn3;
        private DevExpress.XtraGrid.Columns.GridColumn _btnApply;
        private DevExpress.XtraEditors.ButtonEdit _btnPaymentTemplate;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem12;
        private DevExpress.XtraEditors.CheckEdit _chkUseDiffInvNosPerLocation;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem15;
        private DevExpress.XtraEditors.CheckEdit _chkAllowInvoicePriceEditing;
        private DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider _DxErrorProvider1;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem16;
        private DevExpress.XtraEditors.LookUpEdit _ddLocation;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem10;
        private DevExpress.XtraEditors.ComboBoxEdit _ddThirdPartyInvoice;
        private DevExpress.XtraEditors.ComboBoxEdit _ddStandardInvoice;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem1;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem2;
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup2;
        private DevExpress.XtraEditors.CheckEdit _chkInvoicePrintedConfirmation;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem4;
        private DevExpress.XtraEditors.ButtonEdit _btnInvoiceTemplateLocation;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem3;
        private DevExpress.XtraEditors.CheckEdit _chkMultipleClientsPerThirdPartyInvoice;
        private DevExpress.XtraLayout.LayoutControlItem _chkMultipleClientsPerInvoiceLayoutItem;
        private DevExpress.XtraEditors.CheckEdit _chkInvoicesUseClientID;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem17;
        private DevExpress.XtraEditors.TextEdit _txtMYOBDepositAccNo;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem18;
        private DevExpress.XtraLayout.EmptySpaceItem _EmptySpaceItem1;
        private DevExpress.XtraEditors.SimpleButton _btnChangeRefundNo;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem7;
        private DevExpress.XtraEditors.ButtonEdit _btnStatementTemplate;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem14;
        private DevExpress.XtraEditors.LookUpEdit _ddStatementLocationAddress;
        private DevExpress.XtraLayout.LayoutControlGroup _LayoutControlGroup3;
        private DevExpress.XtraLayout.LayoutControlItem _LayoutControlItem6;
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            if (disposing && _components != null)
            {
                _components.Dispose();
            }
            base.Dispose(disposing);
        }
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            _components = new System.ComponentModel.Container();
            DevExpress.Utils.SuperToolTip SuperToolTip4 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem7 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem7 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.ToolTipSeparatorItem ToolTipSeparatorItem2 = new DevExpress.Utils.ToolTipSeparatorItem();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem8 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.SuperToolTip SuperToolTip1 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem2 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem2 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip SuperToolTip16 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem31 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem31 = new DevExpress.Utils.ToolTipItem();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Options_Invoices));
            DevExpress.Utils.SuperToolTip SuperToolTip5 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem10 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem10 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip SuperToolTip17 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem32 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem32 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SuperToolTip SuperToolTip10 = new DevExpress.Utils.SuperToolTip();
            DevExpress.Utils.ToolTipTitleItem ToolTipTitleItem24 = new DevExpress.Utils.ToolTipTitleItem();
            DevExpress.Utils.ToolTipItem ToolTipItem24 = new DevExpress.Utils.ToolTipItem();
            DevExpress.Utils.SerializableAppearanceObject SerializableAppearanceObject5 = new DevExpress.Utils.SerializableAppearanceObject();
            this.LayoutControl1 = new DevExpress.XtraLayout.LayoutControl();
            this.ddStatementLocationAddress = new DevExpress.XtraEditors.LookUpEdit();
            this.btnStatementTemplate = new DevExpress.XtraEditors.ButtonEdit();
            this.btnChangeRefundNo = new DevExpress.XtraEditors.SimpleButton();
            this.txtMYOBDepositAccNo = new DevExpress.XtraEditors.TextEdit();
            this.chkMultipleClientsPerThirdPartyInvoice = new DevExpress.XtraEditors.CheckEdit();
            this.btnInvoiceTemplateLocation = new DevExpress.XtraEditors.ButtonEdit();
            this.chkInvoicePrintedConfirmation = new DevExpress.XtraEditors.CheckEdit();
            this.ddThirdPartyInvoice = new DevExpress.XtraEditors.ComboBoxEdit();
            this.ddStandardInvoice = new DevExpress.XtraEditors.ComboBoxEdit();
            this.ddLocation = new DevExpress.XtraEditors.LookUpEdit();
            this.chkAllowInvoicePriceEditing = new DevExpress.XtraEditors.CheckEdit();
            this.chkUseDiffInvNosPerLocation = new DevExpress.XtraEditors.CheckEdit();
            this.btnChangePaymentNo = new DevExpress.XtraEditors.SimpleButton();
            this.txtPracticeLogo = new DevExpress.XtraEditors.ButtonEdit();
            this.btnChangeInvoiceNo = new DevExpress.XtraEditors.SimpleButton();
            this.chkInvoicesUseClientID = new DevExpress.XtraEditors.CheckEdit();
            this.chkWatermark = new DevExpress.XtraEditors.CheckEdit();
            this.btnPaymentTemplate = new DevExpress.XtraEditors.ButtonEdit();
            this.txtWatermark = new DevExpress.XtraEditors.TextEdit();
            this.LayoutControlGroup1 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem8 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem9 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem5 = new DevExpress.XtraLayout.LayoutControlItem();
            this.layoutgrpInvoiceNumbering = new DevExpress.XtraLayout.LayoutControlGroup();
            this.TabbedControlGroup1 = new DevExpress.XtraLayout.TabbedControlGroup();
            this.layoutGroupSameNumbers = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem11 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem10 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem13 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem7 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem15 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem12 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlGroup2 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem1 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem2 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem3 = new DevExpress.XtraLayout.LayoutControlItem();
            this.chkMultipleClientsPerInvoiceLayoutItem = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem18 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem4 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem17 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem16 = new DevExpress.XtraLayout.LayoutControlItem();
            this.EmptySpaceItem1 = new DevExpress.XtraLayout.EmptySpaceItem();
            this.LayoutControlGroup3 = new DevExpress.XtraLayout.LayoutControlGroup();
            this.LayoutControlItem6 = new DevExpress.XtraLayout.LayoutControlItem();
            this.LayoutControlItem14 = new DevExpress.XtraLayout.LayoutControlItem();
            this.ddApply = new DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit();
            this.GridColumn1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.GridColumn2 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.GridColumn3 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.btnApply = new DevExpress.XtraGrid.Columns.GridColumn();
            this.DxErrorProvider1 = new DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(this._components);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).BeginInit();
            this.LayoutControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)this.ddStatementLocationAddress.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.btnStatementTemplate.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtMYOBDepositAccNo.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkMultipleClientsPerThirdPartyInvoice.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.btnInvoiceTemplateLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkInvoicePrintedConfirmation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddThirdPartyInvoice.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddStandardInvoice.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkAllowInvoicePriceEditing.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkUseDiffInvNosPerLocation.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtPracticeLogo.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkInvoicesUseClientID.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkWatermark.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.btnPaymentTemplate.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.txtWatermark.Properties).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.layoutgrpInvoiceNumbering).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.layoutGroupSameNumbers).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.chkMultipleClientsPerInvoiceLayoutItem).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.ddApply).BeginInit();
            ((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).BeginInit();
            this.SuspendLayout();
            // 
            // LayoutControl1
            // 
            this.LayoutControl1.Controls.Add(this.ddStatementLocationAddress);
            this.LayoutControl1.Controls.Add(this.btnStatementTemplate);
            this.LayoutControl1.Controls.Add(this.btnChangeRefundNo);
            this.LayoutControl1.Controls.Add(this.txtMYOBDepositAccNo);
            this.LayoutControl1.Controls.Add(this.chkMultipleClientsPerThirdPartyInvoice);
            this.LayoutControl1.Controls.Add(this.btnInvoiceTemplateLocation);
            this.LayoutControl1.Controls.Add(this.chkInvoicePrintedConfirmation);
            this.LayoutControl1.Controls.Add(this.ddThirdPartyInvoice);
            this.LayoutControl1.Controls.Add(this.ddStandardInvoice);
            this.LayoutControl1.Controls.Add(this.ddLocation);
            this.LayoutControl1.Controls.Add(this.chkAllowInvoicePriceEditing);
            this.LayoutControl1.Controls.Add(this.chkUseDiffInvNosPerLocation);
            this.LayoutControl1.Controls.Add(this.btnChangePaymentNo);
            this.LayoutControl1.Controls.Add(this.txtPracticeLogo);
            this.LayoutControl1.Controls.Add(this.btnChangeInvoiceNo);
            this.LayoutControl1.Controls.Add(this.chkInvoicesUseClientID);
            this.LayoutControl1.Controls.Add(this.chkWatermark);
            this.LayoutControl1.Controls.Add(this.btnPaymentTemplate);
            this.LayoutControl1.Controls.Add(this.txtWatermark);
            this.LayoutControl1.Dock = DockStyle.Fill;
            this.LayoutControl1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControl1.Name = "LayoutControl1";
            this.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = new System.Drawing.Rectangle(1257, 201, 250, 350);
            this.LayoutControl1.Root = this.LayoutControlGroup1;
            this.LayoutControl1.Size = new System.Drawing.Size(1080, 564);
            this.LayoutControl1.TabIndex = 16;
            this.LayoutControl1.Text = "LayoutControl1";
            // 
            // ddStatementLocationAddress
            // 
            this.ddStatementLocationAddress.Location = new System.Drawing.Point(325, 9);
            this.ddStatementLocationAddress.Name = "ddStatementLocationAddress";
            this.ddStatementLocationAddress.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddStatementLocationAddress.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {new DevExpress.XtraEditors.Controls.LookUpColumnInfo("LocationID", "LocationID", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Location", "Location")});
            this.ddStatementLocationAddress.Properties.NullText = "No location selected";
            this.ddStatementLocationAddress.Size = new System.Drawing.Size(650, 42);
            this.ddStatementLocationAddress.StyleController = this.LayoutControl1;
            ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.customerlocation_16x16;
            ToolTipTitleItem7.Appearance.Options.UseImage = true;
            ToolTipTitleItem7.Image = My.Resources.Resources.customerlocation_16x16;
            ToolTipTitleItem7.Text = "Location Address";
            ToolTipItem7.LeftIndent = 6;
            ToolTipItem7.Text = "The address of the selected Location will be used when creating the Invoice Statement. (This is usually your main location or office)";
            ToolTipTitleItem8.LeftIndent = 6;
            ToolTipTitleItem8.Text = "If no Location is selected, the first location in the Practice Information section is used.";
            SuperToolTip4.Items.Add(ToolTipTitleItem7);
            SuperToolTip4.Items.Add(ToolTipItem7);
            SuperToolTip4.Items.Add(ToolTipSeparatorItem2);
            SuperToolTip4.Items.Add(ToolTipTitleItem8);
            this.ddStatementLocationAddress.SuperTip = SuperToolTip4;
            this.ddStatementLocationAddress.TabIndex = 29;
            // 
            // btnStatementTemplate
            // 
            this.btnStatementTemplate.Location = new System.Drawing.Point(325, -43);
            this.btnStatementTemplate.Name = "btnStatementTemplate";
            this.btnStatementTemplate.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnStatementTemplate.Size = new System.Drawing.Size(650, 42);
            this.btnStatementTemplate.StyleController = this.LayoutControl1;
            this.btnStatementTemplate.TabIndex = 28;
            // 
            // btnChangeRefundNo
            // 
            this.btnChangeRefundNo.Location = new System.Drawing.Point(582, 579);
            this.btnChangeRefundNo.Name = "btnChangeRefundNo";
            this.btnChangeRefundNo.Size = new System.Drawing.Size(362, 52);
            this.btnChangeRefundNo.StyleController = this.LayoutControl1;
            this.btnChangeRefundNo.TabIndex = 27;
            this.btnChangeRefundNo.Text = "Set Next Refund No.";
            // 
            // txtMYOBDepositAccNo
            // 
            this.DxErrorProvider1.SetError(this.txtMYOBDepositAccNo, " ");
            this.DxErrorProvider1.SetErrorType(this.txtMYOBDepositAccNo, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.txtMYOBDepositAccNo.Location = new System.Drawing.Point(294, 144);
            this.txtMYOBDepositAccNo.Name = "txtMYOBDepositAccNo";
            this.txtMYOBDepositAccNo.Properties.MaxLength = 6;
            this.txtMYOBDepositAccNo.Size = new System.Drawing.Size(712, 42);
            this.txtMYOBDepositAccNo.StyleController = this.LayoutControl1;
            ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.myob_16;
            ToolTipTitleItem2.Appearance.Options.UseImage = true;
            ToolTipTitleItem2.Image = My.Resources.Resources.myob_16;
            ToolTipTitleItem2.Text = "MYOB Deposit Account Number";
            ToolTipItem2.LeftIndent = 6;
            ToolTipItem2.Text = "This is your MYOB Account Number that you Deposit Payments in.  It is used to match incoming Payments Received with the correct Account in MYOB";
            SuperToolTip1.Items.Add(ToolTipTitleItem2);
            SuperToolTip1.Items.Add(ToolTipItem2);
            this.txtMYOBDepositAccNo.SuperTip = SuperToolTip1;
            this.txtMYOBDepositAccNo.TabIndex = 25;
            // 
            // chkMultipleClientsPerThirdPartyInvoice
            // 
            this.DxErrorProvider1.SetError(this.chkMultipleClientsPerThirdPartyInvoice, "When checked, Multiple Clients can be added to a Third Party Invoice");
            this.DxErrorProvider1.SetErrorType(this.chkMultipleClientsPerThirdPartyInvoice, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.chkMultipleClientsPerThirdPartyInvoice.Location = new System.Drawing.Point(546, 196);
            this.chkMultipleClientsPerThirdPartyInvoice.Name = "chkMultipleClientsPerThirdPartyInvoice";
            this.chkMultipleClientsPerThirdPartyInvoice.Properties.Caption = "Multiple Clients per Invoice";
            this.chkMultipleClientsPerThirdPartyInvoice.Size = new System.Drawing.Size(460, 40);
            this.chkMultipleClientsPerThirdPartyInvoice.StyleController = this.LayoutControl1;
            ToolTipTitleItem31.Text = "Multiple Clients per Invoice";
            ToolTipItem31.LeftIndent = 6;
            ToolTipItem31.Text = resources.GetString("ToolTipItem3.Text");
            SuperToolTip16.Items.Add(ToolTipTitleItem31);
            SuperToolTip16.Items.Add(ToolTipItem31);
            this.chkMultipleClientsPerThirdPartyInvoice.SuperTip = SuperToolTip16;
            this.chkMultipleClientsPerThirdPartyInvoice.TabIndex = 24;
            // 
            // btnInvoiceTemplateLocation
            // 
            this.btnInvoiceTemplateLocation.Location = new System.Drawing.Point(347, -490);
            this.btnInvoiceTemplateLocation.Name = "btnInvoiceTemplateLocation";
            this.btnInvoiceTemplateLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnInvoiceTemplateLocation.Size = new System.Drawing.Size(659, 42);
            this.btnInvoiceTemplateLocation.StyleController = this.LayoutControl1;
            this.btnInvoiceTemplateLocation.TabIndex = 17;
            // 
            // chkInvoicePrintedConfirmation
            // 
            this.DxErrorProvider1.SetError(this.chkInvoicePrintedConfirmation, "When checked the User will be prompted to confirm that the Invoice did print corr" + "ectly - used to track which Invoices have been printed");
            this.DxErrorProvider1.SetErrorType(this.chkInvoicePrintedConfirmation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.chkInvoicePrintedConfirmation.Location = new System.Drawing.Point(31, 246);
            this.chkInvoicePrintedConfirmation.Name = "chkInvoicePrintedConfirmation";
            this.chkInvoicePrintedConfirmation.Properties.Caption = "\"Invoice Printed\" prompt";
            this.chkInvoicePrintedConfirmation.Size = new System.Drawing.Size(505, 40);
            this.chkInvoicePrintedConfirmation.StyleController = this.LayoutControl1;
            this.chkInvoicePrintedConfirmation.TabIndex = 22;
            // 
            // ddThirdPartyInvoice
            // 
            this.ddThirdPartyInvoice.Location = new System.Drawing.Point(325, -308);
            this.ddThirdPartyInvoice.Name = "ddThirdPartyInvoice";
            this.ddThirdPartyInvoice.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddThirdPartyInvoice.Size = new System.Drawing.Size(650, 42);
            this.ddThirdPartyInvoice.StyleController = this.LayoutControl1;
            this.ddThirdPartyInvoice.TabIndex = 21;
            // 
            // ddStandardInvoice
            // 
            this.ddStandardInvoice.Location = new System.Drawing.Point(325, -360);
            this.ddStandardInvoice.Name = "ddStandardInvoice";
            this.ddStandardInvoice.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddStandardInvoice.Size = new System.Drawing.Size(650, 42);
            this.ddStandardInvoice.StyleController = this.LayoutControl1;
            this.ddStandardInvoice.TabIndex = 20;
            // 
            // ddLocation
            // 
            this.ddLocation.Location = new System.Drawing.Point(93, 493);
            this.ddLocation.Name = "ddLocation";
            this.ddLocation.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.ddLocation.Properties.Columns.AddRange(new DevExpress.XtraEditors.Controls.LookUpColumnInfo[] {new DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", false, DevExpress.Utils.HorzAlignment.Default), new DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Location")});
            this.ddLocation.Properties.NullText = "<All>";
            this.ddLocation.Size = new System.Drawing.Size(479, 42);
            this.ddLocation.StyleController = this.LayoutControl1;
            this.ddLocation.TabIndex = 17;
            // 
            // chkAllowInvoicePriceEditing
            // 
            this.DxErrorProvider1.SetError(this.chkAllowInvoicePriceEditing, " ");
            this.DxErrorProvider1.SetErrorType(this.chkAllowInvoicePriceEditing, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.chkAllowInvoicePriceEditing.Location = new System.Drawing.Point(546, 246);
            this.chkAllowInvoicePriceEditing.Name = "chkAllowInvoicePriceEditing";
            this.chkAllowInvoicePriceEditing.Properties.Caption = "Allow Invoice Item price editing";
            this.chkAllowInvoicePriceEditing.Size = new System.Drawing.Size(460, 40);
            this.chkAllowInvoicePriceEditing.StyleController = this.LayoutControl1;
            ToolTipTitleItem10.Appearance.Image = My.Resources.Resources.invoice_16;
            ToolTipTitleItem10.Appearance.Options.UseImage = true;
            ToolTipTitleItem10.Image = My.Resources.Resources.invoice_16;
            ToolTipTitleItem10.Text = "Allow Invoice Price Editing";
            ToolTipItem10.LeftIndent = 6;
            ToolTipItem10.Text = resources.GetString("ToolTipItem4.Text");
            SuperToolTip5.Items.Add(ToolTipTitleItem10);
            SuperToolTip5.Items.Add(ToolTipItem10);
            this.chkAllowInvoicePriceEditing.SuperTip = SuperToolTip5;
            this.chkAllowInvoicePriceEditing.TabIndex = 16;
            // 
            // chkUseDiffInvNosPerLocation
            // 
            this.DxErrorProvider1.SetError(this.chkUseDiffInvNosPerLocation, " ");
            this.DxErrorProvider1.SetErrorType(this.chkUseDiffInvNosPerLocation, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.chkUseDiffInvNosPerLocation.Location = new System.Drawing.Point(62, 374);
            this.chkUseDiffInvNosPerLocation.Name = "chkUseDiffInvNosPerLocation";
            this.chkUseDiffInvNosPerLocation.Properties.Caption = "Invoice numbering per Location";
            this.chkUseDiffInvNosPerLocation.Size = new System.Drawing.Size(913, 40);
            this.chkUseDiffInvNosPerLocation.StyleController = this.LayoutControl1;
            ToolTipTitleItem32.Appearance.Image = My.Resources.Resources.info_16;
            ToolTipTitleItem32.Appearance.Options.UseImage = true;
            ToolTipTitleItem32.Image = My.Resources.Resources.info_16;
            ToolTipTitleItem32.Text = "Invoice numbering per location";
            ToolTipItem32.LeftIndent = 6;
            ToolTipItem32.Text = resources.GetString("ToolTipItem5.Text");
            SuperToolTip17.Items.Add(ToolTipTitleItem32);
            SuperToolTip17.Items.Add(ToolTipItem32);
            this.chkUseDiffInvNosPerLocation.SuperTip = SuperToolTip17;
            this.chkUseDiffInvNosPerLocation.TabIndex = 15;
            // 
            // btnChangePaymentNo
            // 
            this.btnChangePaymentNo.Location = new System.Drawing.Point(582, 455);
            this.btnChangePaymentNo.Name = "btnChangePaymentNo";
            this.btnChangePaymentNo.Size = new System.Drawing.Size(362, 52);
            this.btnChangePaymentNo.StyleController = this.LayoutControl1;
            this.btnChangePaymentNo.TabIndex = 7;
            this.btnChangePaymentNo.Text = "Set next Payment No.";
            this.btnChangePaymentNo.Visible = false;
            // 
            // txtPracticeLogo
            // 
            this.txtPracticeLogo.Location = new System.Drawing.Point(294, -225);
            this.txtPracticeLogo.Name = "txtPracticeLogo";
            this.txtPracticeLogo.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton()});
            this.txtPracticeLogo.Size = new System.Drawing.Size(712, 42);
            this.txtPracticeLogo.StyleController = this.LayoutControl1;
            this.txtPracticeLogo.TabIndex = 10;
            // 
            // btnChangeInvoiceNo
            // 
            this.btnChangeInvoiceNo.Location = new System.Drawing.Point(582, 517);
            this.btnChangeInvoiceNo.Name = "btnChangeInvoiceNo";
            this.btnChangeInvoiceNo.Size = new System.Drawing.Size(362, 52);
            this.btnChangeInvoiceNo.StyleController = this.LayoutControl1;
            this.btnChangeInvoiceNo.TabIndex = 7;
            this.btnChangeInvoiceNo.Text = "Set next Invoice No.";
            this.btnChangeInvoiceNo.Visible = false;
            // 
            // chkInvoicesUseClientID
            // 
            this.DxErrorProvider1.SetError(this.chkInvoicesUseClientID, " ");
            this.DxErrorProvider1.SetErrorType(this.chkInvoicesUseClientID, DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information);
            this.chkInvoicesUseClientID.Location = new System.Drawing.Point(31, 196);
            this.chkInvoicesUseClientID.Name = "chkInvoicesUseClientID";
            this.chkInvoicesUseClientID.Properties.Caption = "Show ClientID in 3rd Party Invoices";
            this.chkInvoicesUseClientID.Size = new System.Drawing.Size(505, 40);
            this.chkInvoicesUseClientID.StyleController = this.LayoutControl1;
            ToolTipTitleItem24.Appearance.Image = My.Resources.Resources.invoice_16;
            ToolTipTitleItem24.Appearance.Options.UseImage = true;
            ToolTipTitleItem24.Image = My.Resources.Resources.invoice_16;
            ToolTipTitleItem24.Text = "Show ClientID in 3rd Party Invoices";
            ToolTipItem24.LeftIndent = 6;
            ToolTipItem24.Text = "When checked, the Client ID will be shown in the Invoice Item Description.\r\n\r\nWh" + "en unchecked, the Client Name will be shown in the Invoice Item Description.";
            SuperToolTip10.Items.Add(ToolTipTitleItem24);
            SuperToolTip10.Items.Add(ToolTipItem24);
            this.chkInvoicesUseClientID.SuperTip = SuperToolTip10;
            this.chkInvoicesUseClientID.TabIndex = 16;
            // 
            // chkWatermark
            // 
            this.chkWatermark.EditValue = true;
            this.chkWatermark.Location = new System.Drawing.Point(31, 92);
            this.chkWatermark.Name = "chkWatermark";
            this.chkWatermark.Properties.Caption = "Display Watermark";
            this.chkWatermark.Size = new System.Drawing.Size(397, 37);
            this.chkWatermark.StyleController = this.LayoutControl1;
            this.chkWatermark.TabIndex = 2;
            // 
            // btnPaymentTemplate
            // 
            this.btnPaymentTemplate.Location = new System.Drawing.Point(294, -173);
            this.btnPaymentTemplate.Name = "btnPaymentTemplate";
            this.btnPaymentTemplate.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton()});
            this.btnPaymentTemplate.Size = new System.Drawing.Size(712, 42);
            this.btnPaymentTemplate.StyleController = this.LayoutControl1;
            this.btnPaymentTemplate.TabIndex = 10;
            // 
            // txtWatermark
            // 
            this.txtWatermark.Location = new System.Drawing.Point(701, 92);
            this.txtWatermark.Name = "txtWatermark";
            this.txtWatermark.Size = new System.Drawing.Size(305, 42);
            this.txtWatermark.StyleController = this.LayoutControl1;
            this.txtWatermark.TabIndex = 3;
            // 
            // LayoutControlGroup1
            // 
            this.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1";
            this.LayoutControlGroup1.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem8, this.LayoutControlItem9, this.LayoutControlItem5, this.layoutgrpInvoiceNumbering, this.LayoutControlItem12, this.LayoutControlGroup2, this.LayoutControlItem3, this.chkMultipleClientsPerInvoiceLayoutItem, this.LayoutControlItem18, this.LayoutControlItem4, this.LayoutControlItem17, this.LayoutControlItem16, this.EmptySpaceItem1, this.LayoutControlGroup3});
            this.LayoutControlGroup1.Location = new System.Drawing.Point(0, -521);
            this.LayoutControlGroup1.Name = "Root";
            this.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup1.Size = new System.Drawing.Size(1037, 1255);
            this.LayoutControlGroup1.TextVisible = false;
            // 
            // LayoutControlItem8
            // 
            this.LayoutControlItem8.Control = this.txtWatermark;
            this.LayoutControlItem8.CustomizationFormText = "Watermark Text:";
            this.LayoutControlItem8.Location = new System.Drawing.Point(407, 582);
            this.LayoutControlItem8.Name = "LayoutControlItem8";
            this.LayoutControlItem8.Size = new System.Drawing.Size(578, 52);
            this.LayoutControlItem8.Text = "Watermark Text:";
            this.LayoutControlItem8.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlItem9
            // 
            this.LayoutControlItem9.Control = this.chkWatermark;
            this.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9";
            this.LayoutControlItem9.Location = new System.Drawing.Point(0, 582);
            this.LayoutControlItem9.Name = "LayoutControlItem9";
            this.LayoutControlItem9.Size = new System.Drawing.Size(407, 52);
            this.LayoutControlItem9.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem9.TextVisible = false;
            // 
            // LayoutControlItem5
            // 
            this.LayoutControlItem5.Control = this.txtPracticeLogo;
            this.LayoutControlItem5.CustomizationFormText = "Practice Logo:";
            this.LayoutControlItem5.Location = new System.Drawing.Point(0, 265);
            this.LayoutControlItem5.Name = "LayoutControlItem5";
            this.LayoutControlItem5.Size = new System.Drawing.Size(985, 52);
            this.LayoutControlItem5.Text = "Practice Logo:";
            this.LayoutControlItem5.TextSize = new System.Drawing.Size(258, 33);
            // 
            // layoutgrpInvoiceNumbering
            // 
            this.layoutgrpInvoiceNumbering.CustomizationFormText = "Invoice Numbering Options";
            this.layoutgrpInvoiceNumbering.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.TabbedControlGroup1, this.LayoutControlItem15});
            this.layoutgrpInvoiceNumbering.Location = new System.Drawing.Point(0, 786);
            this.layoutgrpInvoiceNumbering.Name = "layoutgrpInvoiceNumbering";
            this.layoutgrpInvoiceNumbering.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal;
            this.layoutgrpInvoiceNumbering.OptionsItemText.TextToControlDistance = 5;
            this.layoutgrpInvoiceNumbering.Size = new System.Drawing.Size(985, 407);
            this.layoutgrpInvoiceNumbering.Text = "Invoice Numbering Options";
            // 
            // TabbedControlGroup1
            // 
            this.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1";
            this.TabbedControlGroup1.Location = new System.Drawing.Point(0, 50);
            this.TabbedControlGroup1.Name = "TabbedControlGroup1";
            this.TabbedControlGroup1.SelectedTabPage = this.layoutGroupSameNumbers;
            this.TabbedControlGroup1.SelectedTabPageIndex = 0;
            this.TabbedControlGroup1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False;
            this.TabbedControlGroup1.Size = new System.Drawing.Size(923, 248);
            this.TabbedControlGroup1.TabPages.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.layoutGroupSameNumbers});
            // 
            // layoutGroupSameNumbers
            // 
            this.layoutGroupSameNumbers.CustomizationFormText = "Same numbers";
            this.layoutGroupSameNumbers.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem11, this.LayoutControlItem10, this.LayoutControlItem13, this.LayoutControlItem7});
            this.layoutGroupSameNumbers.Location = new System.Drawing.Point(0, 0);
            this.layoutGroupSameNumbers.Name = "layoutGroupSameNumbers";
            this.layoutGroupSameNumbers.OptionsItemText.TextToControlDistance = 5;
            this.layoutGroupSameNumbers.Size = new System.Drawing.Size(861, 186);
            this.layoutGroupSameNumbers.Text = "Same numbers";
            // 
            // LayoutControlItem11
            // 
            this.LayoutControlItem11.Control = this.btnChangePaymentNo;
            this.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11";
            this.LayoutControlItem11.Location = new System.Drawing.Point(489, 0);
            this.LayoutControlItem11.Name = "LayoutControlItem11";
            this.LayoutControlItem11.Size = new System.Drawing.Size(372, 62);
            this.LayoutControlItem11.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem11.TextVisible = false;
            // 
            // LayoutControlItem10
            // 
            this.LayoutControlItem10.Control = this.ddLocation;
            this.LayoutControlItem10.CustomizationFormText = "Location";
            this.LayoutControlItem10.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem10.Name = "LayoutControlItem10";
            this.LayoutControlItem10.Size = new System.Drawing.Size(489, 186);
            this.LayoutControlItem10.Text = "Location";
            this.LayoutControlItem10.TextLocation = DevExpress.Utils.Locations.Top;
            this.LayoutControlItem10.TextSize = new System.Drawing.Size(99, 33);
            // 
            // LayoutControlItem13
            // 
            this.LayoutControlItem13.Control = this.btnChangeInvoiceNo;
            this.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13";
            this.LayoutControlItem13.Location = new System.Drawing.Point(489, 62);
            this.LayoutControlItem13.Name = "LayoutControlItem13";
            this.LayoutControlItem13.Size = new System.Drawing.Size(372, 62);
            this.LayoutControlItem13.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem13.TextVisible = false;
            // 
            // LayoutControlItem7
            // 
            this.LayoutControlItem7.Control = this.btnChangeRefundNo;
            this.LayoutControlItem7.Location = new System.Drawing.Point(489, 124);
            this.LayoutControlItem7.Name = "LayoutControlItem7";
            this.LayoutControlItem7.Size = new System.Drawing.Size(372, 62);
            this.LayoutControlItem7.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem7.TextVisible = false;
            // 
            // LayoutControlItem15
            // 
            this.LayoutControlItem15.Control = this.chkUseDiffInvNosPerLocation;
            this.LayoutControlItem15.CustomizationFormText = "LayoutControlItem15";
            this.LayoutControlItem15.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem15.Name = "LayoutControlItem15";
            this.LayoutControlItem15.Size = new System.Drawing.Size(923, 50);
            this.LayoutControlItem15.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem15.TextVisible = false;
            // 
            // LayoutControlItem12
            // 
            this.LayoutControlItem12.Control = this.btnPaymentTemplate;
            this.LayoutControlItem12.CustomizationFormText = "Payment Template:";
            this.LayoutControlItem12.Location = new System.Drawing.Point(0, 317);
            this.LayoutControlItem12.Name = "LayoutControlItem12";
            this.LayoutControlItem12.Size = new System.Drawing.Size(985, 52);
            this.LayoutControlItem12.Text = "Payment Template:";
            this.LayoutControlItem12.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlGroup2
            // 
            this.LayoutControlGroup2.CustomizationFormText = "Default Invoice Templates";
            this.LayoutControlGroup2.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem1, this.LayoutControlItem2});
            this.LayoutControlGroup2.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlGroup2.Name = "LayoutControlGroup2";
            this.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5;
            this.LayoutControlGroup2.Size = new System.Drawing.Size(985, 213);
            this.LayoutControlGroup2.Text = "Default Invoice Templates";
            // 
            // LayoutControlItem1
            // 
            this.LayoutControlItem1.Control = this.ddStandardInvoice;
            this.LayoutControlItem1.CustomizationFormText = "Standard Invoice Template:";
            this.LayoutControlItem1.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem1.Name = "LayoutControlItem1";
            this.LayoutControlItem1.Size = new System.Drawing.Size(923, 52);
            this.LayoutControlItem1.Text = "Client:";
            this.LayoutControlItem1.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlItem2
            // 
            this.LayoutControlItem2.Control = this.ddThirdPartyInvoice;
            this.LayoutControlItem2.CustomizationFormText = "3rd Party Invoice Template:";
            this.LayoutControlItem2.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlItem2.Name = "LayoutControlItem2";
            this.LayoutControlItem2.Size = new System.Drawing.Size(923, 52);
            this.LayoutControlItem2.Text = "3rd Party:";
            this.LayoutControlItem2.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlItem3
            // 
            this.LayoutControlItem3.Control = this.btnInvoiceTemplateLocation;
            this.LayoutControlItem3.CustomizationFormText = "Invoice Template Location";
            this.LayoutControlItem3.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem3.Name = "LayoutControlItem3";
            this.LayoutControlItem3.Size = new System.Drawing.Size(985, 52);
            this.LayoutControlItem3.Text = "Invoice Template Location";
            this.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize;
            this.LayoutControlItem3.TextSize = new System.Drawing.Size(311, 33);
            this.LayoutControlItem3.TextToControlDistance = 5;
            // 
            // chkMultipleClientsPerInvoiceLayoutItem
            // 
            this.chkMultipleClientsPerInvoiceLayoutItem.Control = this.chkMultipleClientsPerThirdPartyInvoice;
            this.chkMultipleClientsPerInvoiceLayoutItem.CustomizationFormText = "chkMultipleClientsPerInvoiceLayoutItem";
            this.chkMultipleClientsPerInvoiceLayoutItem.Location = new System.Drawing.Point(515, 686);
            this.chkMultipleClientsPerInvoiceLayoutItem.Name = "chkMultipleClientsPerInvoiceLayoutItem";
            this.chkMultipleClientsPerInvoiceLayoutItem.Size = new System.Drawing.Size(470, 50);
            this.chkMultipleClientsPerInvoiceLayoutItem.TextSize = new System.Drawing.Size(0, 0);
            this.chkMultipleClientsPerInvoiceLayoutItem.TextVisible = false;
            // 
            // LayoutControlItem18
            // 
            this.LayoutControlItem18.Control = this.txtMYOBDepositAccNo;
            this.LayoutControlItem18.CustomizationFormText = "MYOB Deposit Acc No";
            this.LayoutControlItem18.Location = new System.Drawing.Point(0, 634);
            this.LayoutControlItem18.Name = "LayoutControlItem18";
            this.LayoutControlItem18.Size = new System.Drawing.Size(985, 52);
            this.LayoutControlItem18.Text = "MYOB Deposit Acc No";
            this.LayoutControlItem18.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlItem4
            // 
            this.LayoutControlItem4.Control = this.chkInvoicePrintedConfirmation;
            this.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4";
            this.LayoutControlItem4.Location = new System.Drawing.Point(0, 736);
            this.LayoutControlItem4.Name = "LayoutControlItem4";
            this.LayoutControlItem4.Size = new System.Drawing.Size(515, 50);
            this.LayoutControlItem4.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem4.TextVisible = false;
            // 
            // LayoutControlItem17
            // 
            this.LayoutControlItem17.Control = this.chkInvoicesUseClientID;
            this.LayoutControlItem17.CustomizationFormText = "LayoutControlItem17";
            this.LayoutControlItem17.Location = new System.Drawing.Point(0, 686);
            this.LayoutControlItem17.Name = "LayoutControlItem17";
            this.LayoutControlItem17.Size = new System.Drawing.Size(515, 50);
            this.LayoutControlItem17.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem17.TextVisible = false;
            // 
            // LayoutControlItem16
            // 
            this.LayoutControlItem16.Control = this.chkAllowInvoicePriceEditing;
            this.LayoutControlItem16.CustomizationFormText = "LayoutControlItem16";
            this.LayoutControlItem16.Location = new System.Drawing.Point(515, 736);
            this.LayoutControlItem16.Name = "LayoutControlItem16";
            this.LayoutControlItem16.Size = new System.Drawing.Size(470, 50);
            this.LayoutControlItem16.TextSize = new System.Drawing.Size(0, 0);
            this.LayoutControlItem16.TextVisible = false;
            // 
            // EmptySpaceItem1
            // 
            this.EmptySpaceItem1.AllowHotTrack = false;
            this.EmptySpaceItem1.Location = new System.Drawing.Point(0, 1193);
            this.EmptySpaceItem1.Name = "EmptySpaceItem1";
            this.EmptySpaceItem1.Size = new System.Drawing.Size(985, 10);
            this.EmptySpaceItem1.TextSize = new System.Drawing.Size(0, 0);
            // 
            // LayoutControlGroup3
            // 
            this.LayoutControlGroup3.Items.AddRange(new DevExpress.XtraLayout.BaseLayoutItem[] {this.LayoutControlItem6, this.LayoutControlItem14});
            this.LayoutControlGroup3.Location = new System.Drawing.Point(0, 369);
            this.LayoutControlGroup3.Name = "LayoutControlGroup3";
            this.LayoutControlGroup3.Size = new System.Drawing.Size(985, 213);
            this.LayoutControlGroup3.Text = "Invoice Statement";
            // 
            // LayoutControlItem6
            // 
            this.LayoutControlItem6.Control = this.ddStatementLocationAddress;
            this.LayoutControlItem6.Location = new System.Drawing.Point(0, 52);
            this.LayoutControlItem6.Name = "LayoutControlItem6";
            this.LayoutControlItem6.Size = new System.Drawing.Size(923, 52);
            this.LayoutControlItem6.Text = "Location Address:";
            this.LayoutControlItem6.TextSize = new System.Drawing.Size(258, 33);
            // 
            // LayoutControlItem14
            // 
            this.LayoutControlItem14.Control = this.btnStatementTemplate;
            this.LayoutControlItem14.Location = new System.Drawing.Point(0, 0);
            this.LayoutControlItem14.Name = "LayoutControlItem14";
            this.LayoutControlItem14.Size = new System.Drawing.Size(923, 52);
            this.LayoutControlItem14.Text = "Statement Template:";
            this.LayoutControlItem14.TextSize = new System.Drawing.Size(258, 33);
            // 
            // ddApply
            // 
            this.ddApply.AutoHeight = false;
            this.ddApply.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Save", -1, true, true, false, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.Save16, new DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, "", null, null, false)});
            this.ddApply.Name = "ddApply";
            this.ddApply.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            // 
            // GridColumn1
            // 
            this.GridColumn1.Caption = "LocationID";
            this.GridColumn1.FieldName = "LocationID";
            this.GridColumn1.Name = "GridColumn1";
            // 
            // GridColumn2
            // 
            this.GridColumn2.Caption = "Location";
            this.GridColumn2.FieldName = "Location";
            this.GridColumn2.Name = "GridColumn2";
            this.GridColumn2.Visible = true;
            this.GridColumn2.VisibleIndex = 0;
            // 
            // GridColumn3
            // 
            this.GridColumn3.Caption = "Next Invoice No";
            this.GridColumn3.FieldName = "LocationLastInvoiceNumber";
            this.GridColumn3.Name = "GridColumn3";
            this.GridColumn3.Visible = true;
            this.GridColumn3.VisibleIndex = 1;
            // 
            // btnApply
            // 
            this.btnApply.Caption = "Apply";
            this.btnApply.Name = "btnApply";
            this.btnApply.Visible = true;
            this.btnApply.VisibleIndex = 2;
            // 
            // DxErrorProvider1
            // 
            this.DxErrorProvider1.ContainerControl = this;
            // 
            // Options_Invoices
            // 
            this.Controls.Add(this.LayoutControl1);
            this.Name = "Options_Invoices";
            this.Size = new System.Drawing.Size(1080, 564);
            ((System.ComponentModel.ISupportInitialize)this.LayoutControl1).EndInit();
            this.LayoutControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)this.ddStatementLocationAddress.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.btnStatementTemplate.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtMYOBDepositAccNo.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkMultipleClientsPerThirdPartyInvoice.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.btnInvoiceTemplateLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkInvoicePrintedConfirmation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddThirdPartyInvoice.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddStandardInvoice.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkAllowInvoicePriceEditing.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkUseDiffInvNosPerLocation.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtPracticeLogo.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkInvoicesUseClientID.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkWatermark.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.btnPaymentTemplate.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.txtWatermark.Properties).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem8).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem9).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem5).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.layoutgrpInvoiceNumbering).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.TabbedControlGroup1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.layoutGroupSameNumbers).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem11).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem10).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem13).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem7).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem15).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem12).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem2).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.chkMultipleClientsPerInvoiceLayoutItem).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem18).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem4).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem17).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem16).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.EmptySpaceItem1).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlGroup3).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem6).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.LayoutControlItem14).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.ddApply).EndInit();
            ((System.ComponentModel.ISupportInitialize)this.DxErrorProvider1).EndInit();
            this.ResumeLayout(false);
        }

        internal virtual CheckEdit chkWatermark
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkWatermark;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.chkWatermark_CheckedChanged;
                if (_chkWatermark != null)
                {
                    _chkWatermark.CheckedChanged -= handler;
                }
                _chkWatermark = value;
                if (_chkWatermark != null)
                {
                    _chkWatermark.CheckedChanged += handler;
                }
            }
        }

        internal virtual TextEdit txtWatermark
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _txtWatermark;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtWatermark = value;
            }
        }

        internal virtual SimpleButton btnChangePaymentNo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnChangePaymentNo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnChangePaymentNo_Click;
                if (_btnChangePaymentNo != null)
                {
                    _btnChangePaymentNo.Click -= handler;
                }
                _btnChangePaymentNo = value;
                if (_btnChangePaymentNo != null)
                {
                    _btnChangePaymentNo.Click += handler;
                }
            }
        }

        internal virtual SimpleButton btnChangeInvoiceNo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnChangeInvoiceNo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnUpdateInvoiceID_Click;
                if (_btnChangeInvoiceNo != null)
                {
                    _btnChangeInvoiceNo.Click -= handler;
                }
                _btnChangeInvoiceNo = value;
                if (_btnChangeInvoiceNo != null)
                {
                    _btnChangeInvoiceNo.Click += handler;
                }
            }
        }

        internal virtual ButtonEdit txtPracticeLogo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _txtPracticeLogo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = this.txtPracticeLogo_ButtonClick;
                if (_txtPracticeLogo != null)
                {
                    _txtPracticeLogo.ButtonClick -= handler;
                }
                _txtPracticeLogo = value;
                if (_txtPracticeLogo != null)
                {
                    _txtPracticeLogo.ButtonClick += handler;
                }
            }
        }

        internal virtual LayoutControl LayoutControl1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControl1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControl1 = value;
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlGroup1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem8
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem8;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem8 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem9
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem9;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem9 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem5
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem5;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem5 = value;
            }
        }

        internal virtual LayoutControlGroup layoutgrpInvoiceNumbering
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _layoutgrpInvoiceNumbering;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _layoutgrpInvoiceNumbering = value;
            }
        }

        internal virtual TabbedControlGroup TabbedControlGroup1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _TabbedControlGroup1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _TabbedControlGroup1 = value;
            }
        }

        internal virtual LayoutControlGroup layoutGroupSameNumbers
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _layoutGroupSameNumbers;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _layoutGroupSameNumbers = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem11
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem11;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem11 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem13
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem13;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem13 = value;
            }
        }

        internal virtual DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit ddApply
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddApply;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddApply = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn1 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn2 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn GridColumn3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _GridColumn3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _GridColumn3 = value;
            }
        }

        internal virtual DevExpress.XtraGrid.Columns.GridColumn btnApply
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnApply;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _btnApply = value;
            }
        }

        internal virtual ButtonEdit btnPaymentTemplate
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnPaymentTemplate;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = this.txtPaymentTemplate_ButtonClick;
                if (_btnPaymentTemplate != null)
                {
                    _btnPaymentTemplate.ButtonClick -= handler;
                }
                _btnPaymentTemplate = value;
                if (_btnPaymentTemplate != null)
                {
                    _btnPaymentTemplate.ButtonClick += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem12
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem12;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem12 = value;
            }
        }

        internal virtual CheckEdit chkUseDiffInvNosPerLocation
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkUseDiffInvNosPerLocation;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkUseDiffInvNosPerLocation = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem15
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem15;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem15 = value;
            }
        }

        internal virtual CheckEdit chkAllowInvoicePriceEditing
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkAllowInvoicePriceEditing;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkAllowInvoicePriceEditing = value;
            }
        }

        internal virtual DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider DxErrorProvider1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _DxErrorProvider1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _DxErrorProvider1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem16
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem16;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem16 = value;
            }
        }

        internal virtual LookUpEdit ddLocation
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddLocation;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddLocation = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem10
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem10;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem10 = value;
            }
        }

        internal virtual ComboBoxEdit ddThirdPartyInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddThirdPartyInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddThirdPartyInvoice = value;
            }
        }

        internal virtual ComboBoxEdit ddStandardInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddStandardInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddStandardInvoice = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem1 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem2 = value;
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup2
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlGroup2;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup2 = value;
            }
        }

        internal virtual CheckEdit chkInvoicePrintedConfirmation
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkInvoicePrintedConfirmation;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.chkInvoicePrintedConfirmation_EditValueChanged;
                if (_chkInvoicePrintedConfirmation != null)
                {
                    _chkInvoicePrintedConfirmation.EditValueChanged -= handler;
                }
                _chkInvoicePrintedConfirmation = value;
                if (_chkInvoicePrintedConfirmation != null)
                {
                    _chkInvoicePrintedConfirmation.EditValueChanged += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem4
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem4;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem4 = value;
            }
        }

        internal virtual ButtonEdit btnInvoiceTemplateLocation
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnInvoiceTemplateLocation;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = this.btnInvoiceTemplateLocation_ButtonClick;
                if (_btnInvoiceTemplateLocation != null)
                {
                    _btnInvoiceTemplateLocation.ButtonClick -= handler;
                }
                _btnInvoiceTemplateLocation = value;
                if (_btnInvoiceTemplateLocation != null)
                {
                    _btnInvoiceTemplateLocation.ButtonClick += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem3 = value;
            }
        }

        internal virtual CheckEdit chkMultipleClientsPerThirdPartyInvoice
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkMultipleClientsPerThirdPartyInvoice;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkMultipleClientsPerThirdPartyInvoice = value;
            }
        }

        internal virtual LayoutControlItem chkMultipleClientsPerInvoiceLayoutItem
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkMultipleClientsPerInvoiceLayoutItem;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkMultipleClientsPerInvoiceLayoutItem = value;
            }
        }

        internal virtual CheckEdit chkInvoicesUseClientID
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _chkInvoicesUseClientID;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkInvoicesUseClientID = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem17
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem17;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem17 = value;
            }
        }

        internal virtual TextEdit txtMYOBDepositAccNo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _txtMYOBDepositAccNo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _txtMYOBDepositAccNo = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem18
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem18;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem18 = value;
            }
        }

        internal virtual EmptySpaceItem EmptySpaceItem1
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _EmptySpaceItem1;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _EmptySpaceItem1 = value;
            }
        }

        internal virtual SimpleButton btnChangeRefundNo
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnChangeRefundNo;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                EventHandler handler = this.btnChangeRefundNo_Click;
                if (_btnChangeRefundNo != null)
                {
                    _btnChangeRefundNo.Click -= handler;
                }
                _btnChangeRefundNo = value;
                if (_btnChangeRefundNo != null)
                {
                    _btnChangeRefundNo.Click += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem7
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem7;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem7 = value;
            }
        }

        internal virtual ButtonEdit btnStatementTemplate
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _btnStatementTemplate;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                DevExpress.XtraEditors.Controls.ButtonPressedEventHandler handler = this.btnStatementTemplate_ButtonClick;
                if (_btnStatementTemplate != null)
                {
                    _btnStatementTemplate.ButtonClick -= handler;
                }
                _btnStatementTemplate = value;
                if (_btnStatementTemplate != null)
                {
                    _btnStatementTemplate.ButtonClick += handler;
                }
            }
        }

        internal virtual LayoutControlItem LayoutControlItem14
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem14;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem14 = value;
            }
        }

        internal virtual LookUpEdit ddStatementLocationAddress
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _ddStatementLocationAddress;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _ddStatementLocationAddress = value;
            }
        }

        internal virtual LayoutControlGroup LayoutControlGroup3
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlGroup3;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlGroup3 = value;
            }
        }

        internal virtual LayoutControlItem LayoutControlItem6
        {
            [System.Diagnostics.DebuggerNonUserCode()]
            get
            {
                return _LayoutControlItem6;
            }
            [System.Diagnostics.DebuggerNonUserCode()]
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LayoutControlItem6 = value;
            }
        }
        public delegate void EditReceiptEventHandler();

        public event EditReceiptEventHandler EditReceipt;
        public string SelectedInvoice
        {
            get
            {
                return vellaLix.UI.My.MyApplication.MPS.InvoiceFile;
            }
            set
            {
                vellaLix.UI.My.MyApplication.MPS.InvoiceFile = value;
            }
        }

        private string _mYOBDepositAccNo;

        public Options_Invoices()
        {
            Load += Options_Invoices_Load;
            InvoiceImageList = new System.Collections.ArrayList();
            this.InitializeComponent();
        }

        public Options_Invoices(OptionsView InvoiceOPtionsParent)
        {
            Load += Options_Invoices_Load;
            InvoiceImageList = new System.Collections.ArrayList();
            this.InitializeComponent();
            if (!this.DesignMode)
            {
                _parent = InvoiceOPtionsParent;
                presenter = new Options_InvoicesPresenter(this);
                SetPermissions();
                this.chkAllowInvoicePriceEditing.EditValueChanged += new System.EventHandler(this.chkAllowInvoicePriceEditing_EditValueChanged);
                this.chkAllowInvoicePriceEditing.EditValueChanging += new DevExpress.XtraEditors.Controls.ChangingEventHandler(this.chkAllowInvoicePriceEditing_EditValueChanging);
                LoadInvoiceTemplates();
            }
        }

        private vellaLix.MPPresenter.Options_InvoicesPresenter presenter;
        private OptionsView _parent;
        private System.Collections.ArrayList InvoiceImageList;
        private int SelectedImageIndex;
        private string TemplateLocation;

        private bool _allowInvoicePriceEditing;
        public bool AllowInvoicePriceEditing
        {
            get { return _allowInvoicePriceEditing; }
            set
            {
                _allowInvoicePriceEditing = value;
                chkAllowInvoicePriceEditing.EditValue = value;
            }
        }
        private void btnChangePaymentNo_Click(object sender, System.EventArgs e)
        {
            // Change Receipt Number...
            if (vellaLix.Data.PermissionsManager.HasPermission(UpdateTransactionIDPermission))
            {
                UpdateNextID(vellaLix.Data.TransactionType.Payment);
            }
        }
        private void chkWatermark_CheckedChanged(object sender, System.EventArgs e)
        {
            txtWatermark.Enabled = chkWatermark.Checked;
        }
        public void LoadInvoiceTemplates()
        {
            TemplateLocation = vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation;
            if (TemplateLocation.Equals(string.Empty))
            {
                TemplateLocation = System.IO.Path.Combine(vellaLix.UI.My.MyApplication.MPS.TemplateLocation, "InvoiceTemplates");
                vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation = TemplateLocation;
            }
            if (System.IO.Directory.Exists(TemplateLocation))
            {
                string[] InvoiceFiles = System.IO.Directory.GetFiles(TemplateLocation);
                ddStandardInvoice.Properties.BeginUpdate();
                ddThirdPartyInvoice.Properties.BeginUpdate();
                foreach (string fn in InvoiceFiles)
                {
                    if (fn.EndsWith("repx"))
                    {
                        ddStandardInvoice.Properties.Items.Add(System.IO.Path.Combine(TemplateLocation, fn));
                        ddThirdPartyInvoice.Properties.Items.Add(System.IO.Path.Combine(TemplateLocation, fn));
                    }
                }
                ddStandardInvoice.Properties.EndUpdate();
                ddThirdPartyInvoice.Properties.EndUpdate();
            }
        }
        private void btnUpdateInvoiceID_Click(object sender, System.EventArgs e)
        {
            // Change Invoice Number...
            if (vellaLix.Data.PermissionsManager.HasPermission(UpdateTransactionIDPermission))
            {
                UpdateNextID(vellaLix.Data.TransactionType.Invoice);
            }
        }
        private void UpdateNextID(vellaLix.Data.TransactionType TransactionType)
        {
            _parent.TopMost = false;
            GeneralLedgerNextIDUpdater UpdateProcess = new vellaLix.MPPresenter.GeneralLedgerNextIDUpdater();
            if (ddLocation.Text == "<All>")
            {
                UpdateProcess.ProcessNewID(TransactionType, -1);
            }
            else
            {
                UpdateProcess.ProcessNewID(TransactionType, Conversions.ToInteger(ddLocation.Properties.GetKeyValueByDisplayText(ddLocation.Text)));
            }
        }
        private void txtPracticeLogo_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            OpenFileDialog ImageFileDialog = new OpenFileDialog();
            ImageFileDialog.InitialDirectory = vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation;
            ImageFileDialog.Multiselect = false;
            ImageFileDialog.DefaultExt = "jpg";
            ImageFileDialog.Filter = "Image Files(*.BMP;*.JPG;*.JPEG;*.PNG;*.GIF)|*.BMP;*.JPG;*.JPEG;*.PNG;*.GIF|All files (*.*)|*.* ";
            ImageFileDialog.Title = "Please select your logo file...";
            ImageFileDialog.SupportMultiDottedExtensions = false;
            ImageFileDialog.ShowReadOnly = false;
            ImageFileDialog.ShowHelp = false;
            if (ImageFileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                txtPracticeLogo.Text = ImageFileDialog.FileName;
            }
        }
        private void txtPaymentTemplate_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            OpenFileDialog TemplateFileDialog = new OpenFileDialog();
            TemplateFileDialog.InitialDirectory = vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation;
            TemplateFileDialog.Multiselect = false;
            TemplateFileDialog.DefaultExt = "repx";
            TemplateFileDialog.Filter = "Template Files(*.repx)|*.repx";
            TemplateFileDialog.Title = "Please select your Payment Template...";
            TemplateFileDialog.SupportMultiDottedExtensions = false;
            TemplateFileDialog.ShowReadOnly = false;
            TemplateFileDialog.ShowHelp = false;
            if (TemplateFileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                btnPaymentTemplate.Text = TemplateFileDialog.FileName;
                vellaLix.UI.My.MyApplication.MPS.PaymentTemplate = TemplateFileDialog.FileName;
            }
        }
        private void btnReceiptTemplate_Click(object sender, System.EventArgs e)
        {
            EditReceiptEventHandler EditReceiptEvent = this.EditReceipt;
            if (EditReceiptEvent != null)
            {
                EditReceiptEvent();
            }
        }
        private bool _invoiceNumberingPerLocation;
        public bool InvoiceNumberingPerLocation
        {
            get { return _invoiceNumberingPerLocation; }
            set
            {
                _invoiceNumberingPerLocation = value;
                this.chkUseDiffInvNosPerLocation.CheckedChanged -= this.chkUseDiffInvNosPerLocation_CheckedChanged;
                this.chkUseDiffInvNosPerLocation.Checked = value;
                this.chkUseDiffInvNosPerLocation.CheckedChanged += this.chkUseDiffInvNosPerLocation_CheckedChanged;
            }
        }

        private bool _allowMultipleCLientsPerInvoice;
        public bool AllowMultipleClientsPerInvoice
        {
            get { return _allowMultipleCLientsPerInvoice; }
            set
            {
                _allowMultipleCLientsPerInvoice = value;
                this.chkMultipleClientsPerThirdPartyInvoice.CheckedChanged -= this.chkMultipleClientsPerThirdPartyInvoice_CheckedChanged;
                this.chkMultipleClientsPerThirdPartyInvoice.Checked = value;
                this.chkMultipleClientsPerThirdPartyInvoice.CheckedChanged += this.chkMultipleClientsPerThirdPartyInvoice_CheckedChanged;
            }
        }
        private void chkMultipleClientsPerThirdPartyInvoice_CheckedChanged(object sender, System.EventArgs e)
        {
            AllowMultipleClientsPerInvoice = chkMultipleClientsPerThirdPartyInvoice.Checked;
            if (presenter is object)
            {
                presenter.SetMultipleClientsPerThirdPartyInvoice(AllowMultipleClientsPerInvoice);
            }
        }
        private void EnableLocationControls()
        {
            ddLocation.Enabled = _invoiceNumberingPerLocation;
        }
        private void chkUseDiffInvNosPerLocation_CheckedChanged(object sender, System.EventArgs e)
        {
            _invoiceNumberingPerLocation = !_invoiceNumberingPerLocation;
            EnableLocationControls();
            if (presenter is object)
            {
                presenter.SetInvoiceNumberingPerLocation(_invoiceNumberingPerLocation);
            }
        }
        private void chkAllowInvoicePriceEditing_EditValueChanged(object sender, System.EventArgs e)
        {
            _allowInvoicePriceEditing = chkAllowInvoicePriceEditing.Checked;
            if (presenter is object)
            {
                presenter.SetAllowInvoicePriceEditing(_allowInvoicePriceEditing);
            }
        }
        public DevExpress.Xpo.XPCollection<vellaLix.Data.Locations> Locations
        {
            set
            {
                var table = new System.Data.DataTable();
                var columns = table.Columns;
                columns.Add(new System.Data.DataColumn("ID", System.Type.GetType("System.Int32")));
                columns.Add(new System.Data.DataColumn("Value", System.Type.GetType("System.String")));
                var DataRow = table.NewRow();
                DataRow.ItemArray = new object[] { -1, "<ALL>" };
                table.Rows.Add(DataRow);
                foreach (vellaLix.Data.Locations Location in value)
                {
                    DataRow = table.NewRow();
                    DataRow.ItemArray = new object[] { Location.LocationID, Location.Location };
                    table.Rows.Add(DataRow);
                }
                var locationProperties = ddLocation.Properties;
                locationProperties.DisplayMember = "Value";
                locationProperties.ValueMember = "ID";
                locationProperties.DataSource = table;
                var statementLocationProperties = ddStatementLocationAddress.Properties;
                statementLocationProperties.DataSource = value;
                statementLocationProperties.DisplayMember = "Location";
                statementLocationProperties.ValueMember = "LocationID";
            }
        }

        private void chkInvoicePrintedConfirmation_EditValueChanged(object sender, System.EventArgs e)
        {
            _confirmInvoicePrintedOK = chkInvoicePrintedConfirmation.Checked;
            if (presenter is object)
            {
                presenter.SetConfirmInvoicePrintedOK(_confirmInvoicePrintedOK);
            }
        }

        private bool _confirmInvoicePrintedOK;

        public bool ConfirmInvoicePrintedOK
        {
            get
            {
                return _confirmInvoicePrintedOK;
            }
            set
            {
                chkInvoicePrintedConfirmation.EditValueChanged -= this.chkInvoicePrintedConfirmation_EditValueChanged;
                chkInvoicePrintedConfirmation.Checked = value;
                _confirmInvoicePrintedOK = value;
                this.chkInvoicePrintedConfirmation.EditValueChanged += new System.EventHandler(this.chkInvoicePrintedConfirmation_EditValueChanged);
            }
        }

        public void LoadSettings()
        {
            // Load Settings
            vellaLix.MPPresenter.MPSettings MPS = vellaLix.UI.My.MyApplication.MPS;
            this.btnInvoiceTemplateLocation.EditValue = MPS.InvoiceTemplateLocation;
            this.ddStandardInvoice.EditValue = MPS.InvoiceFile;
            this.ddThirdPartyInvoice.EditValue = MPS.ThirdPartyInvoiceFile;
            this.txtPracticeLogo.EditValue = MPS.PracticeLogoFile;
            this.btnPaymentTemplate.EditValue = MPS.PaymentTemplate;
            this.chkWatermark.EditValue = MPS.DisplayInvoiceWatermark;
            this.txtWatermark.EditValue = MPS.WatermarkText;
            this.chkInvoicesUseClientID.EditValue = MPS.InvoicesUseClientID;
            this.btnStatementTemplate.EditValue = MPS.StatementTemplate;
            this.ddStatementLocationAddress.EditValue = MPS.StatementLocationID;
            MPS = null;
        }
        public void SaveSettings()
        {
            // Save Settings
            vellaLix.MPPresenter.MPSettings MPS = vellaLix.UI.My.MyApplication.MPS;
            MPS.InvoiceTemplateLocation = Conversions.ToString(this.btnInvoiceTemplateLocation.EditValue);
            MPS.StatementTemplate = Conversions.ToString(this.btnStatementTemplate.EditValue);

            MPS.InvoiceFile = Conversions.ToString(this.ddStandardInvoice.EditValue);
            MPS.ThirdPartyInvoiceFile = Conversions.ToString(this.ddThirdPartyInvoice.EditValue);
            MPS.PracticeLogoFile = Conversions.ToString(this.txtPracticeLogo.EditValue);
            MPS.PaymentTemplate = Conversions.ToString(this.btnPaymentTemplate.EditValue);
            MPS.DisplayInvoiceWatermark = Conversions.ToBoolean(this.chkWatermark.EditValue);
            MPS.WatermarkText = Conversions.ToString(this.txtWatermark.EditValue);
            MPS.InvoicesUseClientID = Conversions.ToBoolean(this.chkInvoicesUseClientID.EditValue);
            MPS.StatementTemplate = Conversions.ToString(this.btnStatementTemplate.EditValue);
            MPS.StatementLocationID = Conversions.ToInteger(this.ddStatementLocationAddress.EditValue);

            MPS = null;

        }
        private void chkAllowInvoicePriceEditing_EditValueChanging(object sender, DevExpress.XtraEditors.Controls.ChangingEventArgs e)
        {
            if (!vellaLix.Data.PermissionsManager.HasPermission(UpdateTransactionIDPermission))
            {
                e.Cancel = true;
            }
        }
        private void btnInvoiceTemplateLocation_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            FolderBrowserDialog folderDialog = new FolderBrowserDialog();
            {
                var dialog = folderDialog;
                dialog.Description = "Select the location of your Invoice/Payment Templates";
                dialog.SelectedPath = vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation;
                dialog.ShowNewFolderButton = true;
                if (dialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
                {
                    vellaLix.UI.My.MyApplication.MPS.InvoiceTemplateLocation = dialog.SelectedPath;
                    btnInvoiceTemplateLocation.Text = dialog.SelectedPath;
                    LoadInvoiceTemplates();
                }
            }
            folderDialog.Dispose();
        }
        public string MYOBDepositAccNo
        {
            get
            {
                return _mYOBDepositAccNo;
            }
            set
            {
                this.txtMYOBDepositAccNo.EditValueChanged -= this.txtMYOBDepositAccNo_EditValueChanged;
                _mYOBDepositAccNo = value;
                txtMYOBDepositAccNo.EditValue = value;
                this.txtMYOBDepositAccNo.EditValueChanged += this.txtMYOBDepositAccNo_EditValueChanged;
            }
        }
        private void txtMYOBDepositAccNo_EditValueChanged(object sender, System.EventArgs e)
        {
            MYOBDepositAccNo = Conversions.ToString(txtMYOBDepositAccNo.EditValue);
            if (presenter is object)
            {
                presenter.SetMYOBDepositAccNo(MYOBDepositAccNo);
            }
        }
        private void SetPermissions()
        {
            if (!vellaLix.Data.PermissionsManager.HasPermission(UpdateTransactionIDPermission))
            {
                this.btnChangeInvoiceNo.Enabled = false;
                this.btnChangePaymentNo.Enabled = false;
                this.btnChangeRefundNo.Enabled = false;
                this.chkAllowInvoicePriceEditing.Enabled = false;
                this.chkUseDiffInvNosPerLocation.Enabled = false;
                this.ddLocation.Enabled = false;
            }
        }

        private void btnChangeRefundNo_Click(object sender, System.EventArgs e)
        {
            // Change Refund Number...
            if (vellaLix.Data.PermissionsManager.HasPermission(UpdateTransactionIDPermission))
            {
                UpdateNextID(vellaLix.Data.TransactionType.Refund);
            }
        }

        private void btnStatementTemplate_ButtonClick(object sender, DevExpress.XtraEditors.Controls.ButtonPressedEventArgs e)
        {
            OpenFileDialog TemplateFileDialog = new OpenFileDialog();
            string StartingDirectory = MyApplication.MPS.StatementTemplate;
            if (StartingDirectory.Equals(string.Empty))
            {
                StartingDirectory = MyProject.Computer.FileSystem.SpecialDirectories.Desktop;
            }
            else
            {
                try
                {
                    if (MyProject.Computer.FileSystem.DirectoryExists(MyProject.Computer.FileSystem.GetFileInfo(StartingDirectory).DirectoryName))
                    {
                        StartingDirectory = MyProject.Computer.FileSystem.GetFileInfo(StartingDirectory).DirectoryName;
                    }
                }
                catch (Exception)
                {
                    StartingDirectory = MyProject.Computer.FileSystem.SpecialDirectories.Desktop;
                }
            }
            TemplateFileDialog.InitialDirectory = StartingDirectory;
            TemplateFileDialog.Multiselect = false;
            TemplateFileDialog.DefaultExt = "repx";
            TemplateFileDialog.Filter = "Template Files(*.repx)|*.repx";
            TemplateFileDialog.Title = "Please select your Statement Template...";
            TemplateFileDialog.SupportMultiDottedExtensions = false;
            TemplateFileDialog.ShowReadOnly = false;
            TemplateFileDialog.ShowHelp = false;
            if (TemplateFileDialog.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                btnStatementTemplate.Text = TemplateFileDialog.FileName;
                vellaLix.UI.My.MyApplication.MPS.StatementTemplate = TemplateFileDialog.FileName;
            }
        }

        public bool ApplyChanges()
        {
            this.SaveSettings();
            return default;
        }
        private void Options_Invoices_Load(object sender, System.EventArgs e)
        {
            this.ddLocation.Enabled = this.chkUseDiffInvNosPerLocation.Checked;
        }


    }
}
